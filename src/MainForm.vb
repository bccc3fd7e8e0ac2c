''' <summary>
''' Main window for one algorithm. The constructor takes the algorithm object, reads the aux file
''' and the response file, fills the lists, sets defaults, reads the parameters file and then builds
''' the element boxes, in that order, because each later step uses values an earlier one produced.
''' Nearly every event handler passes Me to a shared routine such as Add, Calculate, ProcessFile or
''' ChangeUnits. Those routines read and write this form's public fields, including elementList,
''' i_options, d_choices and showVar, so the fields act as shared state between the form and the
''' routines.
''' </summary>
Public Class MainForm
    ''' <summary>
    ''' No code in this class assigns algName, helpFile or responseFile. algName becomes the window
    ''' title, helpFile is looked up in the documentation folder, and responseFile is looked up in
    ''' the response files folder, so each must hold a value before the constructor or the help menu
    ''' reads it.
    ''' </summary>
    Public algName As String
    Public helpFile As String
    Public responseFile As String
    ''' <summary>
    ''' elementList is replaced at startup and again whenever another response file is chosen, and
    ''' Populate runs right after each load so the lists on screen match the loaded data.
    ''' </summary>
    Public elementList As New ElementArrayClass
    ''' <summary>
    ''' Inside the event handlers below, the EventArgs parameter also named e hides this field, so
    ''' code there has to write Me.e to reach it.
    ''' </summary>
    Public e As ElementBoxClass
    Public b As ElementBoxClass
    Public cf As ElementBoxClass
    Public calc_response As ElementBoxClass
    ''' <summary>
    ''' num_elems and num_vars set the size of showVar and of the element boxes, so they must be
    ''' filled before those are created in the constructor.
    ''' </summary>
    Public num_elems As Integer
    Public num_vars As Integer
    Public u As SByte = 0
    ''' <summary>
    ''' The folder holding the running assembly; the response file and documentation paths are built
    ''' from it, so they do not depend on the current working directory.
    ''' </summary>
    Public dir As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location)
    ''' <summary>
    ''' Two integer options, both starting at 1. Each is reset to 1–4 when its radio group loses
    ''' focus, matching whichever button is checked.
    ''' </summary>
    Public i_options() As Integer = {1, 1}
    ''' <summary>
    ''' Checking one of the doubleOption1x buttons copies the matching entry into doubleOptionVal;
    ''' for example, checking doubleOption13 shows d_choices(2).
    ''' </summary>
    Public d_choices() As Double = {0.0, 0.0, 0.0, 0.0} 'Numerical parameter choices (ncf, lnv_adj, lnv_del, lnv_obs)
    Public includeLinear As Boolean = True
    Public includeLinearBeta As Boolean = True
    Public includeLinearNeut As Boolean = True
    Public DF As New DetailForm
    ''' <summary>
    ''' Field initializers run before the constructor body, so VF is created before the aux and
    ''' response files are read; InitializeVariableSelectionForm is called later, once the counts
    ''' are known.
    ''' </summary>
    Public VF As New VariableSelectionForm(Me)
    Public BF As batchFilePromptForm
    Public showVar() As Boolean
    Public alg As alg

    ''' <summary>
    ''' The order matters: the window title uses algName, the response file path uses responseFile,
    ''' and showVar and the element boxes are sized from num_vars and num_elems.
    ''' </summary>
    Public Sub New(ByVal alg As alg)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.alg = alg

        'Read aux file ****************************************************************
        Try
            ' If the aux file cannot be read, the app shows the exception text, restarts, and End
            ' stops this instance at once, so the rest of the constructor never runs.
            Call ReadAuxFile(Me)
        Catch ex As Exception
            MsgBox("Algorithm DLL is corrupted (aux file could not be read). Please contact SolraDex." & ex.Message)
            Application.Restart()
            End
        End Try
        '******************************************************************************

        Me.Text = algName 'For some reason the main form moves up-up-left during this call

        'Read in response file data & populate element name list box and element/header dictionaries *****************
        elementList = LoadResponseFile(dir & "\response files\" & responseFile, Me)

        ' elementList comes from dir\response files\responseFile, and Populate fills the name list
        ' from it.
        Call Populate(Me, elementList)

        '******************************************************************************

        'Set defaults for controls *****************************************************
        ReDim showVar(0 To num_vars + num_elems + 5)
        ' Every flag starts True. With 3 variables and 10 elements, entries 0 through 17 are set.
        For i = 0 To num_vars + num_elems + 4
            showVar(i) = True
        Next

        ' Runs after showVar is filled, so the selection form starts from the all-visible
        ' defaults.
        Call InitializeVariableSelectionForm(Me)

        '******************************************************************************

        'Read parameters file To set default NCF 
        Call ReadParamFile(Me)

        ' The four boxes are built after ReadParamFile and sized by num_elems. cf passes 1 where
        ' the others pass 0, and calc_response alone passes True as the last argument.
        e = New ElementBoxClass(Me, GroupBox1, num_elems, 0, False)
        b = New ElementBoxClass(Me, GroupBox2, num_elems, 0, False)
        cf = New ElementBoxClass(Me, GroupBox3, num_elems, 1, False)
        calc_response = New ElementBoxClass(Me, GroupBox12, num_elems, 0, True)

        ' Created last, so it receives a fully set-up form.
        BF = New batchFilePromptForm(Me)
    End Sub

 

    Private Sub NewGroupMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewGroupMenuItem.Click

        ' If this form was shown with ShowDialog, setting DialogResult closes it and returns Retry
        ' to the caller.
        DialogResult = Windows.Forms.DialogResult.Retry

    End Sub

    Private Sub RestartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartToolStripMenuItem.Click

        ' Application.Restart starts a new instance, and End ends this process immediately
        ' afterwards.
        Application.Restart()
        End

    End Sub


    Private Sub CalculateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateButton.Click

        'Store user entries; calculate
        Call Calculate(Me)

    End Sub


    Private Sub chooseInFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chooseInFileButton.Click

        Call ChooseInFile(Me)

    End Sub

    Private Sub chooseOutFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chooseOutFileButton.Click

        Call ChooseSaveFile(Me)


    End Sub

    Private Sub calculateBatchFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        If inBatchFileDialog.FileName = "" Then
            MsgBox("Select input file")
            Exit Sub
        End If

        Call ProcessFile(Me, True)

    End Sub

    Private Sub descriptionTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles descriptionTextBox.Click

        descriptionTextBox.SelectAll()

    End Sub

    ''' <summary>
    ''' Selecting all the text on focus or click means typing replaces the old name instead of
    ''' adding to it.
    ''' </summary>
    Private Sub nameTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nameTextBox.Enter

        nameTextBox.SelectAll()

    End Sub

    Private Sub nameTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nameTextBox.Click

        nameTextBox.SelectAll()

    End Sub

    Private Sub changeResponseFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changeResponseFileButton.Click

        responseFileDialog.ShowDialog()

        ' Only a non-empty file name triggers a reload, and the list is then replaced and
        ' repopulated together.
        If Not (responseFileDialog.FileName = String.Empty) Then

            elementList = LoadResponseFile(responseFileDialog.FileName, Me)

            Call Populate(Me, elementList)

        End If

    End Sub

    Private Sub ElementListBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ElementListBox.DoubleClick

        ' Add is also reached from addDoseButton and from Enter in amountToAddTextBox, so all
        ' three behave the same way.
        Call Add(Me)

    End Sub

    Private Sub EnteredNamesListBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles enteredNamesListBox.DoubleClick

        Call Subtract(Me)

    End Sub

    Private Sub addDoseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addDoseButton.Click

        Call Add(Me)

    End Sub

    Private Sub clearDosesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearDosesButton.Click

        ' Doses.Clear, Batch.Clear and Responses.Clear are different routines, told apart by their
        ' module qualifiers.
        Call Doses.Clear(Me)

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        'Delete temp alg results file
        System.IO.File.Delete("tempAlgResults.txt")
        ' The temp results file is deleted by a path relative to the current working directory,
        ' and File.Delete does nothing if the file is absent. AlgSelectionForm is closed before
        ' this form.
        AlgSelectionForm.Close()
        Me.Close()

    End Sub


    Private Sub amountToAddTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles amountToAddTextBox.Enter

        amountToAddTextBox.SelectAll()

    End Sub

    Private Sub amountToAddTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles amountToAddTextBox.Click

        amountToAddTextBox.SelectAll

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Call Batch.Clear(Me)

    End Sub

    Private Sub AboutSDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutSDToolStripMenuItem.Click

        Dim AF As New AboutForm(alg)
        AF.Show()

    End Sub

    Private Sub remButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles remButton.Click

        ' ChangeUnits runs only when the clicked button ends up checked. The same pattern is used
        ' for the uSv, Sv and mrem buttons.
        If remButton.Checked = True Then Call ChangeUnits("rem", Me, True)

    End Sub

    Private Sub uSvButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uSvButton.Click

        If uSvButton.Checked = True Then Call ChangeUnits("uSv", Me, True)

    End Sub

    Private Sub SvButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SvButton.Click

        If SvButton.Checked = True Then Call ChangeUnits("Sv", Me, True)

    End Sub

    Private Sub mremButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mremButton.Click

        If mremButton.Checked = True Then Call ChangeUnits("mrem", Me, True)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Call Responses.Clear(Me)

    End Sub

    Private Sub ChangeProductKeyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeProductKeyToolStripMenuItem.Click

        Call ChangeProductKey(Me)

    End Sub

    Private Sub detailButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles detailButton.Click

        ' SwitchDetailState is shared by both detail buttons and by Ctrl+D on the doses tab.
        SwitchDetailState()

    End Sub

    Public Sub SwitchDetailState()

        ' The state is read once into v so the second test sees the original value. Testing
        ' DF.Visible directly would hide the form and then show it again straight away.
        Dim v As Boolean = DF.Visible

        If v = True Then DF.Visible = False
        If v = False Then DF.Visible = True

    End Sub


    Private Sub dosesDetailButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dosesDetailButton.Click

        SwitchDetailState()

    End Sub

    Private Sub AlgDocumentationpdfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlgDocumentationpdfToolStripMenuItem.Click

        ' The file opens with whatever program the system associates with it. If it is missing,
        ' only a message is shown.
        If System.IO.File.Exists(dir & "/documentation/" & helpFile) = True Then
            System.Diagnostics.Process.Start(dir & "/documentation/" & helpFile)
        Else
            MsgBox("Help file could not be located. It should be in the /documentation/ directory. " & _
                   "Please contact SolraDex.")
        End If

    End Sub

    Private Sub HelpFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpFileToolStripMenuItem.Click

        ' Uses a fixed file name, so this help file is the same whichever algorithm is loaded.
        If System.IO.File.Exists(dir & "/documentation/SDAlgHelp.pdf") = True Then
            System.Diagnostics.Process.Start(dir & "/documentation/SDAlgHelp.pdf")
        Else
            MsgBox("Help file SDAlgHelp.pdf could not be located. Please contact SolraDex.")
        End If

    End Sub

    Private Sub intOption1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles intOption1.Leave

        ' If no button in the group is checked, i_options(0) keeps its previous value. Clicking
        ' another control moves focus first, so Leave updates the value before that control's
        ' handler runs.
        If intOption11.Checked Then i_options(0) = 1
        If intOption12.Checked Then i_options(0) = 2
        If intOption13.Checked Then i_options(0) = 3
        If intOption14.Checked Then i_options(0) = 4
    End Sub

    Private Sub intOption2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles intOption2.Leave

        If intOption21.Checked Then i_options(1) = 1
        If intOption22.Checked Then i_options(1) = 2
        If intOption23.Checked Then i_options(1) = 3
        If intOption24.Checked Then i_options(1) = 4

    End Sub

    Private Sub linearCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linearCheckBox.CheckedChanged

        ' This only shows or hides the linear result labels; includeLinear is not changed here.
        Label13.Visible = linearCheckBox.Checked
        lShallowLabel.Visible = linearCheckBox.Checked
        lDeepLabel.Visible = linearCheckBox.Checked
        lEyeLabel.Visible = linearCheckBox.Checked

        Label10.Visible = linearCheckBox.Checked
        Label11.Visible = linearCheckBox.Checked
        lReportedS.Visible = linearCheckBox.Checked
        lReportedE.Visible = linearCheckBox.Checked
        lReportedD.Visible = linearCheckBox.Checked
        lDiffS.Visible = linearCheckBox.Checked
        lDiffE.Visible = linearCheckBox.Checked
        lDiffD.Visible = linearCheckBox.Checked

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Same call as the batch processing path, with True passed as the second argument.
        Call ProcessFile(Me, True)

    End Sub

    Private Sub doubleOption11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doubleOption11.CheckedChanged

        ' The Double is converted implicitly to text in the current culture's number format.
        If doubleOption11.Checked Then doubleOptionVal.Text = d_choices(0)

    End Sub
    Private Sub doubleOption12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doubleOption12.CheckedChanged

        If doubleOption12.Checked Then doubleOptionVal.Text = d_choices(1)

    End Sub
    Private Sub doubleOption13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doubleOption13.CheckedChanged

        If doubleOption13.Checked Then doubleOptionVal.Text = d_choices(2)

    End Sub
    Private Sub doubleOption14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doubleOption14.CheckedChanged

        If doubleOption14.Checked Then doubleOptionVal.Text = d_choices(3)

    End Sub

    Private Sub DosesTab_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DosesTab.Leave

        DF.Hide()

    End Sub

    Private Sub ResponsesTab_Leave(ByVal sender As Object, ByVal e As System.EventArgs)  Handles ResponsesTab.Leave

        DF.Hide()

    End Sub

    Private Sub doubleOptionVal_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doubleOptionVal.Leave

        ' IsNumeric returns False for an empty string, so a blank box is also reset to "0". sender
        ' is used late-bound here.
        If Not IsNumeric(sender.Text) Then

            MsgBox("Non-numeric input.")
            sender.Text = "0"

        Else

        End If

    End Sub
    Private Sub KeyPaste(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles batchInData.KeyDown

        ' Ctrl+V in batchInData goes through PasteData, the same routine Button4 uses.
        If e.KeyCode = Keys.V AndAlso e.Control Then

            Call PasteData(Me)

        End If

    End Sub

    Public Sub KeyPressInAmountToAdd(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles amountToAddTextBox.KeyDown

        ' Enter in the amount box adds the entry just as addDoseButton does.
        If e.KeyCode = Keys.Enter Then

            Call Add(Me)

        End If

    End Sub

    Private Sub MainFormKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Shortcuts depend on the selected tab's Name: Ctrl+S chooses the save file only on
        ' BatchTab, and Ctrl+D toggles details only on DosesTab.
        If MainTabControl.SelectedTab.Name = "BatchTab" Then

            If e.KeyCode = Keys.S AndAlso e.Control Then

                Call ChooseSaveFile(Me)

            End If

        End If

        If MainTabControl.SelectedTab.Name = "DosesTab" Then

            If e.KeyCode = Keys.D AndAlso e.Control Then

                Call SwitchDetailState()

            End If

        End If

    End Sub

    Private Sub ChooseOutputVariablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChooseOutputVariablesToolStripMenuItem.Click

        ' The same VF instance is reused each time it opens, so its state carries over between
        ' openings.
        VF.ShowDialog()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Call PasteData(Me)

    End Sub
End Class

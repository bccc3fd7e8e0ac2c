' Shared helpers for the main form that switch units and read the param file, the algorithm's aux
' file and response files. They also fill the variable list and the detail table. The param file
' in the application folder holds the product key on its first line, a unit line, and
' per-algorithm lines of 0/1 flags for which variables to show. ReadParamFile applies that file,
' while ChangeUnits and WriteProductKey rewrite it. ReadAuxFile sets num_elems, num_vars and
' algName, which the other helpers read. InitializeVariableSelectionForm and UpdateDetail walk
' items in the same order, so showVar indexes line up between the selection list and the detail
' table.
Imports System.IO
Imports System.Windows.Forms

Module General
    ''' <summary>
    ''' MF.u is a power-of-ten exponent for each unit: mrem 0, rem -3, Sv -5, uSv 1. Shown values
    ''' are converted by 10^(new - old), so switching from mrem to rem multiplies by 10^-3 and 1500
    ''' becomes 1.5, while mrem to uSv multiplies by 10. The labels, entered doses, batch output and
    ''' responses are then refreshed, and when write is set the param file's unit line is replaced.
    ''' </summary>
    Public Sub ChangeUnits(ByVal u As String, ByRef MF As MainForm, ByVal write As Boolean)
        Dim old_scale As SByte = MF.u 'save for later

        'change scale for labels
        If u = "mrem" Then MF.u = 0
        If u = "rem" Then MF.u = -3
        If u = "Sv" Then MF.u = -5
        If u = "uSv" Then MF.u = 1

        MF.toAddGroupBox.Text = "Shallow Dose to Add (" & u & ")"
        MF.GroupBox10.Text = "Total Shallow (" & u & ")"
        MF.GroupBox11.Text = "Summary of Entered Doses (" & u & ")"
        MF.ResultsGroupBox.Text = "Results (" & u & ")"
        MF.ResponsesResultsGroupBox.Text = "Results (" & u & ")"
        MF.batchOutputLabel.Text = "Output (" & u & ")"

        'change value in amount to add text box
        With MF.amountToAddTextBox
            .Text *= 10 ^ (MF.u - old_scale)
        End With

        'if current delivered dose on the Doses tab is not the default, 
        'then multiply data points by the appropriate factor of 10, and recalculate
        If (Not (MF.deliveredS.Text = "Label12")) And (Not (MF.calc_response Is Nothing)) Then

            For i = 0 To MF.enteredDosesListBox.Items.Count - 1
                MF.enteredDosesListBox.Items(i) *= 10 ^ (MF.u - old_scale)
            Next

            Doses.CalculateDeliveredDose(MF)
            Doses.CalculateReportedDose(MF)
        End If

        'recalculate batch file if it is loaded
        If MF.batchInData.Rows.Count > 0 Then
            ' A loaded batch file is reprocessed so its output uses the new unit.
            Batch.ProcessFile(MF, False)
        End If

        'if the response is already entered on the Responses tab, then recalculate
        If (Not (MF.shallowLabel.Text = "Label12")) And (Not (MF.e Is Nothing)) Then
            Responses.Calculate(MF)
        End If

        If write Then
            'change scale in parameter file
            Dim s2 As String = ""
            Dim did_replace As Boolean = False
            ' The file is rewritten with every unit line set to u, or with u appended if it had
            ' none. A missing file is left alone.
            If File.Exists(MF.dir & "\param") Then
                Dim tr As New StreamReader(MF.dir & "\param")
                Dim s As String
                While Not tr.EndOfStream
                    s = tr.ReadLine
                    If s = "rem" Or s = "mrem" Or s = "uSv" Or s = "Sv" Then
                        s = u 'change the unit
                        did_replace = True
                    End If

                    If s2 = "" Then
                        s2 = s
                    Else
                        s2 &= vbNewLine & s
                    End If
                End While
                tr.Close()

                If Not did_replace Then s2 &= vbNewLine & u 'append scale to the end

                Dim wr As New StreamWriter(MF.dir & "\param")
                wr.Write(s2)
                wr.Close()
            End If
        End If


    End Sub

    ''' <summary>
    ''' The list order is fixed: Net E1 to Net E num_elems, then the algorithm's variables, then
    ''' whichever linear items are enabled. UpdateDetail walks showVar in this same order, so the
    ''' two must change together, and showVar needs an entry for every list item.
    ''' </summary>
    Public Sub InitializeVariableSelectionForm(ByRef MF As MainForm)
        'add variables to VF
        Dim variables(MF.num_vars - 1) As alg_variable
        Dim net_e(MF.num_elems) As Double
        ' Calls the algorithm once with the first slots of the arrays; the variable names added
        ' below are then read from variables.
        MF.alg.SDAlgorithm(net_e(0), variables(0), MF.i_options(0), MF.doubleOptionVal.Text, MF.u)

        For i As Integer = 1 To MF.num_elems
            MF.VF.CheckedListBox1.Items.Add("Net E" & i, True)
        Next
        For i As Integer = 0 To MF.num_vars - 1
            MF.VF.CheckedListBox1.Items.Add(variables(i).name, True)
        Next

        'add linear functions to VF only if linear checkbox is checked
        If MF.linearCheckBox.Checked Then
            MF.VF.CheckedListBox1.Items.Add("Linear SDE", True)
            MF.VF.CheckedListBox1.Items.Add("Linear LDE", True)
            MF.VF.CheckedListBox1.Items.Add("Linear DDE", True)
            If MF.includeLinearBeta Then
                MF.VF.CheckedListBox1.Items.Add("Linear beta", True)
            End If
            If MF.includeLinearNeut Then
                MF.VF.CheckedListBox1.Items.Add("Linear neut", True)
            End If
        End If


        'according to file
        For i = 0 To MF.VF.CheckedListBox1.Items.Count - 1
            ' The checked state of each item comes from showVar, which overrides the True given
            ' when the items were added.
            MF.VF.CheckedListBox1.SetItemChecked(i, MF.showVar(i))
        Next
    End Sub

    ''' <summary>
    ''' The first line is a header, of which only the first field is kept. Each later line needs 12
    ''' comma-separated fields: a name, up to eight element values (columns 1 to num_elems are read
    ''' into el(1) onward), then s, e and d in columns 9 to 11. Returns Nothing if the file is
    ''' missing or any line has a different field count.
    ''' </summary>
    Public Function LoadResponseFile(ByRef fileName As String, ByVal MF As MainForm) As ElementArrayClass
        'check to assure file exists
        If Not File.Exists(fileName) Then
            MsgBox("The response file " & fileName & " could not be found. Please contact Northwind Labs to request the file. Proceeding anyway.")
            Return Nothing
        End If

        'first figure out how many lines long the file is
        Dim tr As New StreamReader(fileName)
        ' Starting at -1 leaves len as the number of data lines after the header, so a three-line
        ' file gives len 2.
        Dim len As Integer = -1

        While Not tr.EndOfStream
            tr.ReadLine()
            len += 1
        End While
        tr.Close()

        tr = New StreamReader(fileName)

        Dim k As New ElementArrayClass
        ReDim k.elements(len)
        k.fileName = fileName
        k.header = tr.ReadLine.Split(",")(0)

        For i = 0 To len - 1
            Dim elements() As String = tr.ReadLine.Split(",")
            If elements.Length <> 12 Then
                MsgBox("Response file not formatted correctly.")
                tr.Close()
                Return Nothing
            End If

            k.elements(i) = New ElementClass
            k.elements(i).elementName = elements(0)

            For j As Integer = 1 To MF.num_elems
                k.elements(i).el(j) = Val(elements(j))
            Next

            k.elements(i).s = elements(9)
            k.elements(i).e = elements(10)
            k.elements(i).d = elements(11)
        Next

        tr.Close()
        Return k
    End Function

    ''' <summary>
    ''' Writes the key only when the dialog closes with OK; Cancel leaves the param file unchanged.
    ''' </summary>
    Public Sub ChangeProductKey(ByRef MF As MainForm)
        Dim LF As New LoginForm
        LF.Cancel.Text = "Cancel"
        LF.ShowDialog()

        If LF.DialogResult = DialogResult.OK Then
            WriteProductKey(MF.dir, LF.key)
        End If

        LF.Dispose()
    End Sub

    ''' <summary>
    ''' Writes s as the first line of the param file in dir, in place of the old key, and keeps the
    ''' rest as it is.
    ''' </summary>
    Public Sub WriteProductKey(ByVal dir As String, ByVal s As String)
        Dim s2 As String = ""

        If File.Exists(dir & "\param") Then
            Dim tr As New StreamReader(dir & "\param")
            ' Skipping the first line drops the old key. If there is no param file, the new one
            ' holds just the key line.
            tr.ReadLine()
            s2 = tr.ReadToEnd()
            tr.Close()
        End If

        Dim tw As New StreamWriter(dir & "\param")
        tw.WriteLine(s)
        tw.Write(s2)
        tw.Close()
    End Sub

    ''' <summary>
    ''' i indexes showVar across all sections, in the order built by
    ''' InitializeVariableSelectionForm. It advances even for hidden rows, so the positions stay
    ''' aligned. j is the row just added. net_e is read from index 1, and dose_pred from 1 to 5.
    ''' </summary>
    Public Sub UpdateDetail(ByRef MF As MainForm, ByRef net_e() As Double, ByRef variables() As alg_variable, ByRef dose_pred() As Double)
        Dim i As Integer = 0
        Dim j As Integer = 0

        MF.DF.table.Rows.Clear()
        For k = 1 To MF.num_elems
            If MF.showVar(i) Then
                j = MF.DF.table.Rows.Add
                MF.DF.table(0, j).Value = "Net E" & k
                MF.DF.table(1, j).Value = net_e(k)
            End If
            i += 1
        Next

        For k = 0 To MF.num_vars - 1
            If MF.showVar(i) Then
                j = MF.DF.table.Rows.Add
                MF.DF.table(0, j).Value = variables(k).name()
                MF.DF.table(1, j).Value = variables(k).value(MF.u)
            End If
            i += 1
        Next

        'add linear functions to DF only if linear checkbox is checked
        If MF.linearCheckBox.Checked Then
            If MF.showVar(i) Then
                j = MF.DF.table.Rows.Add
                MF.DF.table(0, j).Value = "Linear SDE"
                MF.DF.table(1, j).Value = dose_pred(1)
            End If
            i += 1
            If MF.showVar(i) Then
                j = MF.DF.table.Rows.Add
                MF.DF.table(0, j).Value = "Linear LDE"
                MF.DF.table(1, j).Value = dose_pred(2)
            End If
            i += 1
            If MF.showVar(i) Then
                j = MF.DF.table.Rows.Add
                MF.DF.table(0, j).Value = "Linear DDE"
                MF.DF.table(1, j).Value = dose_pred(3)
            End If
            i += 1
            If MF.includeLinearBeta And MF.showVar(i) Then
                j = MF.DF.table.Rows.Add
                MF.DF.table(0, j).Value = "Linear beta"
                MF.DF.table(1, j).Value = dose_pred(4)
            End If
            ' The beta item exists in the list only when includeLinearBeta is set, so i moves past
            ' it only then.
            If MF.includeLinearBeta Then i += 1
            If MF.includeLinearNeut And MF.showVar(i) Then
                j = MF.DF.table.Rows.Add
                MF.DF.table(0, j).Value = "Linear neut"
                MF.DF.table(1, j).Value = dose_pred(5)
            End If
        End If

    End Sub


    ''' <summary>
    ''' A unit line sets the matching radio button and applies the scale without rewriting the file.
    ''' A line whose first field equals algName carries 0/1 flags for showVar in list order, so
    ''' "alg,1,0,1" shows items 0 and 2 and hides item 1. The number of flags used is clipped to
    ''' both showVar and the list length.
    ''' </summary>
    Public Sub ReadParamFile(ByRef MF As MainForm)
        If File.Exists(MF.dir & "\param") Then
            Dim tr As New StreamReader(MF.dir & "\param")
            Dim did_set As Boolean = False

            Dim s As String = ""
            While Not tr.EndOfStream
                s = tr.ReadLine
                If (s = "rem") Or (s = "mrem") Or (s = "uSv") Or (s = "Sv") Then

                    If s = "mrem" Then
                        MF.mremButton.Checked = True
                    ElseIf s = "rem" Then
                        MF.remButton.Checked = True
                    ElseIf s = "uSv" Then
                        MF.uSvButton.Checked = True
                    Else
                        MF.SvButton.Checked = True
                    End If

                    ChangeUnits(s, MF, False)

                End If
                Dim cells() As String = s.Split(",")

                If cells(0) = MF.algName Then
                    For i = 0 To Math.Min(Math.Min(cells.Length - 1, MF.showVar.Length), MF.VF.CheckedListBox1.Items.Count) - 1
                        If cells(i + 1) = 1 Then
                            MF.showVar(i) = True
                            MF.VF.CheckedListBox1.SetItemChecked(i, True)
                        Else
                            MF.showVar(i) = False
                            MF.VF.CheckedListBox1.SetItemChecked(i, False)
                        End If

                    Next
                End If

            End While
            tr.Close()
        End If
    End Sub

    ''' <summary>
    ''' The aux file is tab-separated, with one setting per line in a fixed order and the value in
    ''' field 1. Each option line gives a label in field 1 and up to four choices in fields 2 to 5,
    ''' and "nothing" leaves the matching control hidden.
    ''' </summary>
    Public Sub ReadAuxFile(ByRef MF As MainForm)
        MF.alg.SDAlgInfo()

        Dim tr As New StreamReader(MF.dir & "\alg info.aux")

        ' algName later picks out the matching flag line in the param file.
        MF.algName = tr.ReadLine.Split(Chr(9))(1)
        MF.num_elems = tr.ReadLine.Split(Chr(9))(1)
        MF.num_vars = tr.ReadLine.Split(Chr(9))(1)
        MF.responseFile = tr.ReadLine.Split(Chr(9))(1)
        MF.helpFile = tr.ReadLine.Split(Chr(9))(1)


        Dim s() As String = tr.ReadLine.Split(Chr(9))
        If s(1) <> "nothing" Then
            MF.intOption1.Visible = True

            MF.intOption1.Text = s(1)

            If s(2) <> "nothing" Then
                MF.intOption11.Text = s(2)
                MF.intOption11.Visible = True
            End If
            If s(3) <> "nothing" Then
                MF.intOption12.Text = s(3)
                MF.intOption12.Visible = True
            End If
            If s(4) <> "nothing" Then
                MF.intOption13.Text = s(4)
                MF.intOption13.Visible = True
            End If
            If s(5) <> "nothing" Then
                MF.intOption14.Text = s(5)
                MF.intOption14.Visible = True
            End If
        End If

        s = tr.ReadLine.Split(Chr(9))
        If s(1) <> "nothing" Then

            MF.intOption2.Text = s(1)
            MF.intOption2.Visible = True

            If s(2) <> "nothing" Then
                MF.intOption21.Text = s(2)
                MF.intOption21.Visible = True
            End If
            If s(3) <> "nothing" Then
                MF.intOption22.Text = s(3)
                MF.intOption22.Visible = True
            End If
            If s(4) <> "nothing" Then
                MF.intOption23.Text = s(4)
                MF.intOption23.Visible = True
            End If
            If s(5) <> "nothing" Then
                MF.intOption24.Text = s(5)
                MF.intOption24.Visible = True
            End If
        End If

        s = tr.ReadLine.Split(Chr(9))
        If s(1) <> "nothing" Then
            MF.doubleOption1.Text = s(1)
            MF.labelNCF.Text = s(1) & ":"
            MF.doubleOption1.Visible = True
            If s(2) <> "nothing" Then
                MF.doubleOption11.Text = s(2)
                MF.doubleOption11.Visible = True
            End If
            If s(3) <> "nothing" Then
                MF.doubleOption12.Text = s(3)
                MF.doubleOption12.Visible = True
            End If
            If s(4) <> "nothing" Then
                MF.doubleOption13.Text = s(4)
                MF.doubleOption13.Visible = True
            End If
            If s(5) <> "nothing" Then
                MF.doubleOption14.Text = s(5)
                MF.doubleOption14.Visible = True
            End If
        End If

        s = tr.ReadLine.Split(Chr(9))
        For i = 0 To 3
            ' Field 0 is the label. A value that is not a number keeps the existing choice. The
            ' first choice becomes the shown default.
            If IsNumeric(s(i + 1)) Then
                MF.d_choices(i) = s(i + 1)
            End If
        Next i
        MF.doubleOptionVal.Text = MF.d_choices(0)

        'read defaults
        s = tr.ReadLine.Split(Chr(9))

        ' The defaults line gives three flags. When includeLinear is false, the linear checkbox is
        ' unchecked and hidden, which also keeps the linear items out of the variable list and the
        ' detail table.
        MF.includeLinear = s(1)
        MF.includeLinearBeta = s(2)
        MF.includeLinearNeut = s(3)
        If Not MF.includeLinear Then
            MF.linearCheckBox.Checked = False
            MF.linearCheckBox.Visible = False
        End If
        tr.Close()
    End Sub

End Module

Public Class AlgSelectionForm
    ''' <summary>
    ''' The chosen algorithm's file name without extension, set by OK.
    ''' </summary>
    Public algName As String

    ''' <summary>
    ''' Lists the algorithms found as algorithms\*.dll beside the exe, the first one selected.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim dir As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location)
        If IO.Directory.Exists(dir & "\algorithms") Then
            For Each f As String In IO.Directory.GetFiles(dir & "\algorithms", "*.dll")
                algListBox.Items.Add(IO.Path.GetFileNameWithoutExtension(f))
            Next
        End If
        If algListBox.Items.Count > 0 Then algListBox.SelectedIndex = 0
        OK.Enabled = algListBox.Items.Count > 0

    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        algName = algListBox.SelectedItem
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

End Class

Imports System.IO

Public Class VariableSelectionForm
    Private MF As MainForm

    Public Sub New(ByRef MF As MainForm)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.MF = MF

    End Sub

    ''' <summary>
    ''' Copies each check into MF.showVar and saves them in the param file as the line that
    ''' ReadParamFile reads, "algName,1,0,...", replacing that algorithm's earlier line or adding one.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        Dim line As String = MF.algName
        For i = 0 To CheckedListBox1.Items.Count - 1
            MF.showVar(i) = CheckedListBox1.GetItemChecked(i)
            line &= If(MF.showVar(i), ",1", ",0")
        Next

        ' As with the unit, the file is only rewritten when it exists.
        If File.Exists(MF.dir & "\param") Then
            Dim lines As New List(Of String)(File.ReadAllLines(MF.dir & "\param"))
            Dim index As Integer = lines.FindIndex(Function(s) s.Split(",")(0) = MF.algName)
            If index >= 0 Then lines(index) = line Else lines.Add(line)
            File.WriteAllLines(MF.dir & "\param", lines)
        End If
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click

        ' The checks go back to showVar, which Cancel leaves as it was.
        For i = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, MF.showVar(i))
        Next

    End Sub

End Class

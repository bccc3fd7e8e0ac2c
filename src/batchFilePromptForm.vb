Public Class batchFilePromptForm
    ''' <summary>
    ''' One box per element in each row: backgrounds (default 0) and correction factors (default 1).
    ''' </summary>
    Public back As ElementBoxClass
    Public corrFac As ElementBoxClass

    Public Sub New(ByRef MF As MainForm)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        back = New ElementBoxClass(MF, backGroupBox, MF.num_elems, 0, False)
        corrFac = New ElementBoxClass(MF, corrFacGroupBox, MF.num_elems, 1, False)

    End Sub

End Class

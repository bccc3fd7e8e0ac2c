Public NotInheritable Class AboutForm
    Private alg As alg
    Public Sub New(ByRef alg As alg)

        ' This call is required by the designer.
        InitializeComponent()

        Me.alg = alg
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the dates for the expiration.
        Dim algDate As Date = "1.1.2000 00:00:00"
        ' SDExpiry is a month count from 1 Jan 2000; for example, 300 gives 1 Jan 2025.
        algDate = algDate.AddMonths(alg.SDExpiry)

        'Title 
        Dim ApplicationTitle As String
        ' An empty Title falls back to the assembly name.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", ApplicationTitle)
        ' Initialize all of the text displayed on the About Box.
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = My.Application.Info.Description
        LabelCopyright.Text = My.Application.Info.Copyright
        LabelCompanyName.Text = My.Application.Info.CompanyName & " www.vendor.example"

        labelCredits.Text = "Application designed by Jane Roe, John Doe"

        ' Set the properties for the description section.
        Dim fileRead As New System.IO.StreamReader("param")
        Dim encryptedText = fileRead.ReadLine()
        Dim tdes As New TripleDES
        Try
            Dim appDate As Date = "1.1.2000 00:00:00"
            ' The first line of "param", once decrypted, is also a month count from 1 Jan 2000. If
            ' this throws, the description keeps its designer text.
            appDate = appDate.AddMonths(tdes.Decrypt(encryptedText))
            TextBoxDescription.Text = "Application expiry: " & appDate & vbCrLf & "Algorithm expiry: " & algDate & "."
        Catch ex As Exception

        End Try
        ' This sits outside the Try, so the file is closed whether or not decryption succeeded.
        fileRead.Close()

    End Sub

    ' Close the form if the user presses ok.
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub TextBoxDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDescription.TextChanged

    End Sub
End Class

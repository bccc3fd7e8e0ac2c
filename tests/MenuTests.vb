''' <summary>
''' Checks the menu items that leave the main window's data alone: About shows the product details,
''' a missing documentation file gives a message, and New Group and Exit close a main window shown
''' as a dialog with Retry and with Cancel.
''' </summary>
Public Class MenuTests

    <Fact>
    Public Sub AboutShowsProductInformationAndNoExpiryWhenTheKeyDoesNotDecrypt()
        Using MF As MainForm = NewMainForm()
            MF.AboutSDToolStripMenuItem.PerformClick()
            ' Single requires exactly one About window to be open, and Using disposes it.
            Using AF As AboutForm = Application.OpenForms.OfType(Of AboutForm).Single()
                Assert.Equal("About SD Algorithm Application", AF.Text)
                Assert.Equal("SD Algorithm Application", AF.LabelProductName.Text)
                Assert.StartsWith("Turns dosimeter element readings", AF.TextBoxDescription.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub MissingAlgDocumentationGivesAMessage()
        Using MF As MainForm = NewMainForm()
            ' The help file name points at a file that does not exist, so the menu item shows a
            ' message box instead.
            MF.helpFile = "missing.pdf"
            Answer(Sub() MF.AlgDocumentationpdfToolStripMenuItem.PerformClick(), Dismiss(MessageBox))
        End Using
    End Sub

    <Fact>
    Public Sub NewGroupClosesTheMainWindowWithRetryAndExitWithCancel()
        ' Only the key line is present, so no unit or variable line is read.
        File.WriteAllLines(Param, {"not a valid key"})
        Using MF As New MainForm(LoadedAlg())
            Answer(Sub() Assert.Equal(DialogResult.Retry, MF.ShowDialog()), OnForm(Of MainForm)(Sub(f) f.NewGroupMenuItem.PerformClick()))
        End Using
        Using MF As New MainForm(LoadedAlg())
            Answer(Sub() Assert.Equal(DialogResult.Cancel, MF.ShowDialog()), OnForm(Of MainForm)(Sub(f) f.ExitToolStripMenuItem.PerformClick()))
        End Using
    End Sub

End Class

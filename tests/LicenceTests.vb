''' <summary>
''' Covers the product key. At start the real program asks for a key, saves whatever is typed as the
''' first line of the param file, refuses a key that is not valid and ends on Escape. KeyIsValid
''' turns down text that cannot be decoded. The Change Product Key menu rewrites only the first line
''' of the param file, and only on OK.
''' </summary>
Public Class LicenceTests

    <Fact>
    Public Sub StartAsksForTheKeyRefusesOneThatIsNotValidAndEndsOnExit()
        File.WriteAllLines(Param, {"not a valid key", "rem"})
        ' The program runs as its own process under mono, in the exe's folder, so
        ' CheckAuthentication finds the param file whose key is not valid and opens the key
        ' dialog.
        Dim app As Process = Process.Start(New ProcessStartInfo("mono", "SDAlgorithmApplication.exe") With {.WorkingDirectory = Dir, .UseShellExecute = False})
        Try
            Xdotool("search --sync --onlyvisible --name ""Enter Product Key"" windowfocus")
            Xdotool("type badkey")
            Xdotool("key Return")
            ' The refusal, a message box under the program's name.
            Xdotool("search --sync --onlyvisible --name SDAlgorithmApplication windowfocus")
            Xdotool("key Return")
            Xdotool("search --sync --onlyvisible --name ""Enter Product Key"" windowfocus")
            ' Escape cancels the key dialog, and a result other than OK ends the program.
            Xdotool("key Escape")
            Assert.True(app.WaitForExit(20000))
        Finally
            If Not app.HasExited Then app.Kill()
        End Try
        ' The typed key was saved before it was checked, and the rest of the file stayed as it
        ' was.
        Assert.Equal({"badkey", "rem"}, File.ReadAllLines(Param))
    End Sub

    <Fact>
    Public Sub KeyThatIsNotBase64OrNotACipherTextIsRefused()
        ' Text that is not Base64 makes FromBase64String throw, and the Catch returns False.
        Assert.False(Authentication.KeyIsValid("not a key!"))
        ' Valid Base64 that is not a cipher text under the program's key makes either the
        ' decryption or the month conversion throw, so the result is again False.
        Assert.False(Authentication.KeyIsValid(Convert.ToBase64String(Text.Encoding.ASCII.GetBytes("0123456789abcdef"))))
    End Sub

    <Fact>
    Public Sub ChangeProductKeyReplacesOnlyTheFirstLineOnOkAndNothingOnCancel()
        Using MF As MainForm = NewMainForm("rem", "StubAlg,1,0")
            Answer(Sub() MF.ChangeProductKeyToolStripMenuItem.PerformClick(),
                   OnForm(Of LoginForm)(Sub(LF) LF.Cancel.PerformClick()))
            Assert.Equal({"not a valid key", "rem", "StubAlg,1,0"}, File.ReadAllLines(Param))

            Answer(Sub() MF.ChangeProductKeyToolStripMenuItem.PerformClick(),
                   OnForm(Of LoginForm)(Sub(LF)
                                            Assert.Equal("Cancel", LF.Cancel.Text)
                                            LF.keyTextBox.Text = "new key"
                                            LF.OK.PerformClick()
                                        End Sub))
            Assert.Equal({"new key", "rem", "StubAlg,1,0"}, File.ReadAllLines(Param))
        End Using
    End Sub

End Class

''' <summary>
''' Runs the batch tab from input to output. Rows come from a file or the clipboard and are
''' processed, with backgrounds and correction factors asked for only when bCheckBox is checked. The
''' results get a footer and are then saved or cleared. The output label's asterisk marks results
''' that have not been saved.
''' </summary>
Public Class BatchTests

    <Fact>
    Public Sub FileRowsAreProcessedWithPromptedBackgroundAndDivisorAndSaved()
        Using MF As MainForm = NewMainForm()
            MF.MainTabControl.SelectedTab = MF.BatchTab
            ' Of these four rows, only the comma row and the tab row are complete and numeric; the
            ' non-numeric row and the short row are refused with a message.
            File.WriteAllLines(Dir & "/batch.csv", {"r1,100,60,20,10", "r2" & vbTab & "50" & vbTab & "0" & vbTab & "10" & vbTab & "0", "bad,1,x,3,4", "short,1,2"})
            MF.inBatchFileDialog.FileName = Dir & "/batch.csv"
            ' Dismiss closes the file dialog with its name already set, and then closes the
            ' message box that reports the refused rows.
            Answer(Sub() MF.chooseInFileButton.PerformClick(), Dismiss(FileDialog), Dismiss(MessageBox))
            Assert.Equal(2, MF.batchInData.Rows.Count)

            MF.bCheckBox.Checked = True
            MF.descriptionTextBox.Text = "Run 7"
            ' Because bCheckBox is checked, processing first opens the prompt form; only the first
            ' element gets a background (10) and a factor (2), and that factor is applied as a
            ' divisor.
            Answer(Sub() MF.Button1.PerformClick(),
                   OnForm(Of batchFilePromptForm)(Sub(BF)
                                                      BF.back(0).Text = "10"
                                                      BF.corrFac(0).Text = "2"
                                                      BF.divisorButton.Checked = True
                                                      BF.OK.PerformClick()
                                                  End Sub))
            ' (100 - 10) / 2, and the shallow dose adds NCF 1 times the fourth element.
            Assert.Equal({"r1", "45", "55"}, {MF.batchOutData(0, 0).Value.ToString, MF.batchOutData(1, 0).Value.ToString, MF.batchOutData(5, 0).Value.ToString})
            ' The footer begins at the third row, after the two processed data rows, and each
            ' footer row is read as "label:value".
            Dim footer = MF.batchOutData.Rows.Cast(Of DataGridViewRow).Skip(2).Select(Function(r) String.Concat(r.Cells(0).Value, ":", r.Cells(1).Value)).ToArray()
            Assert.Equal({"Backgrounds:10", "Correction factors (Divisor):2", "Units:mrem", "Description:Run 7"}, footer.Take(4).ToArray())
            Assert.Equal("Revision name:StubAlg", footer.Last())

            File.Delete(Dir & "/out.csv")
            MF.outBatchFileDialog.FileName = Dir & "/out.csv"
            ' ctrl+s is sent through the X server, so the window titled with the algorithm's name
            ' must have focus, and the output grid must hold the keyboard focus.
            Xdotool("search --onlyvisible --name ^StubAlg$ windowfocus")
            MF.batchOutData.Focus()
            ' Press clicks Save, which takes the file name already set on the dialog.
            Answer(Sub() Xdotool("key ctrl+s"), Press("Save"))
            Dim lines() As String = File.ReadAllLines(Dir & "/out.csv")
            ' The header has fourteen columns and ends with a comma; in the r1 row, elements 2 to
            ' 4 stay at 60, 20 and 10 because only the first element was corrected.
            Assert.Equal("Comment,Net E1,Net E2,Net E3,Net E4,Shallow,Eye,Deep,Energy (keV),Guess,linear SDE,linear LDE,linear DDE,linear neut,", lines(0))
            Assert.StartsWith("r1,45,60,20,10,55,", lines(1))
            ' After the save, the label loses the asterisk it carries while results are unsaved.
            Assert.Equal("Output", MF.batchOutputLabel.Text)

            ' A later save that is cancelled leaves the saved file as it was.
            File.WriteAllText(Dir & "/out.csv", "kept")
            Answer(Sub() MF.chooseOutFileButton.PerformClick(), Press("Cancel"))
            Assert.Equal("kept", File.ReadAllText(Dir & "/out.csv"))
        End Using
    End Sub

    ''' <summary>
    ''' With the prompt off, processing uses no backgrounds or factors, so net E1 is 100 and the
    ''' shallow dose is 100 plus NCF 1 times 10, giving 110.
    ''' </summary>
    <Fact>
    Public Sub PastedRowsAreProcessedWithoutThePromptAndCleared()
        Using MF As MainForm = NewMainForm()
            MF.MainTabControl.SelectedTab = MF.BatchTab
            Clipboard.SetText("r1" & vbTab & "100" & vbTab & "60" & vbTab & "20" & vbTab & "10" & vbNewLine & "bad" & vbTab & "1")
            ' Only the complete row is kept; the short "bad" row brings a message box.
            Answer(Sub() MF.Button4.PerformClick(), Dismiss(MessageBox))
            MF.Button1.PerformClick()
            Assert.Equal({"100", "110"}, {MF.batchOutData(1, 0).Value.ToString, MF.batchOutData(5, 0).Value.ToString})
            Assert.Equal("Output*", MF.batchOutputLabel.Text)

            ' Button2 empties both the input grid and the output grid.
            MF.Button2.PerformClick()
            Assert.Equal({0, 0}, {MF.batchInData.Rows.Count, MF.batchOutData.Rows.Count})
        End Using
    End Sub

End Class

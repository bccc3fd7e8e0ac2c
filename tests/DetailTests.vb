''' <summary>
''' Covers the detail window and the output-variable choice. Ctrl+D on the doses tab shows one row
''' for each shown variable, and the close box only hides the window. The variables chosen in the
''' selection form are saved as the algorithm's param line, and they decide which rows the detail
''' window shows and which columns the batch output has.
''' </summary>
Public Class DetailTests

    <Fact>
    Public Sub CtrlDOnTheDosesTabShowsTheDetailAndItsCloseBoxHidesIt()
        Using MF As MainForm = NewMainForm()
            MF.MainTabControl.SelectedTab = MF.DosesTab
            MF.ElementListBox.SelectedIndex = 0
            MF.amountToAddTextBox.Text = "10"
            ' Adding 10 of the first element, Cs-137, gives the net element values shown in the
            ' detail rows below: 10 for the first three elements and 0 for the fourth.
            MF.addDoseButton.PerformClick()
            ' The shortcut is read from the keyboard, so the main window must be active with a
            ' control focused before xdotool sends ctrl+d.
            MF.Activate()
            MF.amountToAddTextBox.Focus()
            Xdotool("key ctrl+d")
            Assert.True(MF.DF.Visible)
            Assert.Equal({"Net E1=10", "Net E2=10", "Net E3=10", "Net E4=0", "Shallow=10", "Eye=10", "Deep=10", "Energy (keV)=100", "Guess=3",
                          "Linear SDE=10", "Linear LDE=10", "Linear DDE=10", "Linear neut=0"}, DetailRows(MF))

            ' Close raises FormClosing with UserClosing, which the form cancels and turns into
            ' Hide, so the details button can show the same window again.
            MF.DF.Close()
            Assert.False(MF.DF.Visible)
            MF.dosesDetailButton.PerformClick()
            Assert.True(MF.DF.Visible)
            ' The window was only ever hidden, so it is disposed explicitly.
            MF.DF.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub ChosenOutputVariablesAreSavedAndShapeTheDetailAndTheBatchOutput()
        Using MF As MainForm = NewMainForm()
            Answer(Sub() MF.ChooseOutputVariablesToolStripMenuItem.PerformClick(),
                   OnForm(Of VariableSelectionForm)(Sub(VF)
                                                        ' Cancel puts every check back from showVar, so
                                                        ' clearing the first check here leaves showVar(0)
                                                        ' True.
                                                        VF.CheckedListBox1.SetItemChecked(0, False)
                                                        VF.Cancel.PerformClick()
                                                    End Sub))
            Assert.True(MF.showVar(0))

            ' Items 5 and 12 are Eye and Linear neut: the stand-in has no linear beta.
            Answer(Sub() MF.ChooseOutputVariablesToolStripMenuItem.PerformClick(),
                   OnForm(Of VariableSelectionForm)(Sub(VF)
                                                        VF.CheckedListBox1.SetItemChecked(5, False)
                                                        VF.CheckedListBox1.SetItemChecked(12, False)
                                                        VF.OK.PerformClick()
                                                    End Sub))
            ' The param file held only the key, so the new "StubAlg" line with thirteen flags is
            ' appended rather than put in place of an earlier line.
            Assert.Equal({"not a valid key", "StubAlg,1,1,1,1,1,0,1,1,1,1,1,1,0"}, File.ReadAllLines(Param))

            MF.e(0).Text = "100"
            Responses.Calculate(MF)
            ' The Eye row and the Linear neut row are missing because their flags are 0.
            Assert.Equal({"Net E1=100", "Net E2=0", "Net E3=0", "Net E4=0", "Shallow=100", "Deep=0", "Energy (keV)=0", "Guess=2",
                          "Linear SDE=90", "Linear LDE=50", "Linear DDE=0"}, DetailRows(MF))

            Clipboard.SetText("r1" & vbTab & "100" & vbTab & "0" & vbTab & "0" & vbTab & "0")
            MF.MainTabControl.SelectedTab = MF.BatchTab
            MF.Button4.PerformClick()
            MF.Button1.PerformClick()
            Dim columns = MF.batchOutData.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name)
            Assert.Contains("Deep", columns)
            Assert.DoesNotContain("Eye", columns)
            Assert.DoesNotContain("linear neut", columns)
        End Using

        ' A fresh window reads the saved line back, so the sixth flag, Eye, starts off both in
        ' showVar and in the selection form.
        Using MF As New MainForm(LoadedAlg())
            Assert.Equal({True, False}, {MF.showVar(4), MF.showVar(5)})
            Assert.False(MF.VF.CheckedListBox1.GetItemChecked(5))
        End Using
    End Sub

End Class

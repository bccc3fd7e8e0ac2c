''' <summary>
''' Checks the doses tab. An added dose fills the calculated responses, the delivered, reported and
''' linear doses, and the differences between them. Removing the dose clears them all. Loading
''' another response file replaces the element list, and a malformed file is refused, leaving the
''' old list.
''' </summary>
Public Class DosesTests

    <Fact>
    Public Sub AnAddedDoseGivesResponsesAndReportedDosesAndItsRemovalClears()
        Using MF As MainForm = NewMainForm()
            MF.MainTabControl.SelectedTab = MF.DosesTab
            MF.ElementListBox.SelectedIndex = 3
            MF.amountToAddTextBox.Text = "10"
            MF.addDoseButton.PerformClick()
            ' Cf-252 responds 1, 1, 1 and 0.5 per unit and delivers 1.5 of each dose.
            Assert.Equal({"10", "10", "10", "5"}, {MF.calc_response(0).Text, MF.calc_response(1).Text, MF.calc_response(2).Text, MF.calc_response(3).Text})
            Assert.Equal({"10", "15", "15", "0 %"}, {MF.totalDoseLabel.Text, MF.deliveredS.Text, MF.reportedS.Text, MF.diffS.Text})
            Assert.Equal({"100 keV", "1"}, {MF.reportedEnergy.Text, MF.reportedGuess.Text})
            ' The linear shallow dose reports 10 against 15 delivered: (10 - 15) / 15 gives -33.3
            ' %.
            Assert.Equal({"10", "-33.3 %"}, {MF.lReportedS.Text, MF.lDiffS.Text})

            MF.enteredNamesListBox.SelectedIndex = 0
            ' Once the only entry is removed, the responses return to 0 and the dose labels return
            ' to their designer text.
            Doses.Subtract(MF)
            Assert.Equal({"0", "0", "Label12"}, {MF.calc_response(3).Text, MF.totalDoseLabel.Text, MF.deliveredS.Text})
            Assert.Equal(0, MF.enteredDosesListBox.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ChangeLoadsAnotherResponseFileAndRefusesAMalformedOne()
        Using MF As MainForm = NewMainForm()
            MF.MainTabControl.SelectedTab = MF.DosesTab
            ' The first line of the file is its title; each later line is an element name followed
            ' by eleven numbers.
            File.WriteAllLines(Dir & "/Otherdat.csv", {"Other", "AM-241 old,1,1,1,0,0,0,0,0,9,9,9", "Am-241,1,0.5,0.2,0,0,0,0,0,1,1,1"})
            MF.responseFileDialog.FileName = Dir & "/Otherdat.csv"
            Answer(Sub() MF.changeResponseFileButton.PerformClick(), Dismiss(FileDialog))
            Assert.Equal({"AM-241 old", "Am-241"}, MF.ElementListBox.Items.Cast(Of String).ToArray())
            ' The delivered dose takes the entered element's own coefficients, not those of an
            ' earlier name that it begins.
            MF.ElementListBox.SelectedIndex = 1
            MF.amountToAddTextBox.Text = "10"
            MF.addDoseButton.PerformClick()
            Assert.Equal("10", MF.deliveredS.Text)

            ' The element line has only two values, so the file is refused with a message and the
            ' two elements loaded earlier stay.
            File.WriteAllLines(Dir & "/Baddat.csv", {"Bad", "Am-241,1,0.5"})
            MF.responseFileDialog.FileName = Dir & "/Baddat.csv"
            Answer(Sub() MF.changeResponseFileButton.PerformClick(), Dismiss(FileDialog), Dismiss(MessageBox))
            Assert.Equal({"AM-241 old", "Am-241"}, MF.ElementListBox.Items.Cast(Of String).ToArray())
        End Using
    End Sub

End Class

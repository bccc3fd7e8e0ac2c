''' <summary>
''' Checks that switching to rem rescales the shown values and saves the unit to the param file.
''' Choosing a calibration and a double option sets the values passed to the algorithm, and turning
''' linear off hides the linear results.
''' </summary>
Public Class OptionsTests

    <Fact>
    Public Sub UnitRescalesAndIsSavedAndOptionsChangeTheResults()
        Using MF As MainForm = NewMainForm()
            MF.MainTabControl.SelectedTab = MF.ResponsesTab
            MF.e(0).Text = "100"
            MF.CalculateButton.PerformClick()
            MF.MainTabControl.SelectedTab = MF.PreferencesTab
            MF.remButton.PerformClick()
            ' The shallow dose of 100 mrem becomes 0.1 rem, and the amount-to-add box is rescaled
            ' the same way.
            Assert.Equal({"0.1", "0.1"}, {MF.shallowLabel.Text, MF.amountToAddTextBox.Text})
            Assert.Equal({"not a valid key", "rem"}, File.ReadAllLines(Param))

            ' Calibration choice 2 scales the photon doses by 1.05.
            MF.intOption12.Focus()
            MF.intOption12.Checked = True
            MF.doubleOptionVal.Focus()
            Assert.Equal(2, MF.i_options(0))
            MF.doubleOption12.Checked = True
            Assert.Equal("2.5", MF.doubleOptionVal.Text)
            MF.linearCheckBox.Checked = False
            Responses.Calculate(MF)
            ' 0.1 rem times 1.05 gives 0.105.
            Assert.Equal("0.105", MF.shallowLabel.Text)
            Assert.False(MF.lShallowLabel.Visible)
        End Using
    End Sub

End Class

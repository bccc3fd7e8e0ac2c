''' <summary>
''' Checks the responses tab. Elements, backgrounds and correction factors give the reported and
''' linear doses, either on Enter or from the Calculate button. A factor can multiply or divide.
''' Clearing resets the boxes, and the results then stay cleared when the unit changes.
''' </summary>
Public Class ResponsesTests

    <Fact>
    Public Sub NetResponsesGiveTheDosesOnEnterWithFactorsMultipliedOrDivided()
        Using MF As MainForm = NewMainForm()
            MF.MainTabControl.SelectedTab = MF.ResponsesTab
            ' A pasted tab row spreads across the boxes.
            MF.e(0).Text = "100" & vbTab & "60" & vbTab & "20" & vbTab & "10"
            MF.b(0).Text = "10"
            MF.cf(3).Text = "2"
            ' Enter spreads the pasted row over the four element boxes and then calculates.
            MF.e.KeyPress(MF.e(0), New KeyEventArgs(Keys.Enter))
            ' Net elements 90, 60, 20 and 20; NCF 1 adds 1 * 20 to each dose.
            Assert.Equal({"110", "95", "40", "1"}, {MF.shallowLabel.Text, MF.eyeLabel.Text, MF.deepLabel.Text, MF.guessLabel.Text})
            Assert.Equal({"87", "75", "20"}, {MF.lShallowLabel.Text, MF.lEyeLabel.Text, MF.lDeepLabel.Text})

            MF.divisorButton.Checked = True
            MF.CalculateButton.PerformClick()
            ' The fourth net element is now 10 / 2.
            Assert.Equal("95", MF.shallowLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClearedResultsStayClearedWhenTheUnitChanges()
        Using MF As MainForm = NewMainForm()
            MF.MainTabControl.SelectedTab = MF.ResponsesTab
            MF.e(0).Text = "100"
            MF.CalculateButton.PerformClick()
            ' Button3 sets elements and backgrounds to 0 and factors to 1, and returns the result
            ' labels to their designer text.
            MF.Button3.PerformClick()
            Assert.Equal({"0", "0", "1"}, {MF.e(0).Text, MF.b(0).Text, MF.cf(0).Text})

            MF.MainTabControl.SelectedTab = MF.PreferencesTab
            MF.remButton.PerformClick()
            ' A unit change rescales only results that exist, so the cleared label keeps its
            ' designer text.
            Assert.Equal("Label12", MF.shallowLabel.Text)
        End Using
    End Sub

End Class

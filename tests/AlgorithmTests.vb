''' <summary>
''' Checks the algorithm side of start-up. The selection dialog must list the libraries in the
''' algorithms folder, and LoadDll must return each of its failure codes. A main window built from
''' the loaded library, its response file and the given param lines must then show the expected
''' captions, options, elements, unit and variable flags.
''' </summary>
Public Class AlgorithmTests

    <Fact>
    Public Sub AlgSelectionListsTheAlgorithmsBesideTheExe()
        Using ASF As New AlgSelectionForm
            ' ShowDialog blocks, so Answer's timer finds the open dialog, checks its one entry and
            ' clicks OK, which sets algName before the dialog returns OK.
            Answer(Sub() Assert.Equal(DialogResult.OK, ASF.ShowDialog()),
                   OnForm(Of AlgSelectionForm)(Sub(f)
                                                   Assert.Equal({"StubAlg"}, f.algListBox.Items.Cast(Of String).ToArray())
                                                   f.OK.PerformClick()
                                               End Sub))
            Assert.Equal("StubAlg", ASF.algName)
        End Using
    End Sub

    <Fact>
    Public Sub LoadDllReportsAFileThatIsNoLibraryAndALibraryWithoutTheExports()
        ' A CSV file does not load as a library, giving -1.
        Assert.Equal(-1, New alg().LoadDll(Dir & "\response files\StubAlgdat.csv"))
        ' libm loads through dlopen but has none of the SD exports, so the first lookup fails and
        ' gives -2.
        Assert.Equal(-2, New alg().LoadDll("libm.so.6"))
    End Sub

    <Fact>
    Public Sub MainWindowIsSetUpFromTheAuxResponseAndParamFiles()
        ' The "rem" line selects the unit whose exponent u is -3, and the algorithm's line turns
        ' off the second variable both in showVar and in the selection form's checks.
        Using MF As MainForm = NewMainForm("rem", "StubAlg,1,0")
            Assert.Equal("StubAlg", MF.Text)
            Assert.Equal({"Calibration", "Cs-137", "Co-60", "X-ray"}, {MF.intOption1.Text, MF.intOption11.Text, MF.intOption12.Text, MF.intOption13.Text})
            Assert.False(MF.intOption14.Visible)
            Assert.False(MF.intOption2.Visible)
            Assert.Equal("NCF:", MF.labelNCF.Text)
            ' The double-option line is a label followed by its four values.
            Assert.Equal({1.0, 2.5, 5.0, 10.0}, MF.d_choices)
            Assert.Equal("1", MF.doubleOptionVal.Text)
            Assert.True(MF.linearCheckBox.Checked)
            Assert.False(MF.includeLinearBeta)
            Assert.Equal({"Cs-137", "Sr-90", "Tl-204", "Cf-252"}, MF.ElementListBox.Items.Cast(Of String).ToArray())
            Assert.True(MF.remButton.Checked)
            Assert.Equal(-3, CInt(MF.u))
            Assert.Equal({True, False, True}, {MF.showVar(0), MF.showVar(1), MF.showVar(2)})
            Assert.False(MF.VF.CheckedListBox1.GetItemChecked(1))
        End Using
    End Sub

End Class

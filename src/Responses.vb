''' <summary>
''' Turns each element's text entries into an adjusted response, passes them to the form's SD
''' algorithm (and optionally its linear variant) and shows the results on the form. Clear resets
''' the entries and hides the results.
''' </summary>
Module Responses

    Sub Calculate(ByRef MF As MainForm)

        Dim adjusted(MF.num_elems) As Double
        Dim params(5) As Double

        ' mult decides whether the correction factor multiplies or divides. With e=5, b=1 and cf=2
        ' the result is 8 when the button is checked and 2 when it is not.
        Dim mult As Double = 1.0
        If Not MF.multiplierButton.Checked Then
            mult = -1.0
        End If
        ' Slot 0 of adjusted stays zero, and entry i-1 fills slot i. Val gives 0 for text that
        ' doesn't start with a number.
        For i = 1 To MF.num_elems
            adjusted(i) = (Val(MF.e(i - 1).Text) - Val(MF.b(i - 1).Text)) * (Val(MF.cf(i - 1).Text) ^ mult)
        Next

        ' The labels below read indices up to 4, so num_vars must be at least 5.
        Dim variables((MF.num_vars - 1)) As alg_variable
        MF.alg.SDAlgorithm(adjusted(0), variables(0), MF.i_options(0), MF.doubleOptionVal.Text, MF.u)
        MF.shallowLabel.Text = variables(0).value(MF.u)
        MF.eyeLabel.Text = variables(1).value(MF.u)
        MF.deepLabel.Text = variables(2).value(MF.u)
        MF.guessLabel.Text = variables(4).value(0)

        If MF.linearCheckBox.Checked Then
            MF.alg.SDLinearAlgorithm(adjusted(0), params(0), MF.i_options(0), MF.doubleOptionVal.Text, MF.u)
            MF.lShallowLabel.Text = params(1)
            MF.lEyeLabel.Text = params(2)
            MF.lDeepLabel.Text = params(3)
        End If
        MF.ResponsesResultsGroupBox.Visible = True

        General.UpdateDetail(MF, adjusted, variables, params)

    End Sub

    Sub Clear(ByRef MF As MainForm)
        If MF.e IsNot Nothing Then
            MF.e.SetToString("0")
        End If
        If MF.b IsNot Nothing Then
            MF.b.SetToString("0")
        End If
        If MF.cf IsNot Nothing Then
            ' Resetting the factor to 1 leaves the differences unscaled in either mode.
            MF.cf.SetToString("1")
        End If
        MF.ResponsesResultsGroupBox.Visible = False
        MF.shallowLabel.Text = "Label12"
        MF.DF.table.Rows.Clear()
    End Sub

End Module

''' <summary>
''' Keeps a hand-entered list of amounts per element from the loaded response file and adds each
''' element's scaled responses into MF.calc_response. After each Add or Subtract, it recomputes the
''' delivered s, e and d totals from the list, runs the algorithm on the summed responses, and shows
''' the reported values with their percentage differences from delivered. The names and amounts list
''' boxes are parallel and are matched to elementList by finding the name in ElementListBox, so that
''' box's order must follow elementList.elements.
''' </summary>
Module Doses
    Public Sub Populate(ByRef MF As MainForm, ByRef elementList As ElementArrayClass)
        If Not elementList Is Nothing Then
            MF.ElementListBox.Items.Clear()
            ' The loop stops at UBound - 1, so the last slot of elements is not listed.
            For i = 0 To UBound(elementList.elements) - 1
                MF.ElementListBox.Items.Add(elementList.elements(i).elementName)
            Next
            ' The text starts at the last backslash and keeps it: "dir\resp.csv" shows as
            ' "\resp.csv". With no backslash, Math.Max turns -1 into 0 and the whole name is
            ' shown.
            MF.currentResponseFileLabel.Text = "Current file: " & elementList.fileName.Substring(Math.Max(0, elementList.fileName.LastIndexOf("\")))
        End If
    End Sub
    Public Sub Add(ByRef MF As MainForm)
        Dim inx As Integer = MF.ElementListBox.SelectedIndex
        If inx >= 0 Then
            ' CDbl throws when the amount text is not numeric.
            Dim amount As Double = CDbl(MF.amountToAddTextBox.Text)
            MF.enteredNamesListBox.Items.Add(MF.elementList.elements(inx).elementName)
            MF.enteredDosesListBox.Items.Add(amount)
            For i As Integer = 0 To MF.num_elems - 1
                ' Increment = amount × 10^(-u) × response of element i+1, rounded to 2 - u
                ' decimals. Example: u 0, amount 5, response 1.2 adds 6, rounded to 2 decimals; u
                ' -3 scales by 1000 and rounds to 5 decimals.
                MF.calc_response(i).Text = Math.Round(Val(MF.calc_response(i).Text) + amount * 10 ^ (-MF.u) * MF.elementList.elements(inx).el(i + 1), 2 - MF.u)
            Next
            MF.totalDoseLabel.Text = Val(MF.totalDoseLabel.Text) + amount
        End If
        ' The totals are recomputed even when no element was selected.
        CalculateDeliveredDose(MF)
        CalculateReportedDose(MF)
        MF.ResultsGroupBox.Visible = True
    End Sub
    Public Sub Subtract(ByRef MF As MainForm)
        Dim index1 As Integer = MF.enteredNamesListBox.SelectedIndex
        If index1 >= 0 Then
            ' The element is found again by name, since only names and amounts are stored in the
            ' entered lists.
            Dim index2 As Integer = MF.ElementListBox.Items.IndexOf(MF.enteredNamesListBox.Items.Item(index1))
            Dim amount As Double = Val(MF.enteredDosesListBox.Items(index1))
            MF.enteredDosesListBox.Items.RemoveAt(index1)
            MF.enteredNamesListBox.Items.RemoveAt(index1)
            For i As Integer = 0 To MF.num_elems - 1
                ' Reverses the increment made by Add, using the same scaling and rounding.
                MF.calc_response(i).Text = Math.Round(Val(MF.calc_response(i).Text) - amount * 10 ^ (-MF.u) * MF.elementList.elements(index2).el(i + 1), 2 - MF.u)
            Next
            MF.totalDoseLabel.Text = Val(MF.totalDoseLabel.Text) - amount
        End If
        ' Removing the last entry resets the whole panel instead of computing totals from an empty
        ' list.
        If MF.enteredDosesListBox.Items.Count = 0 Then
            Clear(MF)
        Else
            CalculateDeliveredDose(MF)
            CalculateReportedDose(MF)
        End If
    End Sub
    Public Sub CalculateDeliveredDose(ByRef MF As MainForm)
        Dim total_s, total_e, total_d As Double
        Dim amount As Double
        Dim index As Integer
        total_s = 0
        total_d = 0
        total_e = 0
        For i As Integer = 0 To MF.enteredNamesListBox.Items.Count - 1
            ' Looks up by the whole name, so with duplicate names the first match is used.
            index = MF.ElementListBox.Items.IndexOf(MF.enteredNamesListBox.Items.Item(i))
            amount = Val(MF.enteredDosesListBox.Items(i))
            total_s += MF.elementList.elements(index).s * amount
            total_e += MF.elementList.elements(index).e * amount
            total_d += MF.elementList.elements(index).d * amount
        Next
        ' Rounds to -u decimals, but never fewer than 0: u -3 gives 3 decimals, u 0 gives whole
        ' numbers.
        MF.deliveredS.Text = Math.Round(total_s, Math.Max(-MF.u, 0))
        MF.deliveredE.Text = Math.Round(total_e, Math.Max(-MF.u, 0))
        MF.deliveredD.Text = Math.Round(total_d, Math.Max(-MF.u, 0))
    End Sub
    Public Sub CalculateReportedDose(ByRef MF As MainForm)
        ' As in batch processing, elements(0) stays 0 and the summed responses go in slots 1 to
        ' num_elems.
        Dim elements(MF.num_elems), params(5) As Double
        Dim var(MF.num_vars - 1) As alg_variable
        For i As Integer = 0 To MF.num_elems - 1
            elements(i + 1) = Val(MF.calc_response(i).Text)
        Next
        MF.alg.SDAlgorithm(elements(0), var(0), MF.i_options(0), CDbl(MF.doubleOptionVal.Text), MF.u)
        MF.alg.SDLinearAlgorithm(elements(0), params(0), MF.i_options(0), CDbl(MF.doubleOptionVal.Text), MF.u)
        ' Energy and guess are var(3) and var(4), read with unit argument 0 instead of MF.u.
        MF.reportedEnergy.Text = var(3).value(0).ToString & " keV"
        MF.reportedGuess.Text = var(4).value(0)
        MF.reportedS.Text = var(0).value(MF.u)
        MF.reportedE.Text = var(1).value(MF.u)
        MF.reportedD.Text = var(2).value(MF.u)
        ' Percentage difference from delivered, to one decimal: reported 110 against delivered 100
        ' gives "10 %".
        MF.diffS.Text = (Math.Round(100 * (Val(MF.reportedS.Text) - Val(MF.deliveredS.Text)) / Val(MF.deliveredS.Text), 1)).ToString & " %"
        MF.diffE.Text = (Math.Round(100 * (Val(MF.reportedE.Text) - Val(MF.deliveredE.Text)) / Val(MF.deliveredE.Text), 1)).ToString & " %"
        MF.diffD.Text = (Math.Round(100 * (Val(MF.reportedD.Text) - Val(MF.deliveredD.Text)) / Val(MF.deliveredD.Text), 1)).ToString & " %"
        If MF.linearCheckBox.Checked Then
            MF.lReportedS.Text = params(1)
            MF.lReportedE.Text = params(2)
            MF.lReportedD.Text = params(3)
            MF.lDiffS.Text = (Math.Round(100 * (Val(MF.lReportedS.Text) - Val(MF.deliveredS.Text)) / Val(MF.deliveredS.Text), 1)).ToString & " %"
            MF.lDiffE.Text = (Math.Round(100 * (Val(MF.lReportedE.Text) - Val(MF.deliveredE.Text)) / Val(MF.deliveredE.Text), 1)).ToString & " %"
            MF.lDiffD.Text = (Math.Round(100 * (Val(MF.lReportedD.Text) - Val(MF.deliveredD.Text)) / Val(MF.deliveredD.Text), 1)).ToString & " %"
        End If
        ' The raw element, variable and linear arrays are passed on for the detail view.
        General.UpdateDetail(MF, elements, var, params)
    End Sub
    Public Sub Clear(ByRef MF As MainForm)
        MF.totalDoseLabel.Text = 0
        If Not MF.calc_response Is Nothing Then MF.calc_response.SetToString("0")
        MF.enteredDosesListBox.Items.Clear()
        MF.enteredNamesListBox.Items.Clear()
        MF.ResultsGroupBox.Visible = False
        MF.DF.table.Rows.Clear()
        MF.deliveredS.Text = "Label12"
    End Sub
End Module

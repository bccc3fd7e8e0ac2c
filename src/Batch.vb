''' <summary>
''' Loads rows of a comment plus one reading per element into the batch input grid, either from a
''' comma- or tab-separated file or from tab-separated clipboard text, and keeps only rows with the
''' right field count and numeric readings. ProcessFile turns each input row into an output row: it
''' optionally subtracts backgrounds and applies correction factors, runs MF.alg.SDAlgorithm and
''' optionally SDLinearAlgorithm, and writes only the outputs that MF.showVar enables, then appends
''' footer rows. ChooseSaveFile writes the output grid as comma-separated text. Both grids live on
''' the MainForm, and Clear resets them.
''' </summary>
Module Batch
    ''' <summary>
    ''' The dialog result is not checked here; reading happens only if File.Exists is true for the
    ''' chosen name, and otherwise both grids stay cleared with no columns.
    ''' </summary>
    Public Sub ChooseInFile(ByRef MF As MainForm)
        Clear(MF)
        Dim errorFlag As Boolean = False
        Dim skippedFlag As Boolean = False
        MF.inBatchFileDialog.ShowDialog()
        MF.batchInputLabel.Text = "Input (" & MF.inBatchFileDialog.SafeFileName & ")"
        If System.IO.File.Exists(MF.inBatchFileDialog.FileName) Then
            MF.batchInData.Columns.Add("Comment", "Comment")
            For i As Integer = 1 To MF.num_elems
                MF.batchInData.Columns.Add("E" & i, "E" & i)
            Next
            Dim sr As New IO.StreamReader(MF.inBatchFileDialog.FileName)
            Do Until sr.EndOfStream()
                Dim line As String
                line = sr.ReadLine()
                Dim A As String()
                A = line.Split(","c) 'Split values by comma
                ' A line without commas splits into a single field, so tab splitting is tried
                ' next; for example "s1<tab>1<tab>2" gives one field by comma and three by tab.
                If A.Length <= 1 Then A = line.Split(vbTab) 'Split values by tab
                ' Reset for each line so that one bad row does not cause later rows to be skipped.
                errorFlag = False
                ' Field 0 is the free-text comment, so only fields from index 1 on must be
                ' numeric.
                For j As Integer = 1 To A.Length - 1
                    If Not IsNumeric(A(j)) Then errorFlag = True
                Next
                ' With num_elems 3, a valid row has exactly 4 fields: the comment plus E1 to E3.
                If A.Length <> MF.num_elems + 1 Then errorFlag = True
                If Not errorFlag Then
                    ' Rows.Add returns the index of the new row, which is then used to fill its
                    ' cells.
                    Dim index As Integer = MF.batchInData.Rows.Add
                    For j As Integer = 0 To A.Length - 1
                        MF.batchInData.Item(j, index).Value = A(j)
                    Next
                Else
                    skippedFlag = True
                End If
            Loop
            sr.Close()
            ' One warning covers the whole file, however many rows were skipped.
            If skippedFlag Then MsgBox("Warning: some rows of the input file were not formatted correctly and were skipped. Use {comment, E1, E2,...}.")
        End If
    End Sub
    Public Sub ChooseSaveFile(ByRef MF As MainForm)
        If MF.batchOutData.RowCount = 0 Then
            MsgBox("There's nothing to save.")
            Exit Sub
        End If
        ' Exits when the dialog is cancelled or no file name has been set.
        If MF.outBatchFileDialog.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If MF.outBatchFileDialog.FileName = String.Empty Then Exit Sub
        Dim output_file As New IO.StreamWriter(MF.outBatchFileDialog.FileName)
        ' The header uses each column's Name. Every field is followed by a comma, including the
        ' last one, so each line ends with a trailing comma.
        For i As Integer = 0 To MF.batchOutData.Columns.Count - 1
            output_file.Write(MF.batchOutData.Columns(i).Name & ",")
        Next
        output_file.WriteLine()
        For i As Integer = 0 To MF.batchOutData.Rows.Count - 1
            For j As Integer = 0 To MF.batchOutData.Columns.Count - 1
                ' VB's & operator turns an empty cell (Nothing) into empty text, so blank cells
                ' still produce a field.
                output_file.Write(MF.batchOutData.Item(j, i).Value & ",")
            Next
            output_file.WriteLine()
        Next
        output_file.Dispose()
        ' Removing the asterisk that ProcessFile adds marks the output as saved.
        MF.batchOutputLabel.Text = "Output"
    End Sub
    ''' <summary>
    ''' When ask is False the background dialog is not shown, and the values already held by MF.BF
    ''' are used.
    ''' </summary>
    Public Sub ProcessFile(ByRef MF As MainForm, ByVal ask As Boolean)
        MF.batchOutData.Rows.Clear()
        MF.batchOutData.Columns.Clear()
        ' VB arrays are declared by upper bound, so each has one more slot than its count.
        ' Readings go into elements(1) to elements(num_elems); slot 0 is not written here.
        Dim var(MF.num_vars) As alg_variable
        Dim elements(MF.num_elems) As Double
        ' Slots 1 to 3 hold the linear SDE, LDE and DDE, slot 4 beta and slot 5 neut, matching the
        ' columns added below.
        Dim linear_elements(5) As Double
        ' back defaults to 0 and corr_fac to 1, so without background correction the net value
        ' equals the reading.
        Dim back(MF.num_elems), corr_fac(MF.num_elems) As Double
        For i As Integer = 0 To MF.num_elems - 1
            corr_fac(i) = 1
        Next
        Dim index As Integer
        Dim backgroundText As String = "(Multiplier)"
        Dim bgMultiplier As Double = 1
        If MF.bCheckBox.Checked Then
            If ask Then MF.BF.ShowDialog()
            If Not MF.BF.multiplierButton.Checked Then
                ' An exponent of -1 stores the reciprocal: an entered 2 becomes 0.5, so the
                ' multiplication in the row loop divides by 2.
                bgMultiplier = -1
                backgroundText = "(Divisor)"
            End If
            ' If the dialog was not accepted, back and corr_fac keep their defaults of 0 and 1.
            If MF.BF.DialogResult = Windows.Forms.DialogResult.OK Then
                For i As Integer = 0 To MF.num_elems - 1
                    ' CDbl throws on non-numeric background text, while Val turns a non-numeric
                    ' factor into 0.
                    back(i) = CDbl(MF.BF.back(i).Text)
                    corr_fac(i) = Math.Pow(Val(MF.BF.corrFac(i).Text), bgMultiplier)
                Next
            End If
        End If
        ' Run once before any row, with every reading zero; the header loop below reads
        ' var(j).name after this call.
        MF.alg.SDAlgorithm(elements(0), var(0), MF.i_options(0), CDbl(MF.doubleOptionVal.Text), MF.u)
        MF.batchOutData.Columns.Add("Comment", "Comment")
        ' index walks MF.showVar through every possible output in a fixed order: net elements,
        ' algorithm variables, then linear values. A hidden output still advances index, and the
        ' row loop must keep the same order so the flags stay aligned.
        index = 0
        For j As Integer = 1 To MF.num_elems
            If MF.showVar(index) Then MF.batchOutData.Columns.Add("Net E" & j, "Net E" & j)
            index += 1
        Next
        For j As Integer = 0 To MF.num_vars - 1
            If MF.showVar(index) Then MF.batchOutData.Columns.Add(var(j).name, var(j).name)
            index += 1
        Next
        If MF.linearCheckBox.Checked Then
            If MF.showVar(index) Then MF.batchOutData.Columns.Add("linear SDE", "linear SDE")
            index += 1
            If MF.showVar(index) Then MF.batchOutData.Columns.Add("linear LDE", "linear LDE")
            index += 1
            If MF.showVar(index) Then MF.batchOutData.Columns.Add("linear DDE", "linear DDE")
            index += 1
            If MF.includeLinearBeta Then
                If MF.showVar(index) Then MF.batchOutData.Columns.Add("linear beta", "linear beta")
                index += 1
            End If
            If MF.includeLinearNeut Then
                If MF.showVar(index) Then MF.batchOutData.Columns.Add("linear neut", "linear neut")
            End If
        End If
        If MF.batchInData.Rows.Count > 0 Then
            ' All output rows are added at once, so output row i matches input row i.
            MF.batchOutData.Rows.Add(MF.batchInData.Rows.Count)
            For i As Integer = 0 To MF.batchInData.Rows.Count - 1
                index = 0
                ' cc is the next output column to fill; column 0 holds the comment.
                Dim cc As Integer = 1
                MF.batchOutData.Item(0, i).Value = MF.batchInData.Item(0, i).Value
                For j As Integer = 1 To MF.num_elems
                    If MF.bCheckBox.Checked Then
                        ' Example: background 10, factor 0.5 and reading 100 give a net element of
                        ' 45.
                        elements(j) = (MF.batchInData.Item(j, i).Value - back(j - 1)) * corr_fac(j - 1)
                    Else
                        ' The cell holds the text read from the file or clipboard, converted
                        ' implicitly to Double.
                        elements(j) = MF.batchInData.Item(j, i).Value
                    End If
                    If MF.showVar(index) Then
                        MF.batchOutData.Item(cc, i).Value = elements(j)
                        cc += 1
                    End If
                    index += 1
                Next
                ' Run again for each row on that row's net readings; results are read from var in
                ' units MF.u.
                MF.alg.SDAlgorithm(elements(0), var(0), MF.i_options(0), CDbl(MF.doubleOptionVal.Text), MF.u)
                For j As Integer = 1 To MF.num_vars
                    If MF.showVar(index) Then
                        MF.batchOutData.Item(cc, i).Value = var(j - 1).value(MF.u)
                        cc += 1
                    End If
                    index += 1
                Next
                If MF.linearCheckBox.Checked Then
                    ' Fills linear_elements(1) to linear_elements(5) for this row.
                    MF.alg.SDLinearAlgorithm(elements(0), linear_elements(0), MF.i_options(0), CDbl(MF.doubleOptionVal.Text), MF.u)
                    For j As Integer = 1 To 3
                        If MF.showVar(index) Then
                            MF.batchOutData.Item(cc, i).Value = linear_elements(j)
                            cc += 1
                        End If
                        index += 1
                    Next
                    If MF.includeLinearBeta Then
                        If MF.showVar(index) Then
                            MF.batchOutData.Item(cc, i).Value = linear_elements(4)
                            cc += 1
                        End If
                        index += 1
                    End If
                    If MF.includeLinearNeut Then
                        If MF.showVar(index) Then
                            MF.batchOutData.Item(cc, i).Value = linear_elements(5)
                            cc += 1
                        End If
                        index += 1
                    End If
                End If
            Next
            ' Footer rows follow the data rows; AddRow pads the grid so that every element column
            ' exists even when showVar hid some.
            AddRow(MF, "Backgrounds", "")
            AddRow(MF, "Correction factors " & backgroundText, "")
            For i As Integer = 1 To MF.num_elems
                ' Rows.Count - 2 is the Backgrounds row and Rows.Count - 1 is the
                ' correction-factors row just added.
                MF.batchOutData.Item(i, MF.batchOutData.Rows.Count - 2).Value = back(i - 1)
                ' Raising to bgMultiplier again undoes the reciprocal, so divisor mode shows the
                ' divisor as entered: 0.5 ^ -1 = 2.
                MF.batchOutData.Item(i, MF.batchOutData.Rows.Count - 1).Value = Math.Pow(corr_fac(i - 1), bgMultiplier)
            Next
            Dim u_string As String
            ' Any unit code other than 0, -3 or -5 is labelled uSv.
            If MF.u = 0 Then
                u_string = "mrem"
            ElseIf MF.u = -3 Then
                u_string = "rem"
            ElseIf MF.u = -5 Then
                u_string = "Sv"
            Else
                u_string = "uSv"
            End If
            AddRow(MF, "Units", u_string)
            ' These rows are added only when the text differs from the box's default prompt.
            If MF.descriptionTextBox.Text <> "Description for dose results" Then AddRow(MF, "Description", MF.descriptionTextBox.Text)
            If MF.nameTextBox.Text <> "Name, or initials" Then AddRow(MF, "Run by", MF.nameTextBox.Text)
            ' Now is converted to text by the String parameter.
            AddRow(MF, "Date", Now)
            AddRow(MF, "Revision name", MF.algName)
        End If
        ' The asterisk marks output that has not been saved.
        MF.batchOutputLabel.Text = "Output*"
    End Sub
    ''' <summary>
    ''' Adds unnamed columns until there are 1 + num_elems, so column 1 (for s2) and every element
    ''' column are present for footer rows.
    ''' </summary>
    Private Sub AddRow(ByRef MF As MainForm, ByVal s1 As String, ByVal s2 As String)
        Do While MF.batchOutData.ColumnCount < 1 + MF.num_elems
            MF.batchOutData.Columns.Add("", "")
        Loop
        MF.batchOutData.Rows.Add()
        MF.batchOutData.Item(0, MF.batchOutData.Rows.Count - 1).Value = s1
        MF.batchOutData.Item(1, MF.batchOutData.Rows.Count - 1).Value = s2
    End Sub
    Public Sub Clear(ByRef MF As MainForm)
        MF.batchInData.Rows.Clear()
        MF.batchInData.Columns.Clear()
        MF.batchOutData.Rows.Clear()
        MF.batchOutData.Columns.Clear()
        MF.batchOutputLabel.Text = "Output"
        MF.batchInputLabel.Text = "Input"
    End Sub
    Public Sub PasteData(ByRef MF As MainForm)
        Dim errorFlag As Boolean
        Dim skippedFlag As Boolean = False
        Clear(MF)
        MF.batchInData.Columns.Add("Comment", "Comment")
        For i As Integer = 1 To MF.num_elems
            MF.batchInData.Columns.Add("E" & i, "E" & i)
        Next
        Dim lines() As String
        Dim A As String()
        ' Clipboard rows are split on tabs only, which matches text copied from spreadsheet cells.
        lines = Clipboard.GetText().Trim().Split(Environment.NewLine)
        For i As Integer = 0 To lines.Length - 1
            A = lines(i).Split(vbTab)
            errorFlag = False
            For j As Integer = 1 To A.Length - 1
                If Not IsNumeric(A(j)) Then errorFlag = True
            Next
            ' Applies the same field-count and numeric rules as file input.
            If A.Length <> MF.num_elems + 1 Then errorFlag = True
            If Not errorFlag Then
                Dim index As Integer = MF.batchInData.Rows.Add
                For j As Integer = 0 To A.Length - 1
                    ' Cells are trimmed before they are stored, so stray whitespace from the
                    ' clipboard does not reach the grid.
                    MF.batchInData.Item(j, index).Value = A(j).Trim
                Next
            Else
                skippedFlag = True
            End If
        Next
        If skippedFlag Then MsgBox("Warning: some rows of the input file were not formatted correctly and were skipped. Use {comment, E1, E2,...}.")
    End Sub
End Module

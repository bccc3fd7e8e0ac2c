' Keeps a row of numeric text boxes inside one group box and wires up how they are edited. The
' constructor creates the boxes through AddNewTextBox, which places each box by its position in
' the list. Pasting tab-separated text into one box spreads the values into the boxes after it.
' Leaving a box or pressing Enter forces a number and runs the main form's dose or response
' calculation.
Imports System.Windows.Forms

Public Class ElementBoxClass
    Inherits System.Collections.CollectionBase
    ' Unlike the GridView control, these arrays are zero-based
    Default Public ReadOnly Property Item(ByVal Index As Integer) As TextBox
        Get
            Return CType(List(Index), TextBox)
        End Get
    End Property

    Private ReadOnly HostGroupBox As GroupBox
    Public MF As MainForm

    ''' <summary>
    ''' The boxes share a 522-pixel row that starts 25 pixels in. With num_elements 4, each box is
    ''' 130 wide (130.5 rounded) and the third sits at 25 + 2*130.5 = 286. Tag holds the 1-based
    ''' position.
    ''' </summary>
    Public Function AddNewTextBox(ByVal num_elements As Integer, ByVal default_entry As Integer, ByVal isOnDosesTab As Boolean) As Windows.Forms.TextBox
        Dim NewTextBox As New TextBox()
        List.Add(NewTextBox)
        HostGroupBox.Controls.Add(NewTextBox)
        NewTextBox.Width = 522 / num_elements
        NewTextBox.Top = 20
        NewTextBox.Left = 25 + (Count - 1) * 522 / num_elements
        NewTextBox.Tag = Count
        NewTextBox.Text = default_entry
        AddHandler NewTextBox.TextChanged, AddressOf Parse
        AddHandler NewTextBox.Leave, AddressOf TypeChecker
        AddHandler NewTextBox.Enter, AddressOf SelectAll
        AddHandler NewTextBox.Click, AddressOf SelectAll
        AddHandler NewTextBox.KeyDown, AddressOf KeyPress

        If isOnDosesTab Then
            ' Leave handlers run in the order they were added, so TypeChecker has already replaced
            ' bad input before Calculate recomputes the reported dose.
            AddHandler NewTextBox.Leave, AddressOf Calculate
        End If


        Return NewTextBox
    End Function

    Public Sub KeyPress(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter recalculates the active tab at once, without waiting for Leave.
        If e.KeyCode = Keys.Enter Then
            ' Unlike TypeChecker, this replaces bad input with 0 without a message.
            If Not IsNumeric(sender.text) Then
                sender.text = "0"
            End If

            If MF.MainTabControl.SelectedTab.Name = "ResponsesTab" Then
                Responses.Calculate(MF)
            ElseIf MF.MainTabControl.SelectedTab.Name = "DosesTab" Then
                Doses.CalculateDeliveredDose(MF)
                Doses.CalculateReportedDose(MF)
            End If
        End If
    End Sub
    Public Sub SelectAll(ByVal sender As Object, ByVal e As EventArgs)
        sender.SelectAll()
    End Sub
    Public Sub Calculate(ByVal sender As Object, ByVal e As EventArgs)
        Doses.CalculateReportedDose(MF)
    End Sub
    Public Sub TypeChecker(ByVal sender As Object, ByVal e As EventArgs)
        If sender.Text = "" Then sender.text = "0"
        If Not IsNumeric(sender.Text) Then
            MsgBox("Non-numeric Input.")
            sender.Text = 0
        End If
    End Sub
    ''' <summary>
    ''' Pasting "1", tab, "2", tab, "3" into box 1 of 4 fills boxes 1, 2 and 3, and pieces beyond
    ''' the last box are dropped.
    ''' </summary>
    Public Sub Parse(ByVal sender As Object, ByVal e As EventArgs)
        Dim Index As Integer = List.IndexOf(sender)
        Dim elements_temp As String() = sender.Text.Split(Chr(9))

        Dim num As Integer = Math.Min(elements_temp.Length, Count - Index)

        For i = 0 To num - 1
            Item(i + Index).text = elements_temp(i)
        Next
    End Sub

    Public Sub SetToString(ByRef s As String)
        For i = 0 To Count - 1
            Item(i).text = s
        Next
    End Sub

    Sub New(ByRef MF1 As MainForm, ByVal host As GroupBox, _
            ByVal num_elements As Integer, ByVal default_entry As Integer, ByVal isOnDosesTab As Boolean)
        ' HostGroupBox must be set before any box is created, because AddNewTextBox adds each box
        ' to it.
        HostGroupBox = host
        MF = MF1
        For i = 0 To num_elements - 1
            AddNewTextBox(num_elements, default_entry, isOnDosesTab)
        Next
    End Sub

End Class

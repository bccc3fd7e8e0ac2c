''' <summary>
''' One response-file row: its name, per-element values, then s, e and d.
''' </summary>
Public Class ElementClass
    Public elementName As String
    Public el(8) As Double
    Public s, e, d As Double
End Class

Public Class ElementArrayClass
    Public fileName As String
    Public header As String
    Public elements(10) As ElementClass
End Class

Imports System.IO
Imports System.Windows.Forms

Module Authentication

    ''' <summary>
    ''' Returns when the first line of the param file is a key that is still in force. Otherwise
    ''' the key is asked for until one is: Exit ends the program, and each key entered is saved as
    ''' the param file's first line, the rest of the file kept.
    ''' </summary>
    Public Sub CheckAuthentication()
        Dim dir As String = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        Dim key As String = Nothing
        If File.Exists(dir & "\param") Then
            Dim tr As New StreamReader(dir & "\param")
            key = tr.ReadLine()
            tr.Close()
        End If

        Do Until KeyIsValid(key)
            Dim LF As New LoginForm
            If LF.ShowDialog() <> DialogResult.OK Then End
            key = LF.key
            LF.Dispose()
            General.WriteProductKey(dir, key)

            If Not KeyIsValid(key) Then MsgBox("The product key is not valid or has expired. Please contact Northwind Labs.")
        Loop
    End Sub

    ''' <summary>
    ''' True when the key decrypts to a month count whose date, after 1 Jan 2000, is still to come.
    ''' </summary>
    Public Function KeyIsValid(ByVal key As String) As Boolean
        Dim expires As Date = "1.1.2000 00:00:00"
        Try
            Return expires.AddMonths(New TripleDES().Decrypt(key)) > Now
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module

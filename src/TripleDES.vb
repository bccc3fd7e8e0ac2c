Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Decrypts a product key: Base64 text, encrypted with Triple DES under the program's own key and
''' IV, whose plain text is the month count after 1 Jan 2000 when the licence expires.
''' </summary>
Public Class TripleDES
    Private ReadOnly key() As Byte = Encoding.ASCII.GetBytes("SDAlgApp-DoseKey-Rev-2.1")
    Private ReadOnly iv() As Byte = Encoding.ASCII.GetBytes("SDAlgIV8")

    ''' <summary>
    ''' Throws when the text is not Base64 or not a cipher text under this key.
    ''' </summary>
    Public Function Decrypt(ByVal encryptedText As String) As String
        Dim cipher() As Byte = Convert.FromBase64String(encryptedText)
        Using provider As New TripleDESCryptoServiceProvider
            Using decryptor As ICryptoTransform = provider.CreateDecryptor(key, iv)
                Return Encoding.UTF8.GetString(decryptor.TransformFinalBlock(cipher, 0, cipher.Length))
            End Using
        End Using
    End Function
End Class

' Starts the application: checks authentication, lets the user pick an algorithm library, loads it
' from the algorithms folder beside the executable and checks its expiry. It then shows the main
' form, building a fresh one each time it closes with Retry.
Imports System.IO
Imports System.Windows.Forms

Module Master

    <STAThread()> _
    Sub Main()
        'initialization
        Dim dir As String = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        Dim DLL_name As String
        Application.EnableVisualStyles() 'make forms look nice

        'check for authentication
        Authentication.CheckAuthentication()

        'choose algorithm
        Dim ASF As New AlgSelectionForm
        ASF.ShowDialog()

        If ASF.DialogResult = DialogResult.OK Then
            DLL_name = ASF.algName
        Else
            End
        End If
        ASF.Dispose() 'close when done


        'load algorithm library
        Dim alg As New SD_Algorithm_Application.alg
        ' LoadDll returns -1 when the file cannot be loaded and -2 when its export functions are
        ' missing; either ends Main.
        Dim err As Integer = alg.LoadDll(dir & "\algorithms\" & DLL_name & ".dll")
        If err = -1 Then
            MsgBox("The algorithm " & DLL_name & " could not be loaded as a library. Please contact Northwind Labs. The application will now exit.")
            Exit Sub
        ElseIf err = -2 Then
            MsgBox("The algorithm " & DLL_name & " was loaded as a library, but the necessary export functions were not found. Please contact Northwind Labs. The application will now exit.")
            Exit Sub
        End If

        'get expiry time
        Dim expires As Date = "1.1.2000 00:00:00"
        Try
            expires = expires.AddMonths(alg.SDExpiry)
        Catch ex As Exception
            MsgBox("Algorithm " & DLL_name & " is corrupted. Please contact Northwind Labs. (Detail: " & ex.Message & ")")
            Application.Restart()
            End
        End Try

        'check for expiry (and beta time)..
        If expires < Now Then
            MsgBox("Algorithm " & DLL_name & " expired on " & expires & ". Contact Northwind Labs to renew this algorithm.")
            Application.Restart()
            End
        ElseIf expires < Now.AddMonths(1) Then
            MsgBox("Algorithm " & DLL_name & " will expire in " & (expires - Now).Days & " days. Contact Northwind Labs to renew this algorithm.")
        End If


        'create main form
        Dim MF_result As DialogResult
        ' Closing the form with Retry builds a new one with the same library; any other result
        ' ends the loop.
        Do
            Dim MF As New MainForm(alg)
            MF.ShowDialog()
            MF_result = MF.DialogResult
            MF.Dispose()
        Loop While MF_result = DialogResult.Retry
    End Sub

End Module

''' <summary>
''' Tests begin behind the licence check: they make the param file that it would have left, with
''' a key that is not valid, and a MainForm from the stand-in algorithm, loaded, in the exe's folder.
''' </summary>
Module Helpers
    Public ReadOnly Dir As String = Path.GetDirectoryName(GetType(MainForm).Assembly.Location)
    Public ReadOnly Param As String = Dir & "/param"

    Function LoadedAlg() As alg
        Directory.SetCurrentDirectory(Dir)
        Dim alg As New alg
        Assert.Equal(0, alg.LoadDll(Dir & "\algorithms\StubAlg.dll"))
        Return alg
    End Function

    Function NewMainForm(ParamArray paramLines() As String) As MainForm
        File.WriteAllLines(Param, {"not a valid key"}.Concat(paramLines))
        Dim MF As New MainForm(LoadedAlg())
        MF.Show()
        Return MF
    End Function

    ''' <summary>
    ''' Runs work while a timer answers the dialogs it opens, as a user would: each step in turn
    ''' is offered the visible forms until it takes one. Fails unless every step took its form.
    ''' </summary>
    Sub Answer(ByVal work As Action, ByVal ParamArray steps() As Func(Of Form, Boolean))
        Dim done As Integer = 0
        Dim timer As New Timer With {.Interval = 150}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If done < steps.Length AndAlso f.Visible AndAlso steps(done)(f) Then done += 1
                                   Next
                                   If done < steps.Length Then timer.Start()
                               End Sub
        timer.Start()
        work()
        timer.Dispose()
        Assert.Equal(steps.Length, done)
    End Sub

    ''' <summary>
    ''' A step that acts on a form of type T.
    ''' </summary>
    Function OnForm(Of T As Form)(ByVal action As Action(Of T)) As Func(Of Form, Boolean)
        Return Function(f)
                   If Not TypeOf f Is T Then Return False
                   action(f)
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' A step that closes a message box, or a file dialog: the file name set before it stays.
    ''' </summary>
    Function Dismiss(ByVal kind As String) As Func(Of Form, Boolean)
        Return Function(f)
                   If f.GetType().Name <> kind Then Return False
                   f.Close()
                   Return True
               End Function
    End Function
    ''' <summary>
    ''' A step that clicks a file dialog's button, such as "Save", as a user does: the file name
    ''' set before it is taken.
    ''' </summary>
    Function Press(ByVal button As String) As Func(Of Form, Boolean)
        Return Function(f)
                   If f.GetType().Name <> FileDialog Then Return False
                   Dim pressed As Button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = button)
                   If pressed Is Nothing Then Return False
                   pressed.PerformClick()
                   Return True
               End Function
    End Function
    Public ReadOnly MessageBox As String = "MessageBoxForm"
    Public ReadOnly FileDialog As String = "DialogForm"

    ''' <summary>
    ''' Runs xdotool, which acts through the X server as a user at the keyboard does, and lets
    ''' this process's forms handle what it sends.
    ''' </summary>
    Sub Xdotool(ByVal args As String)
        Dim xdotool As Process = Process.Start("xdotool", args)
        Dim started As Date = Now
        Do Until xdotool.HasExited OrElse (Now - started).TotalSeconds > 20
            Application.DoEvents()
        Loop
        If Not xdotool.HasExited Then xdotool.Kill()
        For i = 1 To 50
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>
    ''' The shown rows of the detail window, as "name=value".
    ''' </summary>
    Function DetailRows(ByVal MF As MainForm) As String()
        Return MF.DF.table.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Concat(r.Cells(0).Value, "=", r.Cells(1).Value)).ToArray()
    End Function
End Module

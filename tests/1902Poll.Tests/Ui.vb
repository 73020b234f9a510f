<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the real forms on the test's thread: DialogCard opens modally from Form1's Load, so a
' timer running in its modal loop answers it.
Module Ui
    Function Open(make As Func(Of Form), Optional choose As Action(Of Form) = Nothing) As Form
        Dim fault As Exception = Nothing
        Dim pick As New Timer With {.Interval = 50}
        AddHandler pick.Tick,
            Sub()
                Dim dlg = Application.OpenForms.OfType(Of _1902Poll.DialogCard)().FirstOrDefault()
                If dlg Is Nothing OrElse Not dlg.Visible Then Return
                pick.Stop()
                Try
                    If choose IsNot Nothing Then choose(dlg)
                Catch ex As Exception
                    fault = ex
                End Try
                Ctl(Of Button)(dlg, "OK_Button").PerformClick()
            End Sub
        pick.Start()
        Dim form = make()
        form.Show()
        pick.Dispose()
        If fault IsNot Nothing Then form.Close() : Throw fault
        Return form
    End Function

    Function Ctl(Of C As Control)(form As Control, name As String) As C
        Return CType(form.Controls.Find(name, True)(0), C)
    End Function

    ' A private field, or the property behind a WithEvents field.
    Function Member(o As Object, name As String) As Object
        Const Flags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim f = o.GetType().GetField(name, Flags)
        Return If(f IsNot Nothing, f.GetValue(o), o.GetType().GetProperty(name, Flags).GetValue(o))
    End Function

    Sub SetMember(o As Object, name As String, value As Object)
        o.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(o, value)
    End Sub

    Sub WaitUntil(done As Func(Of Boolean), what As String)
        Dim deadline = DateTime.Now.AddSeconds(30)
        While Not done() AndAlso DateTime.Now < deadline
            Application.DoEvents()
            System.Threading.Thread.Sleep(10)
        End While
        Assert.True(done(), what)
    End Sub

    ' Starts a built program, presses a key in its card dialog, and tells whether it ended.
    Function EndsOnKey(exe As String, key As String) As Boolean
        Dim start As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe)) With {.UseShellExecute = False}
        Using program = Process.Start(start)
            Try
                ' The key goes in an xdotool run of its own: chained after search, its release is sent to the window,
                ' which the press may already have closed, and xdotool then dies with the key held down.
                Process.Start("xdotool", "search --sync --onlyvisible --pid " & program.Id & " --name ""^Card Type$"" windowfocus --sync").WaitForExit(60000)
                Process.Start("xdotool", "key " & key).WaitForExit()
                Return program.WaitForExit(30000)
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Function
End Module

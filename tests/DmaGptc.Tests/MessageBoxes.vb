''' <summary>What the AI forms tell in message boxes while their polling timer runs.</summary>
Module MessageBoxes
    ''' <summary>
    ''' Pumps messages until a second after the first message box (at most 30 s), closes each box
    ''' that opens meanwhile and gives their number. From the second box on it stops the form's
    ''' Timer1, so boxes cannot nest for ever.
    ''' </summary>
    Function BoxesWithinASecondOfTheFirst(form As System.Windows.Forms.Form) As Integer
        Dim count = 0
        Dim deadline = DateTime.Now.AddSeconds(30)
        Dim timer1 = CType(form.GetType().GetProperty("Timer1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(form), System.Windows.Forms.Timer)
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler closer.Tick,
            Sub()
                For Each box In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    count += 1
                    If count = 1 Then deadline = DateTime.Now.AddSeconds(1)
                    If count > 1 Then timer1.Enabled = False
                    box.Close()
                Next
            End Sub
        closer.Start()
        While DateTime.Now < deadline
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        closer.Dispose()
        Return count
    End Function
End Module

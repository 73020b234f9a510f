<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the real _zenlalix.Form1 against the stand-in. Its Load opens DialogCard modally, so a
' timer running in that modal loop picks the module ID and presses OK.
Public Class FormTests
    Implements IDisposable

    Private form As _zenlalix.Form1

    Public Sub New()
        USBDASK.Reset()
        ' Three modules to choose from; the dialog's entry at index 1 ends up as card ID 3, as
        ' OkRegistersTheChosenCard checks.
        Environment.SetEnvironmentVariable("USBDASK_MODULES", "1:0,1:3,2:0")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then form.Dispose()
    End Sub

    Private Sub Open(Optional idIndex As Integer = 0)
        ' The timer must start before the form exists: Show runs Load, Load shows DialogCard
        ' modally, and Show returns only after the dialog closes, so the choice has to be made
        ' from ticks inside that modal loop.
        Dim pick As New Timer With {.Interval = 50}
        AddHandler pick.Tick,
            Sub()
                Dim dlg = Application.OpenForms.OfType(Of _1902Poll.DialogCard)().FirstOrDefault()
                ' The dialog can be listed among the open forms before it is shown, so the tick
                ' waits until it is visible before touching its controls.
                If dlg Is Nothing OrElse Not dlg.Visible Then Return
                ' Stopped first so the choice is made once, even if ticks keep being pumped while
                ' OK closes the dialog.
                pick.Stop()
                Ctl(Of ComboBox)(dlg, "comboBox_CardID").SelectedIndex = idIndex
                Ctl(Of Button)(dlg, "OK_Button").PerformClick()
            End Sub
        pick.Start()
        form = New _zenlalix.Form1()
        form.Show()
        ' By now the dialog is closed and the timer stopped; it only needs disposing.
        pick.Dispose()
    End Sub

    Private Shared Function Ctl(Of C As Control)(owner As Control, name As String) As C
        ' Searches nested containers too; with no control of that name the (0) index throws.
        Return CType(owner.Controls.Find(name, True)(0), C)
    End Function

    Private Function Ctl(Of C As Control)(name As String) As C
        Return Ctl(Of C)(form, name)
    End Function

    Private Shared Sub WaitUntil(done As Func(Of Boolean), what As String)
        Dim deadline = DateTime.Now.AddSeconds(30)
        ' The loop exits at the 30 s deadline and then checks done() once more, so a condition met
        ' on the last pump still passes and a miss fails with the message what.
        While Not done() AndAlso DateTime.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(done(), what)
    End Sub

    <Fact>
    Public Sub OkRegistersTheChosenCard()
        Open(idIndex:=1)
        Dim card = USBDASK.Card(0)
        ' Index 1 gave card ID 3 of module type 1; the two DIO configuration values are the ones
        ' the form sets up after OK.
        Assert.Equal({1US, 3US, 1US, 16US}, {card.ModuleType, card.CardID, card.DIOConfigA, card.DIOConfigB})
    End Sub

    <Fact>
    Public Sub CancelEndsTheProgram()
        Dim start As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "App.exe")) With {.UseShellExecute = False}
        Using program = Process.Start(start)
            Try
                ' Escape presses Cancel; pressed again if the key was lost while the dialog opened.
                For attempt = 1 To 3
                    ' The key goes in an xdotool run of its own: chained after search, its release is sent to the window,
                    ' which the press may already have closed, and xdotool then dies with the key held down.
                    Using keys = Process.Start("xdotool", "search --sync --onlyvisible --pid " & program.Id & " --name ""^Card Type$"" windowfocus --sync")
                        ' A search that finds no window within 60 s is killed, and the loop tries
                        ' again instead of sending Escape to whatever has focus.
                        If keys.WaitForExit(60000) Then Process.Start("xdotool", "key Escape").WaitForExit() Else keys.Kill()
                    End Using
                    ' Up to three rounds of 20 s each; an exit in any round ends the loop.
                    If program.WaitForExit(20000) Then Exit For
                Next
                Assert.True(program.HasExited, "the program still runs after Cancel")
                Assert.Equal(0, program.ExitCode)
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

    <Theory>
    <InlineData(0, 0)>
    <InlineData(1, 2)>
    Public Sub EventCountShowsTheCountAndStopClears(gptcIndex As Integer, counter As Integer)
        Open()
        ' Rows: list index 0 drives counter 0, index 1 drives counter 2.
        Ctl(Of ComboBox)("ComboBox1").SelectedIndex = gptcIndex
        Ctl(Of RadioButton)("RadioButton1").Checked = True
        ' With event counting chosen, the measurement panel's button is disabled.
        Assert.False(Ctl(Of Button)("Button2").Enabled)
        Ctl(Of Button)("Button1").PerformClick()
        Dim gptc = USBDASK.Card(0).GPTC(counter)
        Assert.True(gptc.Running AndAlso gptc.Mode = 1, "the counter is not counting events")
        WaitUntil(Function() Val(Ctl(Of TextBox)("TextBox2").Text) > 0, "no count shown")

        Ctl(Of Button)("Button1").PerformClick()
        Assert.False(USBDASK.Card(0).GPTC(counter).Running)
        Assert.Equal(0US, USBDASK.Card(0).GPTC(counter).Mode)
        Assert.Equal("Start", Ctl(Of Button)("Button1").Text)
    End Sub

    <Theory>
    <InlineData(0, 2, "GPTC0 Value: 0x13880", "Pulse Period: 0.001000 sec.")>
    <InlineData(1, 3, "GPTC0 Value: 0x4e20", "Pulse Width: 0.000250 sec.")>
    <InlineData(2, 9, "GPTC0 Value: 0x1f40", "Pulse Edge Separation: 0.000100 sec.")>
    Public Sub MeasurementShowsTheValueAndSeconds(index As Integer, mode As Integer, value As String, seconds As String)
        Open()
        Ctl(Of RadioButton)("RadioButton2").Checked = True
        Ctl(Of ComboBox)("ComboBox2").SelectedIndex = index
        Dim button = Ctl(Of Button)("Button2")
        button.PerformClick()
        Assert.Equal(mode, CInt(USBDASK.Card(0).GPTC(0).Mode))
        Assert.Equal("Stop", button.Text)

        Dim shown = Ctl(Of TextBox)("TextBox8")
        WaitUntil(Function() button.Text = "Start", "the measurement never ended")
        ' Contains checks each line apart, whatever separates them; value over seconds is
        ' 80,000,000 in each row, e.g. 0x4e20 = 20000 over 0.00025 s.
        Assert.Contains(value, shown.Text)
        Assert.Contains(seconds, shown.Text)
        ' The form clears the mode itself when the measurement ends.
        Assert.Equal(0US, USBDASK.Card(0).GPTC(0).Mode)
    End Sub

    <Theory>
    <InlineData(3, 1, 5, 40000000UI, 0UI, "TextBox3", "Wait trigger to generate a 1.000000 sec. period pulse...")>
    <InlineData(4, 0, 8, 40000000UI, 0UI, "TextBox6", "Out rate: 1.000000 Hz, pulse train will be generated while GATED pin is high...")>
    <InlineData(4, 2, 11, 20000000UI, 60000000UI, "TextBox6", "Out rate: 1.000000 Hz, duty cycle: 75.00%, pulse train will be generated ...")>
    Public Sub GenerationStartsInTheChosenModeAndStopClears(panel As Integer, index As Integer, mode As Integer, reg1 As UInteger, reg2 As UInteger, box As String, text As String)
        Open()
        ' Rows: panel 3 index 1 waits for a trigger in mode 5; panel 4 index 0 is mode 8; panel 4
        ' index 2, mode 11, splits 80,000,000 counts into 20,000,000 and 60,000,000, and 60/80 is
        ' the 75.00% duty cycle shown.
        Ctl(Of RadioButton)("RadioButton" & panel).Checked = True
        Ctl(Of ComboBox)("ComboBox" & panel).SelectedIndex = index
        Assert.Equal(text, Ctl(Of TextBox)(box).Text)
        Dim button = Ctl(Of Button)("Button" & panel)
        button.PerformClick()
        Dim gptc = USBDASK.Card(0).GPTC(0)
        ' Mode and Source are converted so all four values compare as UInteger in one array.
        Assert.Equal({CUInt(mode), 2UI, reg1, reg2}, {CUInt(gptc.Mode), CUInt(gptc.Source), gptc.Register1, gptc.Register2})
        Assert.True(gptc.Running)
        Assert.Equal("Stop", button.Text)

        button.PerformClick()
        Assert.False(USBDASK.Card(0).GPTC(0).Running)
        Assert.Equal("Start", button.Text)
    End Sub

    ' Chosen again after the event count panel, a panel sets up the item its list shows.
    <Theory>
    <InlineData(2, 2, 0UI)>
    <InlineData(3, 4, 40000000UI)>
    <InlineData(4, 8, 40000000UI)>
    Public Sub PanelChosenAgainStartsInTheModeItsListShows(panel As Integer, mode As Integer, reg1 As UInteger)
        Open()
        ' Panel, then event count, then panel again: the panel must set itself up again from the
        ' item its list already shows.
        Ctl(Of RadioButton)("RadioButton" & panel).Checked = True
        Ctl(Of RadioButton)("RadioButton1").Checked = True
        Ctl(Of RadioButton)("RadioButton" & panel).Checked = True
        Ctl(Of Button)("Button" & panel).PerformClick()
        Dim gptc = USBDASK.Card(0).GPTC(0)
        Assert.Equal({CUInt(mode), 2UI, reg1}, {CUInt(gptc.Mode), CUInt(gptc.Source), gptc.Register1})
    End Sub
End Class

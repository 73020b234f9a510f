''' <summary>017_gptc's four blocks, on timer/counter 0 of the USB-2401 against a 1 kHz input.</summary>
Public Class GptcTests
    Inherits FormTest

    ''' <summary>
    ''' Runs after the base constructor has reset USBDASK and cleared USBDASK_MODULES, so every test
    ''' starts on a freshly shown form that loaded the default modules.
    ''' </summary>
    Sub New()
        Show(GetType(Global.gptc.Form1))
    End Sub

    ''' <summary>
    ''' Looked up anew on each call, so an assertion made after a click reads the counter's state at
    ''' that moment.
    ''' </summary>
    Function Counter() As USBDASK.Gptc
        Return USBDASK.Card(0).GPTC(0)
    End Function

    <Fact>
    Sub GatedCountShowsTheRunningCountAndStopClearsIt()
        Ctl(Of RadioButton)("RadioButton1").Checked = True
        Dim button = Ctl(Of Button)("Button1"), status = Ctl(Of TextBox)("TextBox2")

        button.PerformClick()
        Assert.Equal({1US, 2US, &H7FFFFFFFUI}, {Counter().Mode, Counter().Source, Counter().Register1})
        ' A first nonzero value shows the count has started; waiting for the text to change again
        ' shows it keeps being refreshed rather than written once.
        WaitUntil(Function() Val(status.Text) > 0)
        Dim first = status.Text
        WaitUntil(Function() status.Text <> first)

        button.PerformClick()
        Assert.Equal("Start", button.Text)
        Assert.False(Counter().Running)
        Assert.Equal(0US, Counter().Mode)
    End Sub

    <Theory>
    <InlineData(0, 2, "GPTC0 Value: 0x13880" & vbLf & "Pulse Period: 0.001000 sec.")>
    <InlineData(1, 3, "GPTC0 Value: 0x4e20" & vbLf & "Pulse Width: 0.000250 sec.")>
    <InlineData(2, 9, "GPTC0 Value: 0x1f40" & vbLf & "Pulse Edge Separation: 0.000100 sec.")>
    Sub PulseMeasurementShowsValueAndSecondsOnceDone(item As Integer, mode As UShort, shown As String)
        Ctl(Of RadioButton)("RadioButton2").Checked = True
        ' Rows: item 0 measures period in mode 2, item 1 width in mode 3, item 2 edge separation
        ' in mode 9; in each row the value over the seconds is 80,000,000, e.g. 0x13880 = 80000
        ' counts over 0.001 s.
        Ctl(Of ComboBox)("ComboBox2").SelectedIndex = item
        Dim button = Ctl(Of Button)("Button2")

        button.PerformClick()
        Assert.Equal({mode, 2US}, {Counter().Mode, Counter().Source})
        Assert.Equal("Stop", button.Text)
        ' The form ends the measurement by itself, with no second click; the button's return to
        ' Start marks that end, after which the result and the stopped counter are checked.
        WaitUntil(Function() button.Text = "Start")

        Assert.Equal(shown, Ctl(Of TextBox)("TextBox8").Text)
        Assert.False(Counter().Running)
    End Sub

    <Fact>
    Sub PulseGenerationStartsTheCounterAndStopClearsIt()
        Ctl(Of RadioButton)("RadioButton3").Checked = True
        Dim button = Ctl(Of Button)("Button3")
        ' The description is filled in as soon as the block is chosen, before Start is pressed.
        Assert.Equal("A 1.000000 sec. period pulse will be generated while GATED is high...", Ctl(Of TextBox)("TextBox3").Text)

        button.PerformClick()
        Assert.Equal({4UI, 2UI, 40000000UI}, {Counter().Mode, Counter().Source, Counter().Register1})
        Assert.True(Counter().Running)

        button.PerformClick()
        Assert.Equal("Start", button.Text)
        Assert.False(Counter().Running)
        Assert.Equal(0US, Counter().Mode)
    End Sub

    <Theory>
    <InlineData(0, 8, 2, 40000000UI, 10UI, False, "Out rate: 1.000000 Hz, pulse train will be generated while GATED pin is high...")>
    <InlineData(4, 17, 0, 20000000UI, 60000000UI, True, "40 Pules will be generated, out rate: 1.000000 Hz, duty cycle: 75.00%, pulse train...")>
    Sub PulseTrainStartsWithTheShownRateAndStopClearsIt(item As Integer, mode As UInteger, source As UInteger, reg1 As UInteger, reg2 As UInteger, startBit As Boolean, shown As String)
        ' Row one is item 0 in mode 8; row two, item 4 in mode 17, splits one period of 80,000,000
        ' counts into 20,000,000 and 60,000,000, and 60,000,000 / 80,000,000 gives the 75.00% duty
        ' cycle shown.
        Ctl(Of RadioButton)("RadioButton4").Checked = True
        Ctl(Of ComboBox)("ComboBox4").SelectedIndex = item
        Dim button = Ctl(Of Button)("Button4")
        Assert.Equal(shown, Ctl(Of TextBox)("TextBox6").Text)

        button.PerformClick()
        Assert.Equal({mode, source, reg1, reg2}, {Counter().Mode, Counter().Source, Counter().Register1, Counter().Register2})
        Assert.True(Counter().Running)
        ' Mode 17 alone sets its start bit (control 0) on Start, and resets it after the clear on Stop.
        Assert.Equal(startBit, Counter().Controls.ContainsKey(0) AndAlso Counter().Controls(0) = 1)

        button.PerformClick()
        Assert.Equal("Start", button.Text)
        Assert.False(Counter().Running)
        ' For the mode 8 row the expected False holds as long as control 0 is absent or not 0.
        Assert.Equal(startBit, Counter().Controls.ContainsKey(0) AndAlso Counter().Controls(0) = 0)
    End Sub

    ''' <summary>Chosen again after the gated count, a block sets up the item its list shows.</summary>
    <Theory>
    <InlineData(2, 2UI, 0UI, 0UI)>
    <InlineData(3, 4UI, 40000000UI, 0UI)>
    <InlineData(4, 8UI, 40000000UI, 10UI)>
    Sub BlockChosenAgainStartsInTheModeItsListShows(block As Integer, mode As UInteger, reg1 As UInteger, reg2 As UInteger)
        ' Choosing the block, then the gated count, then the block again makes the block set
        ' itself up afresh from its list's current item; each row's mode is the one that block
        ' starts in for its default item in the tests above.
        Ctl(Of RadioButton)("RadioButton" & block).Checked = True
        Ctl(Of RadioButton)("RadioButton1").Checked = True
        Ctl(Of RadioButton)("RadioButton" & block).Checked = True
        Ctl(Of Button)("Button" & block).PerformClick()
        Assert.Equal({mode, 2UI, reg1, reg2}, {Counter().Mode, Counter().Source, Counter().Register1, Counter().Register2})
    End Sub
End Class

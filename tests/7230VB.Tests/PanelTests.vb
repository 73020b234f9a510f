<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test opens the panel as the program does: the card dialog lists the USB-7230 modules, OPEN
' registers the chosen one and shows MainDlg; closing MainDlg releases the card.
Public Class PanelTests
    Implements IDisposable

    ''' <summary>
    ''' Kept so Dispose can close whatever a test left open.
    ''' </summary>
    Private Dialog As CardIDDlg
    Private Main As MainDlg

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from a reset USBDASK.
    ''' </summary>
    Public Sub New()
        USBDASK.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Main is closed first because closing it releases the card and closes the dialog, as the
        ' first test asserts.
        If Main IsNot Nothing AndAlso Not Main.IsDisposed Then Main.Close()
        If Dialog IsNot Nothing AndAlso Not Dialog.IsDisposed Then Dialog.Close()
        ' Lets queued close messages run before the next test starts.
        Application.DoEvents()
        Environment.SetEnvironmentVariable("USBDASK_MODULES", Nothing)
    End Sub

    Private Shared Function Ctl(Of T As Control)(form As Form, name As String) As T
        ' Searches nested containers too and takes the first match; a missing name fails on the
        ' empty array.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Sub Click(name As String)
        Ctl(Of Button)(Main, name).PerformClick()
    End Sub

    ' Box n of a row (names end in the hex digit of n) takes bit n of value.
    Private Sub SetBits(prefix As String, value As UInteger)
        ' Hex gives the suffixes 0 to F. For example, &HA5C3 checks boxes 0, 1, 6, 7, 8, A, D and
        ' F and clears the rest.
        For n = 0 To 15
            Ctl(Of CheckBox)(Main, prefix & Hex(n)).Checked = ((value >> n) And 1) = 1
        Next
    End Sub

    Private Function Bits(prefix As String) As UInteger
        Dim value As UInteger = 0
        For n = 0 To 15
            ' The inverse of SetBits, so a read-back row compares directly against the value
            ' written.
            If Ctl(Of CheckBox)(Main, prefix & Hex(n)).Checked Then value = value Or (1UI << n)
        Next
        Return value
    End Function

    ''' <summary>
    ''' Pumps the message loop on this thread so form timers and callbacks can run while the test
    ''' waits; after 20 seconds the final assertion fails.
    ''' </summary>
    Private Shared Sub WaitUntil(condition As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(20)
        While Not condition() AndAlso DateTime.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(condition())
    End Sub

    Private Sub ShowDialog()
        Dialog = New CardIDDlg()
        ' Shown modelessly, so Load's module scan runs and the test keeps control.
        Dialog.Show()
    End Sub

    Private Sub Open(Optional index As Integer = 0)
        ShowDialog()
        Ctl(Of ComboBox)(Dialog, "cbID").SelectedIndex = index
        Ctl(Of Button)(Dialog, "btnOK").PerformClick()
        ' OK hides the dialog and creates MainDlg itself, so the test finds it among the open
        ' forms; Single also checks that only one was opened.
        Main = Application.OpenForms.OfType(Of MainDlg)().Single()
    End Sub

    Private ReadOnly Property Card As USBDASK.SimCard
        Get
            ' Looks the card up by the handle the dialog stored; it is Nothing once the card is
            ' released.
            Return USBDASK.Card(CardIDDlg.m_hCard)
        End Get
    End Property

    <Fact>
    Public Sub OpenRegistersTheChosenUsb7230AndClosingReleasesIt()
        ' The type 5 entry is skipped, so the list is 0 and 3 and index 1 chooses id 3.
        Environment.SetEnvironmentVariable("USBDASK_MODULES", "6:0,5:1,6:3")
        Open(1)
        Assert.Equal({"0", "3"}, Ctl(Of ComboBox)(Dialog, "cbID").Items.Cast(Of Object).Select(Function(i) i.ToString()))
        Assert.True(Main.Visible)
        Assert.False(Dialog.Visible)
        Assert.Equal(6, Card.ModuleType)
        Assert.Equal(3, Card.CardID)
        Main.Close()
        Assert.Null(Card)
        ' Closing Main also closed the dialog, which ends the program.
        Assert.True(Dialog.IsDisposed)
    End Sub

    <Fact>
    Public Sub WithoutUsb7230OpenStaysDisabled()
        ' Neither entry is type 6, so the scan lists nothing.
        Environment.SetEnvironmentVariable("USBDASK_MODULES", "5:0,4:0")
        ShowDialog()
        Assert.Empty(Ctl(Of ComboBox)(Dialog, "cbID").Items)
        Assert.False(Ctl(Of Button)(Dialog, "btnOK").Enabled)
    End Sub

    <Fact>
    Public Sub FailedRegistrationIsToldAndTheDialogStays()
        ' Registering card 6:0 first makes the dialog's own registration of it fail.
        USBDASK.UD_Register_Card(6, 0)
        ShowDialog()
        Dim told As String = Nothing
        ' The message box runs its own modal loop inside PerformClick. This timer ticks in that
        ' loop, reads the box's text by reflection and closes the box so the click can return.
        Dim closer As New Timer() With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                        told = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                                        f.Close()
                                    Next
                                End Sub
        closer.Start()
        Ctl(Of Button)(Dialog, "btnOK").PerformClick()
        ' Disposed only after the click returns, once the box has been answered.
        closer.Dispose()
        Assert.Equal("Register card Fail...", told)
        ' A failed registration must leave the dialog up and open no MainDlg.
        Assert.True(Dialog.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of MainDlg)())
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        ' Escape in the card dialog must close it, and the process must then exit.
        Assert.True(ProgramRun.EndsOnKey("Escape"))
    End Sub

    <Fact>
    Public Sub DOReadShowsWhatWasWritten()
        Open()
        SetBits("DOW", &HA5C3UI)
        Click("btnDOWritePort")
        Click("btnDOReadPort")
        ' The latch shows what was written; the DOR row shows what the read returned.
        Assert.Equal(&HA5C3UI, Card.DOLatch(0))
        Assert.Equal(&HA5C3UI, Bits("DOR"))
        ' &H5A3C is the bitwise complement of &HA5C3, so no box can keep a stale value and still
        ' pass.
        SetBits("DOW", &H5A3CUI)
        Click("btnDOWriteLine")
        Click("btnDOReadLine")
        Assert.Equal(&H5A3CUI, Card.DOLatch(0))
        Assert.Equal(&H5A3CUI, Bits("DOR"))
    End Sub

    <Fact>
    Public Sub InitPatternGetShowsWhatWasSet()
        Open()
        SetBits("DOSetInitPtn", &H9A53UI)
        Click("btnDOSetInitPtn")
        Click("btnDOGetInitPtn")
        ' The card's stored pattern and the Get row must both match the pattern set.
        Assert.Equal(&H9A53UI, Card.DOInitPattern(0))
        Assert.Equal(&H9A53UI, Bits("DOGetInitPtn"))
    End Sub

    <Fact>
    Public Sub DIReadShowsTheInputs()
        Open()
        ' DI reads back the DO lines, so each DI box must match the written bit; &HC369 is the
        ' complement used for the line read.
        SetBits("DOW", &H3C96UI)
        Click("btnDOWritePort")
        Click("btnDIReadPort")
        Assert.Equal(&H3C96UI, Bits("DI"))
        SetBits("DOW", &HC369UI)
        Click("btnDOWritePort")
        Click("btnDIReadLine")
        Assert.Equal(&HC369UI, Bits("DI"))
    End Sub

    <Fact>
    Public Sub DIFilterEnableSendsBoxNAsBitN()
        Open()
        ' &H8009 sets boxes 0, 3 and F, which checks that box F reaches bit 15.
        SetBits("DIFtrEn", &H8009UI)
        Click("btnDISetFilterEn")
        Assert.Equal(&H8009UI, Card.DIFilter)
    End Sub

    <Theory>
    <InlineData("DIMinPW", -1)>
    <InlineData("Ctr0MinPW", 0)>
    <InlineData("Ctr1MinPW", 1)>
    Public Sub MinPulseWidthSendsDigitsOnly(name As String, counter As Integer)
        Open()
        Dim box = Ctl(Of TextBox)(Main, "tb" & name)
        ' -1 selects the DI pulse width; 0 and 1 select the two counters.
        Dim sent = Function() If(counter < 0, Card.DIMinPulseWidth, Card.CounterMinPulseWidth(counter))
        box.Text = "123"
        Click("btn" & name)
        Assert.Equal(123, sent())
        ' Each bad entry must clear the box and send nothing, so the earlier 123 stays on the
        ' card.
        For Each bad In {"", "abc", "70000", "-1"}
            box.Text = bad
            Click("btn" & name)
            Assert.Equal("", box.Text)
            Assert.Equal(123, sent())
        Next
    End Sub

    ' Toggles DO line n (DI line n, counter n's input) as a user would, with the port write.
    Private Sub Toggle(line As Integer, times As Integer)
        ' Each pass writes the line high and then low, one rising and one falling edge; every
        ' other box is unchecked, so the other lines are written low.
        For i = 1 To times
            Ctl(Of CheckBox)(Main, "DOW" & line).Checked = True
            Click("btnDOWritePort")
            Ctl(Of CheckBox)(Main, "DOW" & line).Checked = False
            Click("btnDOWritePort")
        Next
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Public Sub CounterCountsTheEdgesOfItsLineSinceReset(n As Integer)
        Open()
        ' These edges come before the reset and must not be counted.
        Toggle(n, 2)
        Ctl(Of CheckBox)(Main, "Ctr" & n & "RstREC").Checked = True
        Ctl(Of CheckBox)(Main, "Ctr" & n & "Pol").Checked = True
        ' Applying the control with RstREC checked clears the count.
        Click("btnCtr" & n)
        Toggle(n, 3)
        ' Toggling the other line must not add to this counter.
        Toggle(1 - n, 1)
        Click("btnCtrData" & n)
        ' Three toggles after the reset give three rising edges.
        Assert.Equal("3", Ctl(Of TextBox)(Main, "tbRisnum" & n).Text)
        Assert.True(Double.Parse(Ctl(Of TextBox)(Main, "tbFreq" & n).Text) > 0)
    End Sub

    <Theory>
    <InlineData(0, True, False, True, False, &HDUI)>
    <InlineData(1, False, True, False, True, &H2UI)>
    Public Sub CounterSetSendsItsControlBits(n As Integer, filter As Boolean, rstREC As Boolean, rstFC As Boolean, pol As Boolean, code As UInteger)
        Open()
        Ctl(Of CheckBox)(Main, "Ctr" & n & "EnFilter").Checked = filter
        Ctl(Of CheckBox)(Main, "Ctr" & n & "RstREC").Checked = rstREC
        Ctl(Of CheckBox)(Main, "Ctr" & n & "RstFC").Checked = rstFC
        Ctl(Of CheckBox)(Main, "Ctr" & n & "Pol").Checked = pol
        Click("btnCtr" & n)
        ' The expected code for each box combination comes straight from the inline data.
        Assert.Equal(code, Card.CounterControl(n))
    End Sub

    <Fact>
    Public Sub COSWithTimerShowsTheLatchOnTheNextTick()
        Open()
        SetBits("DIMsk", &H4UI)
        ' Starts the timer-driven check with only bit 2 masked; the callback mode is locked out
        ' meanwhile.
        Click("btnCheckCOS")
        Assert.Equal(&H4UI, Card.COSMask(0))
        Assert.False(Ctl(Of Button)(Main, "btnCOSCallback").Enabled)
        SetBits("DOW", &H84UI)
        ' &H84 changes bit 2, which is masked, and bit 7, which is not; the latch still shows the
        ' whole port.
        Click("btnDOWritePort")
        WaitUntil(Function() Ctl(Of Label)(Main, "lbCOSLatchCount").Text = "1")
        Assert.Equal(&H84UI, Bits("COSLatchData"))
        ' Pressing again ends the check, clears the mask, and restores the caption and the
        ' callback button.
        Click("btnCheckCOS")
        Assert.Equal(0UI, Card.COSMask(0))
        Assert.Equal("Check COS w/ Timer", Ctl(Of Button)(Main, "btnCheckCOS").Text)
        Assert.True(Ctl(Of Button)(Main, "btnCOSCallback").Enabled)
    End Sub

    <Fact>
    Public Sub COSWithCallbackShowsEachChangeUntilPressedAgain()
        Open()
        SetBits("DIMsk", &H2UI)
        ' Callback mode with bit 1 masked; the timer mode is locked out until the button is
        ' pressed again.
        Click("btnCOSCallback")
        Assert.False(Ctl(Of Button)(Main, "btnCheckCOS").Enabled)
        SetBits("DOW", &H2UI)
        Click("btnDOWritePort")
        WaitUntil(Function() Ctl(Of Label)(Main, "lbCOSLatchCount").Text = "1")
        Assert.Equal(&H2UI, Bits("COSLatchData"))
        SetBits("DOW", &H0UI)
        Click("btnDOWritePort")
        ' Setting bit 1 and then clearing it are two changes, so the count reaches 2 and the latch
        ' shows 0.
        WaitUntil(Function() Ctl(Of Label)(Main, "lbCOSLatchCount").Text = "2")
        Assert.Equal(&H0UI, Bits("COSLatchData"))
        ' Ends callback mode: the callback is removed and the mask cleared.
        Click("btnCOSCallback")
        Assert.Null(Card.COSCallback)
        Assert.Equal(0UI, Card.COSMask(0))
        Assert.True(Ctl(Of Button)(Main, "btnCheckCOS").Enabled)
    End Sub
End Class

' Starts the built program as a user would, presses a key in its card dialog (the new visible window
' of its title, other programs may show theirs) and tells whether the program then ends.
Public Module ProgramRun
    Private Function Xdotool(args As String) As String()
        ' Output is read to the end before waiting, so a full output pipe cannot block xdotool.
        Dim p = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Splits on line feeds; each non-empty line is one window id.
        Dim lines = p.StandardOutput.ReadToEnd().Split({ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
        p.WaitForExit()
        Return lines
    End Function

    Public Function EndsOnKey(key As String) As Boolean
        Const Search = "search --onlyvisible --name ""^FENVEVIA U7230$"""
        ' Windows with this title that already exist are recorded first, so only the new program's
        ' window is picked.
        Dim before = Xdotool(Search)
        ' The path is quoted so a folder name with spaces stays one argument.
        Dim program = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "7230VB.exe") & """") With {.UseShellExecute = False})
        Try
            Dim deadline = DateTime.Now.AddSeconds(30)
            Dim window As String = Nothing
            While window Is Nothing AndAlso DateTime.Now < deadline
                Threading.Thread.Sleep(100)
                ' Polls every 100 ms, for up to 30 seconds, for a window id not seen before.
                window = Xdotool(Search).Except(before).FirstOrDefault()
            End While
            ' If no window appears, the dialog never showed, and that counts as not ending.
            If window Is Nothing Then Return False
            ' Focus and key go in one xdotool call, so the key lands on that window.
            Xdotool("windowfocus --sync " & window & " key " & key)
            ' True only if the process exits within 30 seconds of the key.
            Return program.WaitForExit(30000)
        Finally
            ' A program still running is killed so it cannot outlive the test.
            If Not program.HasExited Then program.Kill()
        End Try
    End Function
End Module

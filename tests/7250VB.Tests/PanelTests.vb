<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the real CardIDDlg and MainDlg against the stand-in, on the test's own thread.
Public Class PanelTests
    Implements IDisposable

    ''' <summary>
    ''' Kept so Dispose can dispose the dialog, which stays hidden while the panel is open.
    ''' </summary>
    Private dlg As CardIDDlg
    Private panel As MainDlg

    ''' <summary>
    ''' Clearing the module list here means a test that sets none cannot see one left by an earlier
    ''' test.
    ''' </summary>
    Public Sub New()
        USBDASK.Reset()
        Environment.SetEnvironmentVariable("USBDASK_MODULES", Nothing)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Copied with ToList because closing a form removes it from OpenForms during the loop.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.IsDisposed Then f.Close()
        Next
        If dlg IsNot Nothing Then dlg.Dispose()
        Environment.SetEnvironmentVariable("USBDASK_MODULES", Nothing)
    End Sub

    Private Shared Function Find(f As Form, name As String) As Control
        ' Single fails unless exactly one control has the name.
        Return f.Controls.Find(name, True).Single()
    End Function

    Private Function ShowDialog() As ComboBox
        dlg = New CardIDDlg()
        dlg.Show()
        Return Find(dlg, "cbID")
    End Function

    ' Chooses the index-th listed card, presses OPEN and returns the panel it shows.
    Private Function Open(Optional index As Integer = 0) As USBDASK.SimCard
        ' Selecting before OPEN is pressed decides which card is registered.
        ShowDialog().SelectedIndex = index
        CType(Find(dlg, "btnOK"), Button).PerformClick()
        panel = Application.OpenForms.OfType(Of MainDlg)().Single()
        ' Returns the registered card, looked up by the shared handle; the panel stays in the
        ' panel field.
        Return USBDASK.Card(CardIDDlg.m_hCard)
    End Function

    Private Sub Press(name As String)
        CType(Find(panel, name), Button).PerformClick()
    End Sub

    Private Function Box(name As String) As CheckBox
        Return Find(panel, name)
    End Function

    ' Box n of a row (prefix & n) is bit n.
    Private Sub SetBits(prefix As String, bits As Integer)
        For n = 0 To 7
            ' For example, &H89 checks boxes 0, 3 and 7 and clears the other five.
            Box(prefix & n).Checked = (bits >> n And 1) <> 0
        Next
    End Sub

    Private Function Bits(prefix As String) As Integer
        Dim value = 0
        For n = 0 To 7
            ' Shift binds tighter than Or, so bit n is added to the value.
            If Box(prefix & n).Checked Then value = value Or 1 << n
        Next
        Return value
    End Function

    Private Sub WriteRelays(bits As Integer)
        SetBits("RelayControl", bits)
        ' The relays loop back to the DI lines and drive the counters in the tests below.
        Press("btnDOWritePort")
    End Sub

    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(20)
        While Not condition()
            ' Fails as soon as the deadline passes; otherwise pumps messages so timers and
            ' callbacks can fire.
            Assert.True(DateTime.Now < deadline, "timed out")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    <Fact>
    Public Sub ChosenCardOpensThePanelAndClosingItReleasesTheCardAndEndsTheDialog()
        ' The type 6 entry is skipped, leaving ids 2 and 3 as UShort items; index 1 chooses 3.
        Environment.SetEnvironmentVariable("USBDASK_MODULES", "6:0,5:2,5:3")
        Dim card = Open(1)
        Assert.Equal(New Object() {2US, 3US}, CType(Find(dlg, "cbID"), ComboBox).Items.Cast(Of Object)().ToArray())
        Assert.Equal(5US, card.ModuleType)
        Assert.Equal(3US, card.CardID)
        Assert.False(dlg.Visible)
        Assert.True(panel.Visible)
        ' Saved before closing, since the card is looked up again after the panel is gone.
        Dim handle = CardIDDlg.m_hCard
        panel.Close()
        ' Closing the panel releases the card and closes the hidden dialog.
        Assert.Null(USBDASK.Card(handle))
        Assert.True(dlg.IsDisposed)
    End Sub

    <Fact>
    Public Sub OpenStaysDisabledWithoutAUSB7250()
        Environment.SetEnvironmentVariable("USBDASK_MODULES", "6:0,4:0")
        Assert.Equal(0, ShowDialog().Items.Count)
        Assert.False(Find(dlg, "btnOK").Enabled)
    End Sub

    <Fact>
    Public Sub FailedRegistrationIsToldAndTheDialogStays()
        ' Registering card 5:0 first makes OPEN's registration of it fail.
        USBDASK.UD_Register_Card(5, 0)
        ShowDialog()
        ' The message box runs its own loop; a timer of the test closes it.
        Dim told As Form = Nothing
        Using closer As New Timer() With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        ' Any open form other than the dialog is taken to be the
                                        ' message box.
                                        told = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) Not TypeOf f Is CardIDDlg)
                                        If told IsNot Nothing Then told.Close()
                                    End Sub
            closer.Start()
            CType(Find(dlg, "btnOK"), Button).PerformClick()
        End Using
        Assert.NotNull(told)
        ' The negative handle is left in m_hCard, and no panel is opened.
        Assert.True(CardIDDlg.m_hCard < 0)
        Assert.True(dlg.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of MainDlg)())
    End Sub

    <Theory>
    <InlineData("btnDOWritePort", "btnDOReadPort")>
    <InlineData("btnDOWriteLine", "btnDOReadLine")>
    Public Sub RelayReadShowsWhatWasWritten(write As String, read As String)
        Dim card = Open()
        SetBits("RelayControl", &HFF)
        Press(write)
        SetBits("RelayControl", &H89)
        ' The latch must show this last write, &H89, not the earlier &HFF.
        Press(write)
        ' &H76 is the complement of &H89, so the read must rewrite every box to pass.
        SetBits("RelayStatus", &H76)
        Press(read)
        Assert.Equal(&H89UI, card.DOLatch(0))
        Assert.Equal(&H89, Bits("RelayStatus"))
    End Sub

    <Fact>
    Public Sub InitPatternGetShowsWhatWasSet()
        Dim card = Open()
        SetBits("DOSetInitPtn", &H5A)
        Press("btnDOSetInitPtn")
        ' &HA5 is the complement of &H5A, so every box must change on the read.
        SetBits("DOGetInitPtn", &HA5)
        Press("btnDOGetInitPtn")
        Assert.Equal(&H5AUI, card.DOInitPattern(0))
        Assert.Equal(&H5A, Bits("DOGetInitPtn"))
    End Sub

    <Theory>
    <InlineData("btnDIReadPort")>
    <InlineData("btnDIReadLine")>
    Public Sub DIReadShowsTheLoopedBackRelays(read As String)
        Open()
        WriteRelays(&H3C)
        ' &HC3 is the complement of &H3C, so the read must rewrite each DI box.
        SetBits("DI", &HC3)
        Press(read)
        Assert.Equal(&H3C, Bits("DI"))
    End Sub

    <Fact>
    Public Sub DIFilterEnableSendsBoxNAsBitN()
        Dim card = Open()
        ' &H42 sets boxes 1 and 6.
        SetBits("DIFtrEn", &H42)
        Press("btnDISetFilterEn")
        Assert.Equal(&H42UI, card.DIFilter)
    End Sub

    ' Plain digits up to 65535 are sent; anything else clears the box and sends nothing.
    <Theory>
    <InlineData("DI", "4800", 4800)>
    <InlineData("Ctr0", "48", 48)>
    <InlineData("Ctr1", "65535", 65535)>
    <InlineData("DI", "", -1)>
    <InlineData("DI", "abc", -1)>
    <InlineData("Ctr0", "70000", -1)>
    <InlineData("Ctr1", "-1", -1)>
    Public Sub MinimumPulseWidth(target As String, text As String, sent As Integer)
        Dim card = Open()
        Dim box = Find(panel, "tb" & target & "MinPW")
        box.Text = text
        Press("btn" & target & "MinPW")
        ' Rejected entries send nothing, so the card keeps its reset value of 0.
        Dim value As Integer = If(target = "DI", card.DIMinPulseWidth, card.CounterMinPulseWidth(If(target = "Ctr0", 0, 1)))
        Assert.Equal(If(sent < 0, 0, sent), value)
        Assert.Equal(If(sent < 0, "", text), box.Text)
    End Sub

    ' Relay n drives counter n: one rising edge before the reset, then 1->0->1->0 after it, which
    ' is one rising edge and two falling ones (polarity unchecked counts falling edges).
    <Theory>
    <InlineData(0, True, True, 7, 1)>
    <InlineData(1, False, False, 14, 2)>
    Public Sub CounterSetThenReadCountsTheRelayEdges(n As Integer, filter As Boolean, polarity As Boolean, code As Integer, edges As Integer)
        Dim card = Open()
        ' The relay goes high before the reset, giving the edge that must not be counted.
        WriteRelays(1 << n)
        Box("Ctr" & n & "EnFilter").Checked = filter
        Box("Ctr" & n & "RstREC").Checked = True
        Box("Ctr" & n & "RstFC").Checked = True
        Box("Ctr" & n & "Pol").Checked = polarity
        Press("btnCtr" & n)
        Assert.Equal(CUInt(code), card.CounterControl(n))
        ' Falling, rising, falling: one rising edge and two falling ones.
        WriteRelays(0)
        WriteRelays(1 << n)
        WriteRelays(0)
        Press("btnCtrData" & n)
        Assert.Equal(edges.ToString(), Find(panel, "tbRisnum" & n).Text)
        Assert.True(Double.Parse(Find(panel, "tbFreq" & n).Text) > 0)
    End Sub

    <Fact>
    Public Sub COSWithTimerShowsTheLatchOnTheNextTickUntilPressedAgain()
        Dim card = Open()
        SetBits("DIMsk", &H4)
        Press("btnCheckCOS")
        Assert.Equal(&H4UI, card.COSMask(0))
        Assert.False(Find(panel, "btnCOSCallback").Enabled)
        ' &H14 sets bit 2, the masked one, and bit 4; the latch shows both.
        WriteRelays(&H14)
        Dim count = Find(panel, "lbCOSLatchCount")
        WaitFor(Function() count.Text = "1")
        Assert.Equal(&H14, Bits("COSLatchData"))
        Press("btnCheckCOS")
        Assert.Equal(0UI, card.COSMask(0))
        Assert.True(Find(panel, "btnCOSCallback").Enabled)
    End Sub

    <Fact>
    Public Sub COSWithCallbackShowsEachChangeUntilPressedAgain()
        Dim card = Open()
        SetBits("DIMsk", &H2)
        Press("btnCOSCallback")
        Assert.False(Find(panel, "btnCheckCOS").Enabled)
        Dim count = Find(panel, "lbCOSLatchCount")
        ' &H3 sets bits 0 and 1; bit 1 is masked, so one change is latched.
        WriteRelays(&H3)
        WaitFor(Function() count.Text = "1")
        Assert.Equal(&H3, Bits("COSLatchData"))
        ' &H1 clears bit 1, which is the second change.
        WriteRelays(&H1)
        WaitFor(Function() count.Text = "2")
        Assert.Equal(&H1, Bits("COSLatchData"))
        ' Ends callback mode, removing the callback and clearing the mask.
        Press("btnCOSCallback")
        Assert.Null(card.COSCallback)
        Assert.Equal(0UI, card.COSMask(0))
        Assert.True(Find(panel, "btnCheckCOS").Enabled)
    End Sub

End Class

''' <summary>
''' Exercises the 1902Poll and 1902dma programs by opening their real forms through Open, which
''' answers the card dialog, and then reading the forms' private fields and controls back by
''' reflection. xUnit builds a new instance for each test. The constructor resets USBDASK before
''' each test, and Dispose clears the USBDASK_MODULES list afterwards, so one test's modules never
''' reach the next. Card state is checked through USBDASK.Card using the handle held in Module_Num.
''' Each test that keeps a form closes it in Finally, so the card is released even when an assertion
''' fails.
''' </summary>
Public Class PollTests
    Implements IDisposable

    Sub New()
        USBDASK.Reset()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("USBDASK_MODULES", Nothing)
    End Sub

    ''' <summary>
    ''' No choose action is passed, so the dialog's default type and card are accepted.
    ''' </summary>
    Shared Function Poll() As Form
        Return Open(Function() New _1902Poll.Form1())
    End Function

    ' "1" for each red lamp, "0" for gray, IN0 first.
    Shared Function Lamps(form As Form) As String
        ' Reads pixel (1, 1) of each lamp image and counts it as red only for an exact 255, 0, 0;
        ' any other shade counts as gray.
        Return String.Concat(Enumerable.Range(0, 8).Select(
            Function(n) If(CType(Ctl(Of PictureBox)(form, "pbxIN" & n).Image, Bitmap).GetPixel(1, 1) = Color.FromArgb(255, 0, 0), "1", "0")))
    End Function

    <Fact>
    Sub DialogListsThePresentTypesAndOkRegistersTheChosenCard()
        ' Entries are type:id pairs. The two type 2 entries (ids 4 and 7) are listed under 1903
        ' and the type 3 entry (id 5) under 1901. No entry belongs to 1902, so its button is
        ' disabled.
        Environment.SetEnvironmentVariable("USBDASK_MODULES", "3:5,2:4,2:7,6:0")
        Dim form = Open(Function() New _1902Poll.Form1(),
            Sub(dlg)
                Dim ids = Ctl(Of ComboBox)(dlg, "comboBox_CardID")
                Assert.False(Ctl(Of RadioButton)(dlg, "radioButton_1902").Enabled)
                Assert.True(Ctl(Of RadioButton)(dlg, "radioButton_1903").Checked)
                Assert.Equal({" 4", " 7"}, ids.Items.Cast(Of String)())
                Ctl(Of RadioButton)(dlg, "radioButton_1901").Checked = True
                Assert.Equal({" 5"}, ids.Items.Cast(Of String)())
                Ctl(Of RadioButton)(dlg, "radioButton_1903").Checked = True
                ' Switching back to 1903 rebuilds the list, so index 1 picks id 7; Open then
                ' presses OK.
                ids.SelectedIndex = 1
            End Sub)
        Try
            ' Module_Num holds the handle that the form registered.
            Dim card = USBDASK.Card(CUShort(Member(form, "Module_Num")))
            Assert.Equal({2US, 7US}, {card.ModuleType, card.CardID})
            Assert.Equal({2US, 32US}, {card.DIOConfigA, card.DIOConfigB})
            Assert.Equal(" 7", Ctl(Of TextBox)(form, "TextBox_CardID").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Sub DialogWithNoModuleOffersNoTypeAndNoOk()
        ' A lone comma leaves no module, so every type button and OK must stay disabled.
        Environment.SetEnvironmentVariable("USBDASK_MODULES", ",")
        ' Shown directly rather than through Form1, so nothing tries to press an OK that cannot be
        ' used.
        Using dlg As New _1902Poll.DialogCard()
            dlg.Show()
            Assert.False({"OK_Button", "radioButton_1902", "radioButton_1903", "radioButton_1901"}.Any(Function(name) Ctl(Of Control)(dlg, name).Enabled))
        End Using
    End Sub

    <Theory>
    <InlineData("1902Poll.exe")>
    <InlineData("1902dma.exe")>
    Sub CancelInTheDialogEndsTheProgram(exe As String)
        ' Both programs open the same card dialog, and Escape there must end the whole process,
        ' not only close the dialog.
        Assert.True(EndsOnKey(exe, "Escape"))
    End Sub

    <Fact>
    Sub StartPlotsTheSweepAndLightsTheHighInputsUntilStop()
        Dim form = Poll()
        Try
            Dim h = CUShort(Member(form, "Module_Num"))
            ' &HC sets bits 2 and 3 of both ports; port 0 lights IN2 and IN3 and port 1 lights IN6
            ' and IN7, hence "00110011".
            USBDASK.UD_DO_WritePort(h, 0, &HC)
            USBDASK.UD_DO_WritePort(h, 1, &HC)
            Ctl(Of Button)(form, "btnStart").PerformClick()
            WaitUntil(Function() Lamps(form) = "00110011", "IN2, IN3, IN6, IN7 red")
            ' More than one tick means at least one full set of points has been plotted.
            WaitUntil(Function() CInt(Member(form, "wIndex_X")) > 1, "ticks")

            ' Each channel's newest point is its signed sample, scaled from the centre line.
            Dim height = Ctl(Of PictureBox)(form, "pbxDisplay").Height
            Dim samples = CType(Member(form, "AiBuf"), UInt16())
            Dim points = CType(Member(form, "OldPointArray"), PointF())
            For c = 0 To 3
                ' Reinterprets the 16-bit sample as signed. For example, with a height of 200 and
                ' a raw value of 16384, Y is 100 - 16384 * 194 / 65536 = 51.5, and -16384 gives
                ' 148.5.
                Dim raw = BitConverter.ToInt16(BitConverter.GetBytes(samples(c)), 0)
                Assert.Equal(CSng(height / 2 - raw * CSng(height * 0.97) / 65536), points(c).Y, 3)
                ' wIndex_X has already moved past the column just drawn, so the newest point sits
                ' one column to its left.
                Assert.Equal(CInt(Member(form, "wIndex_X")) - 1, CInt(points(c).X))
            Next

            ' After the last column the sweep starts again at the left.
            Dim last = CInt(Member(form, "nMax_X")) - 1
            SetMember(form, "wIndex_X", CUShort(last))
            WaitUntil(Function() CInt(Member(form, "wIndex_X")) <> last, "a tick")
            ' Either 0 or 1 is accepted, since the wrap and a further tick may both happen before
            ' this check.
            Assert.InRange(CInt(Member(form, "wIndex_X")), 0, 1)

            USBDASK.UD_DO_WritePort(h, 0, 0)
            ' Port 1 still holds &HC, so IN6 and IN7 stay red.
            WaitUntil(Function() Lamps(form) = "00000011", "IN2, IN3 gray again")
            Ctl(Of Button)(form, "btnStop").PerformClick()
            Assert.False(CType(Member(form, "Timer1"), Timer).Enabled)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Sub DoBoxesWriteTheirLinesAndLightTheirLamps()
        Dim form = Poll()
        Try
            Dim card = USBDASK.Card(CUShort(Member(form, "Module_Num")))
            For n = 0 To 3
                Ctl(Of CheckBox)(form, "cbDO" & n).Checked = True
            Next
            ' Boxes 0 and 1 drive bits 0 and 1 of port 0, and boxes 2 and 3 drive bits 0 and 1 of
            ' port 1, so all four checked give 3 on each port.
            Assert.Equal({3UI, 3UI}, card.DOLatch.Take(2))
            Ctl(Of Button)(form, "btnStart").PerformClick()
            WaitUntil(Function() Lamps(form) = "11001100", "IN0, IN1, IN4, IN5 red")
            Ctl(Of CheckBox)(form, "cbDO0").Checked = False
            Ctl(Of CheckBox)(form, "cbDO3").Checked = False
            ' Clearing box 0 leaves bit 1 on port 0 (2), and clearing box 3 leaves bit 0 on port 1
            ' (1).
            Assert.Equal({2UI, 1UI}, card.DOLatch.Take(2))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Sub DmaStartAcquiresChannel0At100kSPerSecondAndPlotsItOnceDone()
        Dim form = Open(Function() New _1902dma.Form1())
        Try
            Dim card = USBDASK.Card(CUShort(Member(form, "Module_Num")))
            Assert.Equal(" 0", Ctl(Of TextBox)(form, "TextBox_CardID").Text)
            Dim box = Ctl(Of PictureBox)(form, "pbxDisplay")
            Dim plot As New Bitmap(box.Width, box.Height)
            ' Drawing goes into a bitmap the test owns, so the plot can be read pixel by pixel
            ' after acquisition.
            SetMember(form, "gr", Graphics.FromImage(plot))
            Ctl(Of Button)(form, "btnStart").PerformClick()
            ' These are the input, trigger and interval settings the form must send when Start is
            ' pressed.
            Assert.Equal({2US, &H60US}, card.AIConfig)
            Assert.Equal({16384UI, 0UI, 0UI}, card.AITriggerConfig)
            Assert.Equal({800UI, 800UI}, {card.ScanInterval, card.SampleInterval})
            ' The form stops Timer1 once acquisition ends, so the timer's state marks completion.
            WaitUntil(Function() Not CType(Member(form, "Timer1"), Timer).Enabled, "acquisition done")

            ' Sample i of the 10240 is drawn at column i * width / 10240, and not mirrored.
            Dim yellow = Color.FromArgb(255, 255, 0).ToArgb()
            For Each i In {0, 3000, 6000, 10000}
                ' i / 100000.0 is the time of sample i at 100,000 samples per second.
                Dim raw = CShort(USBDASK.RawSample(1, 0, i / 100000.0))
                ' For example, with a width of 512, sample 3000 lands at column 3000 * 0.05 = 150.
                Dim x = CInt(i * CSng(box.Width / 10240)), dy = CInt(raw * box.Height * 0.97 / 65536)
                ' One pixel either side of the expected row is allowed for line drawing and
                ' rounding.
                Assert.True(Enumerable.Range(-1, 3).Any(Function(d) plot.GetPixel(x, Math.Max(0, box.Height \ 2 - dy + d)).ToArgb() = yellow), "sample " & i)
                ' The same offset below the centre must not be yellow, which catches a plot drawn
                ' upside down.
                Assert.NotEqual(yellow, plot.GetPixel(x, box.Height \ 2 + dy).ToArgb())
            Next
        Finally
            form.Close()
        End Try
    End Sub

    <Theory>
    <InlineData(GetType(_1902Poll.Form1))>
    <InlineData(GetType(_1902dma.Form1))>
    Sub ClosingAfterStartReleasesTheCard(type As Type)
        Dim form = Open(Function() CType(Activator.CreateInstance(type), Form))
        Dim h = CUShort(Member(form, "Module_Num"))
        Ctl(Of Button)(form, "btnStart").PerformClick()
        form.Close()
        ' Card gives Nothing once the handle is released, whichever program was started.
        Assert.Null(USBDASK.Card(h))
    End Sub

    <Fact>
    Sub DmaFailedStatusCheckIsToldOnceAndStopsThePolling()
        Dim form = Open(Function() New _1902dma.Form1())
        Try
            Ctl(Of Button)(form, "btnStart").PerformClick()
            ' Releasing the card under the running form makes its next status check fail.
            USBDASK.UD_Release_Card(CUShort(Member(form, "Module_Num")))

            ' Only one failure message is expected, not one per tick.
            Assert.Equal(1, BoxesWithinASecondOfTheFirst(form))
            Assert.False(CType(Member(form, "Timer1"), Timer).Enabled)
        Finally
            form.Close()
        End Try
    End Sub
End Class

' Drives a USB data acquisition card through USBDASK calls on the handle CardIDDlg.m_hCard: it
' reads and configures two counters, writes and reads back the digital output initial pattern,
' reads digital input port 0, sets input filtering and pulse width, and watches input
' change-of-state (COS). Most handlers map sixteen checkboxes onto bits 0 to 15 of a word, or
' decode a word back onto them. COS runs in one of two modes: polling hEvent from tmCOS, or a
' callback registered with UD_DIO_INT_EventMessage. While one mode runs, its button disables the
' other's. Both modes share hEvent, the DIMsk mask boxes, the COSLatchData boxes and
' lbCOSLatchCount, whose text is the running event count.
Partial Public Class MainDlg
    Inherits System.Windows.Forms.Form

#Region "Global COS Variables"
    ''' <summary>
    ''' Parameterless signature, the same shape as COSCallback, the routine run when a COS event is
    ''' reported in callback mode.
    ''' </summary>
    Public Delegate Sub COSCallbackDelegate()
#End Region

#Region "Controls"
#End Region

#Region "General"

#Region "Counters"
    ''' <summary>
    ''' Reads counter 0's rising-edge total and its frequency with two separate calls, then shows
    ''' both in current-culture format. The two values come from separate reads, not from a single
    ''' snapshot.
    ''' </summary>
    Private Sub btnCtrData0_Click(sender As System.Object, e As System.EventArgs) Handles btnCtrData0.Click
        Dim RisingEdgeCount As UInteger
        Dim Freq As Double
        USBDASK.UD_CTR_ReadRisingEdgeCounter(CardIDDlg.m_hCard, 0, RisingEdgeCount)
        USBDASK.UD_CTR_ReadFrequency(CardIDDlg.m_hCard, 0, Freq)
        tbRisnum0.Text() = RisingEdgeCount.ToString()
        tbFreq0.Text() = Freq.ToString()
    End Sub

    ''' <summary>
    ''' Same as the counter 0 handler, but every call and textbox uses counter 1. The index 1 in
    ''' both reads must stay matched with the tbRisnum1 and tbFreq1 boxes.
    ''' </summary>
    Private Sub btnCtrData1_Click(sender As System.Object, e As System.EventArgs) Handles btnCtrData1.Click
        Dim RisingEdgeCount As UInteger
        Dim Freq As Double
        USBDASK.UD_CTR_ReadRisingEdgeCounter(CardIDDlg.m_hCard, 1, RisingEdgeCount)
        USBDASK.UD_CTR_ReadFrequency(CardIDDlg.m_hCard, 1, Freq)
        tbRisnum1.Text() = RisingEdgeCount.ToString()
        tbFreq1.Text() = Freq.ToString()
    End Sub

    ''' <summary>
    ''' NumberStyles.None accepts only plain digits: no sign, no surrounding whitespace, no
    ''' separators. The result must also fit 0 to 65535. For example, "250" is sent as 250, while
    ''' "70000", "-5" or " 5" fail.
    ''' </summary>
    Private Sub btnCtr0MinPW_Click(sender As System.Object, e As System.EventArgs) Handles btnCtr0MinPW.Click
        Dim MinPulseWidth As UShort
        If UShort.TryParse(tbCtr0MinPW.Text(), Globalization.NumberStyles.None, Nothing, MinPulseWidth) Then
            USBDASK.UD_CTR_SetupMinPulseWidth(CardIDDlg.m_hCard, 0, MinPulseWidth)
        Else
            ' On a failed parse nothing is sent to the card, and clearing the box shows the input
            ' was rejected.
            tbCtr0MinPW.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same parse rules as counter 0; a valid width goes to counter 1.
    ''' </summary>
    Private Sub btnCtr1MinPW_Click(sender As System.Object, e As System.EventArgs) Handles btnCtr1MinPW.Click
        Dim MinPulseWidth As UShort
        If UShort.TryParse(tbCtr1MinPW.Text(), Globalization.NumberStyles.None, Nothing, MinPulseWidth) Then
            USBDASK.UD_CTR_SetupMinPulseWidth(CardIDDlg.m_hCard, 1, MinPulseWidth)
        Else
            tbCtr1MinPW.Text = ""
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Builds the pattern word bit by bit. Convert.ToUInt32 turns a checked box into 1 and an
    ''' unchecked box into 0, and the shift places it at bit n. DataBuf starts at 0, so unchecked
    ''' bits stay clear. Example: only boxes 0 and F checked gives 1 Or (1 &lt;&lt; 15) = 32769.
    ''' </summary>
    Private Sub btnDOSetInitPtn_Click(sender As System.Object, e As System.EventArgs) Handles btnDOSetInitPtn.Click
        Dim DataBuf As UInteger

        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtnF.Checked) << 15)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtnE.Checked) << 14)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtnD.Checked) << 13)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtnC.Checked) << 12)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtnB.Checked) << 11)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtnA.Checked) << 10)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtn9.Checked) << 9)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtn8.Checked) << 8)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtn7.Checked) << 7)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtn6.Checked) << 6)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtn5.Checked) << 5)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtn4.Checked) << 4)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtn3.Checked) << 3)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtn2.Checked) << 2)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtn1.Checked) << 1)
        DataBuf = DataBuf Or (Convert.ToUInt32(DOSetInitPtn0.Checked) << 0)

        ' Writes the packed word as the initial pattern of DO port 0.
        USBDASK.UD_DO_SetInitPattern(CardIDDlg.m_hCard, 0, DataBuf)
    End Sub

    ''' <summary>
    ''' Reads back the port 0 initial pattern and decodes it the opposite way from the set handler.
    ''' Only bits 0 to 15 are examined, and any higher bits are ignored.
    ''' </summary>
    Private Sub btnDOGetInitPtn_Click(sender As System.Object, e As System.EventArgs) Handles btnDOGetInitPtn.Click
        Dim DataBuf As UInteger

        USBDASK.UD_DO_GetInitPattern(CardIDDlg.m_hCard, 0, DataBuf)

        ' Shifting bit n down to position 0 and masking with 1 leaves 0 or 1, and
        ' Convert.ToBoolean maps 1 to checked. Example: 32769 checks only F and 0.
        DOGetInitPtnF.Checked = Convert.ToBoolean((DataBuf >> 15) And 1)
        DOGetInitPtnE.Checked = Convert.ToBoolean((DataBuf >> 14) And 1)
        DOGetInitPtnD.Checked = Convert.ToBoolean((DataBuf >> 13) And 1)
        DOGetInitPtnC.Checked = Convert.ToBoolean((DataBuf >> 12) And 1)
        DOGetInitPtnB.Checked = Convert.ToBoolean((DataBuf >> 11) And 1)
        DOGetInitPtnA.Checked = Convert.ToBoolean((DataBuf >> 10) And 1)
        DOGetInitPtn9.Checked = Convert.ToBoolean((DataBuf >> 9) And 1)
        DOGetInitPtn8.Checked = Convert.ToBoolean((DataBuf >> 8) And 1)
        DOGetInitPtn7.Checked = Convert.ToBoolean((DataBuf >> 7) And 1)
        DOGetInitPtn6.Checked = Convert.ToBoolean((DataBuf >> 6) And 1)
        DOGetInitPtn5.Checked = Convert.ToBoolean((DataBuf >> 5) And 1)
        DOGetInitPtn4.Checked = Convert.ToBoolean((DataBuf >> 4) And 1)
        DOGetInitPtn3.Checked = Convert.ToBoolean((DataBuf >> 3) And 1)
        DOGetInitPtn2.Checked = Convert.ToBoolean((DataBuf >> 2) And 1)
        DOGetInitPtn1.Checked = Convert.ToBoolean((DataBuf >> 1) And 1)
        DOGetInitPtn0.Checked = Convert.ToBoolean((DataBuf >> 0) And 1)
    End Sub

    ''' <summary>
    ''' Reads all sixteen lines of DI port 0 in one call, so the boxes show the lines as one read of
    ''' the port. The bit decoding matches the DO read-back handler.
    ''' </summary>
    Private Sub btnDIReadPort_Click(sender As System.Object, e As System.EventArgs) Handles btnDIReadPort.Click
        Dim port As UInteger
        USBDASK.UD_DI_ReadPort(CardIDDlg.m_hCard, 0, port)  ' we use DI port 0

        DIF.Checked = Convert.ToBoolean((port >> 15) And 1)
        DIE.Checked = Convert.ToBoolean((port >> 14) And 1)
        DID.Checked = Convert.ToBoolean((port >> 13) And 1)
        DIC.Checked = Convert.ToBoolean((port >> 12) And 1)
        DIB.Checked = Convert.ToBoolean((port >> 11) And 1)
        DIA.Checked = Convert.ToBoolean((port >> 10) And 1)

        DI9.Checked = Convert.ToBoolean((port >> 9) And 1)
        DI8.Checked = Convert.ToBoolean((port >> 8) And 1)
        DI7.Checked = Convert.ToBoolean((port >> 7) And 1)
        DI6.Checked = Convert.ToBoolean((port >> 6) And 1)
        DI5.Checked = Convert.ToBoolean((port >> 5) And 1)
        DI4.Checked = Convert.ToBoolean((port >> 4) And 1)
        DI3.Checked = Convert.ToBoolean((port >> 3) And 1)
        DI2.Checked = Convert.ToBoolean((port >> 2) And 1)
        DI1.Checked = Convert.ToBoolean((port >> 1) And 1)
        DI0.Checked = Convert.ToBoolean((port >> 0) And 1)
    End Sub

    ''' <summary>
    ''' Gives the same display as the port read, but it reads each line with its own call. The
    ''' sixteen values therefore come from sixteen moments rather than one. data(15) declares
    ''' indices 0 to 15, one element per line.
    ''' </summary>
    Private Sub btnDIReadLine_Click(sender As System.Object, e As System.EventArgs) Handles btnDIReadLine.Click
        Dim data(15) As UShort

        ' Arguments are port 0, then the line number; each result lands at the array index equal
        ' to that line.
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 0, data(0))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 1, data(1))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 2, data(2))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 3, data(3))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 4, data(4))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 5, data(5))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 6, data(6))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 7, data(7))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 8, data(8))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 9, data(9))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 10, data(10))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 11, data(11))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 12, data(12))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 13, data(13))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 14, data(14))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 15, data(15))

        ' Convert.ToBoolean on a UShort checks the box for any nonzero line value.
        DIF.Checked = Convert.ToBoolean(data(15))
        DIE.Checked = Convert.ToBoolean(data(14))
        DID.Checked = Convert.ToBoolean(data(13))
        DIC.Checked = Convert.ToBoolean(data(12))
        DIB.Checked = Convert.ToBoolean(data(11))
        DIA.Checked = Convert.ToBoolean(data(10))

        DI9.Checked = Convert.ToBoolean(data(9))
        DI8.Checked = Convert.ToBoolean(data(8))
        DI7.Checked = Convert.ToBoolean(data(7))
        DI6.Checked = Convert.ToBoolean(data(6))
        DI5.Checked = Convert.ToBoolean(data(5))
        DI4.Checked = Convert.ToBoolean(data(4))
        DI3.Checked = Convert.ToBoolean(data(3))
        DI2.Checked = Convert.ToBoolean(data(2))
        DI1.Checked = Convert.ToBoolean(data(1))
        DI0.Checked = Convert.ToBoolean(data(0))
    End Sub

    ''' <summary>
    ''' Packs the sixteen DIFtrEn boxes into a control word the same way the DO pattern is packed.
    ''' Box n sets bit n, so for example only boxes 2 and 3 give 12. The word is then passed to
    ''' UD_DI_Control for port 0.
    ''' </summary>
    Private Sub btnDISetFilterEn_Click(sender As System.Object, e As System.EventArgs) Handles btnDISetFilterEn.Click
        Dim FilterControlWord As UInteger

        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEnF.Checked) << 15)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEnE.Checked) << 14)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEnD.Checked) << 13)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEnC.Checked) << 12)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEnB.Checked) << 11)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEnA.Checked) << 10)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEn9.Checked) << 9)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEn8.Checked) << 8)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEn7.Checked) << 7)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEn6.Checked) << 6)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEn5.Checked) << 5)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEn4.Checked) << 4)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEn3.Checked) << 3)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEn2.Checked) << 2)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEn1.Checked) << 1)
        FilterControlWord = FilterControlWord Or (Convert.ToUInt32(DIFtrEn0.Checked) << 0)

        USBDASK.UD_DI_Control(CardIDDlg.m_hCard, 0, FilterControlWord)
    End Sub

    ''' <summary>
    ''' Same digits-only, 0 to 65535 rule as the counter widths. This call takes no port or line
    ''' argument, so the value goes to the DI side as a whole.
    ''' </summary>
    Private Sub btnDIMinPW_Click(sender As System.Object, e As System.EventArgs) Handles btnDIMinPW.Click
        Dim MinPulseWidth As UShort
        If UShort.TryParse(tbDIMinPW.Text(), Globalization.NumberStyles.None, Nothing, MinPulseWidth) Then
            USBDASK.UD_DI_SetupMinPulseWidth(CardIDDlg.m_hCard, MinPulseWidth)
        Else
            tbDIMinPW.Text = ""
        End If
    End Sub

#Region "Interrupt"

    ''' <summary>
    ''' Toggles timer-based COS checking, using tmCOS.Enabled as the on/off state. Turning it on
    ''' builds the mask from the DIMsk boxes, arms the COS interrupt on port 0 to signal hEvent,
    ''' starts the timer and locks out callback mode. Turning it off reverses these steps.
    ''' </summary>
    Private Sub btnCheckCOS_Click(sender As System.Object, e As System.EventArgs) Handles btnCheckCOS.Click
        Dim Mask As UInteger ' Enable COS interrupt
        If Not tmCOS.Enabled Then
            Mask = Mask Or (Convert.ToUInt32(DIMskF.Checked) << 15)
            Mask = Mask Or (Convert.ToUInt32(DIMskE.Checked) << 14)
            Mask = Mask Or (Convert.ToUInt32(DIMskD.Checked) << 13)
            Mask = Mask Or (Convert.ToUInt32(DIMskC.Checked) << 12)
            Mask = Mask Or (Convert.ToUInt32(DIMskB.Checked) << 11)
            Mask = Mask Or (Convert.ToUInt32(DIMskA.Checked) << 10)
            Mask = Mask Or (Convert.ToUInt32(DIMsk9.Checked) << 9)
            Mask = Mask Or (Convert.ToUInt32(DIMsk8.Checked) << 8)
            Mask = Mask Or (Convert.ToUInt32(DIMsk7.Checked) << 7)
            Mask = Mask Or (Convert.ToUInt32(DIMsk6.Checked) << 6)
            Mask = Mask Or (Convert.ToUInt32(DIMsk5.Checked) << 5)
            Mask = Mask Or (Convert.ToUInt32(DIMsk4.Checked) << 4)
            Mask = Mask Or (Convert.ToUInt32(DIMsk3.Checked) << 3)
            Mask = Mask Or (Convert.ToUInt32(DIMsk2.Checked) << 2)
            Mask = Mask Or (Convert.ToUInt32(DIMsk1.Checked) << 1)
            Mask = Mask Or (Convert.ToUInt32(DIMsk0.Checked) << 0)
            ' Bit n of Mask selects line n for COS detection. The interrupt is armed before the
            ' timer starts, so the first tick already has the event to test.
            USBDASK.UD_DI_SetCOSInterrupt32(CardIDDlg.m_hCard, 0, Mask, hEvent, False)
            tmCOS.Enabled = True
            ' Reinitialize for UI
            lbCOSLatchCount.Text = "0"
            btnCheckCOS.Text = "Checking..."
            btnCheckCOS.FlatStyle = FlatStyle.Flat
            ' Keeps callback mode from arming the same interrupt and hEvent while polling is
            ' active.
            btnCOSCallback.Enabled = False
        Else ' Disable COS interrupt
            ' The timer is stopped before the interrupt is cleared, so no later tick tests hEvent
            ' after the card has stopped using it.
            tmCOS.Enabled = False
            btnCheckCOS.Text = "Check COS w/ Timer"
            btnCheckCOS.FlatStyle = FlatStyle.Standard
            btnCOSCallback.Enabled = True
            Dim HandleZero As IntPtr = IntPtr.Zero
            ' A zero mask with a zero handle is what this handler passes to stop COS reporting on
            ' port 0.
            USBDASK.UD_DI_SetCOSInterrupt32(CardIDDlg.m_hCard, 0, 0, HandleZero, False)
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so it can set the controls directly. A timeout of 0 makes
    ''' WaitForSingleObject return at once. Only WAIT_OBJECT_0, meaning the event is signaled, leads
    ''' to reading the latch; any other result leaves the display as it is.
    ''' </summary>
    Private Sub tmCOS_Tick(sender As System.Object, e As System.EventArgs) Handles tmCOS.Tick
        Dim COSData As UInteger
        If WaitForSingleObject(hEvent, 0) = WAIT_OBJECT_0 Then ' If COS interrupt occurs
            ' Fetches the latched input state for port 0 and decodes bits 15 down to 0 onto the
            ' COSLatchData boxes.
            USBDASK.UD_DI_GetCOSLatchData32(CardIDDlg.m_hCard, 0, COSData)
            COSLatchDataF.Checked = Convert.ToBoolean((COSData >> 15) And 1)
            COSLatchDataE.Checked = Convert.ToBoolean((COSData >> 14) And 1)
            COSLatchDataD.Checked = Convert.ToBoolean((COSData >> 13) And 1)
            COSLatchDataC.Checked = Convert.ToBoolean((COSData >> 12) And 1)
            COSLatchDataB.Checked = Convert.ToBoolean((COSData >> 11) And 1)
            COSLatchDataA.Checked = Convert.ToBoolean((COSData >> 10) And 1)
            COSLatchData9.Checked = Convert.ToBoolean((COSData >> 9) And 1)
            COSLatchData8.Checked = Convert.ToBoolean((COSData >> 8) And 1)
            COSLatchData7.Checked = Convert.ToBoolean((COSData >> 7) And 1)
            COSLatchData6.Checked = Convert.ToBoolean((COSData >> 6) And 1)
            COSLatchData5.Checked = Convert.ToBoolean((COSData >> 5) And 1)
            COSLatchData4.Checked = Convert.ToBoolean((COSData >> 4) And 1)
            COSLatchData3.Checked = Convert.ToBoolean((COSData >> 3) And 1)
            COSLatchData2.Checked = Convert.ToBoolean((COSData >> 2) And 1)
            COSLatchData1.Checked = Convert.ToBoolean((COSData >> 1) And 1)
            COSLatchData0.Checked = Convert.ToBoolean((COSData >> 0) And 1)
            ' The label is both the display and the stored count. Example: "7" parses to 7,
            ' becomes 8 and is written back as "8".
            lbCOSLatchCount.Text = (UInt32.Parse(lbCOSLatchCount.Text, Globalization.NumberStyles.None) + 1).ToString() ' Increment the COS count by one
        End If
    End Sub

#End Region ' Interrupt

#Region "Callback"

    ''' <summary>
    ''' Toggles callback-based COS checking, using DoCOSCallback as its state. Enabling arms the COS
    ''' interrupt with the current mask and hEvent, then registers COSCallbackAddr through
    ''' UD_DIO_INT_EventMessage with mode 1. Disabling does these steps in the reverse order.
    ''' </summary>
    Private Sub btnCOSCallback_Click(sender As System.Object, e As System.EventArgs) Handles btnCOSCallback.Click
        If Not DoCOSCallback Then
            Dim Mask As UInteger ' Enable COS interrupt
            Mask = Mask Or (Convert.ToUInt32(DIMskF.Checked) << 15)
            Mask = Mask Or (Convert.ToUInt32(DIMskE.Checked) << 14)
            Mask = Mask Or (Convert.ToUInt32(DIMskD.Checked) << 13)
            Mask = Mask Or (Convert.ToUInt32(DIMskC.Checked) << 12)
            Mask = Mask Or (Convert.ToUInt32(DIMskB.Checked) << 11)
            Mask = Mask Or (Convert.ToUInt32(DIMskA.Checked) << 10)
            Mask = Mask Or (Convert.ToUInt32(DIMsk9.Checked) << 9)
            Mask = Mask Or (Convert.ToUInt32(DIMsk8.Checked) << 8)
            Mask = Mask Or (Convert.ToUInt32(DIMsk7.Checked) << 7)
            Mask = Mask Or (Convert.ToUInt32(DIMsk6.Checked) << 6)
            Mask = Mask Or (Convert.ToUInt32(DIMsk5.Checked) << 5)
            Mask = Mask Or (Convert.ToUInt32(DIMsk4.Checked) << 4)
            Mask = Mask Or (Convert.ToUInt32(DIMsk3.Checked) << 3)
            Mask = Mask Or (Convert.ToUInt32(DIMsk2.Checked) << 2)
            Mask = Mask Or (Convert.ToUInt32(DIMsk1.Checked) << 1)
            Mask = Mask Or (Convert.ToUInt32(DIMsk0.Checked) << 0)

            USBDASK.UD_DI_SetCOSInterrupt32(CardIDDlg.m_hCard, 0, Mask, hEvent, False)
            ' Registered after the interrupt is armed, with the same hEvent and port setup the
            ' timer mode uses.
            USBDASK.UD_DIO_INT_EventMessage(CardIDDlg.m_hCard, 1, hEvent, IntPtr.Zero, 0, COSCallbackAddr)
            ' Reinitialize for UI
            lbCOSLatchCount.Text = "0"
            btnCOSCallback.Text = "Checking..."
            btnCOSCallback.FlatStyle = FlatStyle.Flat
            ' Disables timer mode so the two modes never poll and handle the same event at once.
            btnCheckCOS.Enabled = False
            ' Set last; DisplayCOSData reads this flag to decide whether to register again.
            DoCOSCallback = True
        Else ' Disable COS interrupt
            Dim HandleZero As IntPtr = IntPtr.Zero
            ' Mode 0 with zero handles removes the registration first, and only then is the COS
            ' interrupt cleared.
            USBDASK.UD_DIO_INT_EventMessage(CardIDDlg.m_hCard, 0, HandleZero, HandleZero, 0, COSCallbackAddr)
            USBDASK.UD_DI_SetCOSInterrupt32(CardIDDlg.m_hCard, 0, 0, HandleZero, False)
            btnCOSCallback.Text = "Check COS w/ Callback"
            btnCOSCallback.FlatStyle = FlatStyle.Standard
            btnCheckCOS.Enabled = True
            ' Since DisplayCOSData runs on the UI thread through Invoke, just like this click
            ' handler, a display that runs after this line sees False and does not register again.
            DoCOSCallback = False
        End If
    End Sub

    ''' <summary>
    ''' Called off the UI thread. Invoke runs DisplayCOSData on the form's thread and blocks this
    ''' caller until it returns, because the controls may only be touched from the UI thread.
    ''' </summary>
    Private Sub COSCallback()
        Invoke(New MethodInvoker(Sub() DisplayCOSData())) ' Invoke cross thread call
    End Sub

    ''' <summary>
    ''' Handles one COS notification in callback mode. It reads the latch, updates the boxes and
    ''' count the same way tmCOS_Tick does, then registers the callback again while the mode is
    ''' still on.
    ''' </summary>
    Private Sub DisplayCOSData()
        Dim COSData As UInteger
        USBDASK.UD_DI_GetCOSLatchData32(CardIDDlg.m_hCard, 0, COSData)
        COSLatchDataF.Checked = Convert.ToBoolean((COSData >> 15) And 1)
        COSLatchDataE.Checked = Convert.ToBoolean((COSData >> 14) And 1)
        COSLatchDataD.Checked = Convert.ToBoolean((COSData >> 13) And 1)
        COSLatchDataC.Checked = Convert.ToBoolean((COSData >> 12) And 1)
        COSLatchDataB.Checked = Convert.ToBoolean((COSData >> 11) And 1)
        COSLatchDataA.Checked = Convert.ToBoolean((COSData >> 10) And 1)
        COSLatchData9.Checked = Convert.ToBoolean((COSData >> 9) And 1)
        COSLatchData8.Checked = Convert.ToBoolean((COSData >> 8) And 1)
        COSLatchData7.Checked = Convert.ToBoolean((COSData >> 7) And 1)
        COSLatchData6.Checked = Convert.ToBoolean((COSData >> 6) And 1)
        COSLatchData5.Checked = Convert.ToBoolean((COSData >> 5) And 1)
        COSLatchData4.Checked = Convert.ToBoolean((COSData >> 4) And 1)
        COSLatchData3.Checked = Convert.ToBoolean((COSData >> 3) And 1)
        COSLatchData2.Checked = Convert.ToBoolean((COSData >> 2) And 1)
        COSLatchData1.Checked = Convert.ToBoolean((COSData >> 1) And 1)
        COSLatchData0.Checked = Convert.ToBoolean((COSData >> 0) And 1)
        lbCOSLatchCount.Text = (UInt32.Parse(lbCOSLatchCount.Text, Globalization.NumberStyles.None) + 1).ToString() ' Increment the COS count by one
        ' After the disable click, the flag is False, so the callback is not registered again and
        ' the mode stays off.
        If DoCOSCallback Then
            USBDASK.UD_DIO_INT_EventMessage(CardIDDlg.m_hCard, 1, hEvent, IntPtr.Zero, 0, COSCallbackAddr)
        End If
    End Sub

#End Region ' Callback

#End Region ' General

End Class

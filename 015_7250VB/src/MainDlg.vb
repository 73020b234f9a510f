' Drives a USB data-acquisition card through USBDASK from a Windows Forms dialog, always
' addressing the card handle held in CardIDDlg.m_hCard. Most handlers either pack eight checkboxes
' into a bit mask (checkbox n becomes bit n) and send it, or read a port and unpack its bits back
' onto checkboxes. Relays, digital-output start patterns, input filters and the two counters are
' handled by one-shot calls. Change-of-state (COS) detection on the inputs runs in one of two
' exclusive modes: a timer that polls hEvent, or a driver callback that hands off to the UI
' thread. Starting either mode disables the other mode's button, and stopping sends a zero mask.
Partial Public Class MainDlg

#Region "Declarations and Constructor"

    ''' <summary>
    ''' Event handle used by both COS modes. It is handed to UD_DI_SetCOSInterrupt32 and
    ''' UD_DIO_INT_EventMessage when a mode starts, and the timer polls it with WaitForSingleObject.
    ''' </summary>
    Dim hEvent As IntPtr

    ''' <summary>
    ''' Return value of WaitForSingleObject that means the handle is signaled; any other value, such
    ''' as a timeout, is treated as "no change yet".
    ''' </summary>
    Private Const WAIT_OBJECT_0 As Integer = 0

    ''' <summary>
    ''' Win32 wait call. tmCOS_Tick passes a zero timeout, so it only tests the handle and returns
    ''' at once instead of blocking the UI thread.
    ''' </summary>
    Private Declare Function WaitForSingleObject Lib "kernel32" (ByVal handle As IntPtr, ByVal milliseconds As UInteger) As UInteger

    Public Delegate Sub COSCallbackDelegate()
    ''' <summary>
    ''' Holds the callback delegate given to the driver as a function pointer. Keeping it in a field
    ''' keeps it reachable, so the garbage collector cannot reclaim it while the driver may still
    ''' call it.
    ''' </summary>
    Shared COSCallbackAddr As COSCallbackDelegate
    ''' <summary>
    ''' Tracks whether callback mode is on. btnCOSCallback_Click uses it to choose start or stop,
    ''' and DisplayCOSData uses it to decide whether to register the callback again.
    ''' </summary>
    Shared DoCOSCallback As Boolean

    Public Sub New()
        InitializeComponent()
        ' Creates the delegate once here, so registration, re-registration and unregistration all
        ' pass the same delegate object.
        COSCallbackAddr = AddressOf COSCallback
        DoCOSCallback = False
    End Sub

#End Region

#Region "Relay Functions"

    ''' <summary>
    ''' Writes all eight relays in one port write.
    ''' </summary>
    Private Sub btnDOWritePort_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDOWritePort.Click
        Dim relayStatus As UInteger = 0
        ' Convert.ToUInt32 turns True into 1, so each shift adds exactly one bit; VB's CInt(True)
        ' would give -1 and set every bit. For example, with relays 0 and 3 checked the value is 1
        ' Or 8 = 9.
        relayStatus = relayStatus Or Convert.ToUInt32(RelayControl7.Checked) << 7
        relayStatus = relayStatus Or Convert.ToUInt32(RelayControl6.Checked) << 6
        relayStatus = relayStatus Or Convert.ToUInt32(RelayControl5.Checked) << 5
        relayStatus = relayStatus Or Convert.ToUInt32(RelayControl4.Checked) << 4
        relayStatus = relayStatus Or Convert.ToUInt32(RelayControl3.Checked) << 3
        relayStatus = relayStatus Or Convert.ToUInt32(RelayControl2.Checked) << 2
        relayStatus = relayStatus Or Convert.ToUInt32(RelayControl1.Checked) << 1
        relayStatus = relayStatus Or Convert.ToUInt32(RelayControl0.Checked) << 0
        USBDASK.UD_DO_WritePort(CardIDDlg.m_hCard, 0, relayStatus)
    End Sub

    ''' <summary>
    ''' Writes the same eight relays one line at a time. The result matches btnDOWritePort_Click,
    ''' but it takes eight driver calls instead of one.
    ''' </summary>
    Private Sub btnDOWriteLine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDOWriteLine.Click
        ' Convert.ToUInt16 maps the checkbox to 1 or 0, the value for a single line.
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 0, Convert.ToUInt16(RelayControl0.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 1, Convert.ToUInt16(RelayControl1.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 2, Convert.ToUInt16(RelayControl2.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 3, Convert.ToUInt16(RelayControl3.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 4, Convert.ToUInt16(RelayControl4.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 5, Convert.ToUInt16(RelayControl5.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 6, Convert.ToUInt16(RelayControl6.Checked))
        USBDASK.UD_DO_WriteLine(CardIDDlg.m_hCard, 0, 7, Convert.ToUInt16(RelayControl7.Checked))
    End Sub

    ''' <summary>
    ''' Reads back the relay output port and shows each bit on the status checkboxes.
    ''' </summary>
    Private Sub btnDOReadPort_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDOReadPort.Click
        Dim relayStatus As UInteger = 0
        ' relayStatus is filled by the call. Each status box then takes one bit; for example, a
        ' read of 5 checks RelayStatus0 and RelayStatus2 only.
        USBDASK.UD_DO_ReadPort(CardIDDlg.m_hCard, 0, relayStatus)
        RelayStatus7.Checked = Convert.ToBoolean((relayStatus >> 7) And &H1)
        RelayStatus6.Checked = Convert.ToBoolean((relayStatus >> 6) And &H1)
        RelayStatus5.Checked = Convert.ToBoolean((relayStatus >> 5) And &H1)
        RelayStatus4.Checked = Convert.ToBoolean((relayStatus >> 4) And &H1)
        RelayStatus3.Checked = Convert.ToBoolean((relayStatus >> 3) And &H1)
        RelayStatus2.Checked = Convert.ToBoolean((relayStatus >> 2) And &H1)
        RelayStatus1.Checked = Convert.ToBoolean((relayStatus >> 1) And &H1)
        RelayStatus0.Checked = Convert.ToBoolean((relayStatus >> 0) And &H1)
    End Sub

    ''' <summary>
    ''' Reads the eight relay lines one by one into an array, then shows them on the same status
    ''' checkboxes as the port read.
    ''' </summary>
    Private Sub btnDOReadLine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDOReadLine.Click
        ' New UShort(7) makes eight elements, indexes 0 to 7. Each element is passed to the driver
        ' as its own output argument.
        Dim lineData = New UShort(7) {}
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 0, lineData(0))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 1, lineData(1))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 2, lineData(2))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 3, lineData(3))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 4, lineData(4))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 5, lineData(5))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 6, lineData(6))
        USBDASK.UD_DO_ReadLine(CardIDDlg.m_hCard, 0, 7, lineData(7))
        ' Any nonzero line value counts as on, not only 1.
        RelayStatus7.Checked = lineData(7) <> 0
        RelayStatus6.Checked = lineData(6) <> 0
        RelayStatus5.Checked = lineData(5) <> 0
        RelayStatus4.Checked = lineData(4) <> 0
        RelayStatus3.Checked = lineData(3) <> 0
        RelayStatus2.Checked = lineData(2) <> 0
        RelayStatus1.Checked = lineData(1) <> 0
        RelayStatus0.Checked = lineData(0) <> 0
    End Sub

#End Region

#Region "Counter Functions"

    ''' <summary>
    ''' Builds the control word for counter 0 from four checkboxes and sends it.
    ''' </summary>
    Private Sub btnCtr0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCtr0.Click
        Dim Ctr0CtrlCode As UInteger = 0
        ' Bit layout: filter = 1, RstREC = 2, RstFC = 4, and bit 3 (8) is set when Ctr0Pol is
        ' unchecked. For example, filter and RstREC checked with Pol unchecked gives 1 Or 2 Or 8 =
        ' 11.
        If Ctr0EnFilter.Checked Then
            Ctr0CtrlCode = Ctr0CtrlCode Or 1UI
        End If
        If Ctr0RstREC.Checked Then
            Ctr0CtrlCode = Ctr0CtrlCode Or 2UI
        End If
        If Ctr0RstFC.Checked Then
            Ctr0CtrlCode = Ctr0CtrlCode Or 4UI
        End If
        ' A checked Pol leaves bit 3 clear; the Or with zero changes nothing.
        If Ctr0Pol.Checked Then
            Ctr0CtrlCode = Ctr0CtrlCode Or 0UI
        Else
            Ctr0CtrlCode = Ctr0CtrlCode Or 8UI
        End If
        USBDASK.UD_CTR_Control(CardIDDlg.m_hCard, 0, Ctr0CtrlCode)
    End Sub

    ''' <summary>
    ''' Same bit layout as btnCtr0_Click, sent to counter 1.
    ''' </summary>
    Private Sub btnCtr1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCtr1.Click
        Dim Ctr1CtrlCode As UInteger = 0
        If Ctr1EnFilter.Checked Then
            Ctr1CtrlCode = Ctr1CtrlCode Or 1UI
        End If
        If Ctr1RstREC.Checked Then
            Ctr1CtrlCode = Ctr1CtrlCode Or 2UI
        End If
        If Ctr1RstFC.Checked Then
            Ctr1CtrlCode = Ctr1CtrlCode Or 4UI
        End If
        If Ctr1Pol.Checked Then
            Ctr1CtrlCode = Ctr1CtrlCode Or 0UI
        Else
            Ctr1CtrlCode = Ctr1CtrlCode Or 8UI
        End If
        USBDASK.UD_CTR_Control(CardIDDlg.m_hCard, 1, Ctr1CtrlCode)
    End Sub

    ''' <summary>
    ''' Reads the rising-edge count and then the frequency of counter 0, and shows both as text.
    ''' </summary>
    Private Sub btnCtrData0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCtrData0.Click
        Dim Ctr0Freq As Double
        Dim Ctr0RisNum As UInteger
        USBDASK.UD_CTR_ReadRisingEdgeCounter(CardIDDlg.m_hCard, 0, Ctr0RisNum)
        USBDASK.UD_CTR_ReadFrequency(CardIDDlg.m_hCard, 0, Ctr0Freq)
        tbRisnum0.Text = Ctr0RisNum.ToString()
        ' The Double is shown with the current culture's ToString format, so the decimal separator
        ' follows the system settings.
        tbFreq0.Text = Ctr0Freq.ToString()
    End Sub

    ''' <summary>
    ''' Same reads as btnCtrData0_Click, for counter 1.
    ''' </summary>
    Private Sub btnCtrData1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCtrData1.Click
        Dim Ctr1Freq As Double
        Dim Ctr1RisNum As UInteger
        USBDASK.UD_CTR_ReadRisingEdgeCounter(CardIDDlg.m_hCard, 1, Ctr1RisNum)
        USBDASK.UD_CTR_ReadFrequency(CardIDDlg.m_hCard, 1, Ctr1Freq)
        tbRisnum1.Text = Ctr1RisNum.ToString()
        tbFreq1.Text = Ctr1Freq.ToString()
    End Sub

    ''' <summary>
    ''' Sends the minimum pulse width for counter 0 only if the text box holds a valid UShort.
    ''' </summary>
    Private Sub btnCtr0MinPW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCtr0MinPW.Click
        Dim pulseWidth As UShort
        ' NumberStyles.None accepts digits only: no sign, spaces or separators. "100" is sent as
        ' 100. "-1", " 100" or "70000" (above 65535) fail, so nothing is sent.
        If UShort.TryParse(tbCtr0MinPW.Text, System.Globalization.NumberStyles.None, Nothing, pulseWidth) Then
            USBDASK.UD_CTR_SetupMinPulseWidth(CardIDDlg.m_hCard, 0, pulseWidth)
            Return
        End If
        ' On bad input the box is cleared and the card is left unchanged.
        tbCtr0MinPW.Text = ""
    End Sub

    ''' <summary>
    ''' Same parse-then-send rule as btnCtr0MinPW_Click, for counter 1.
    ''' </summary>
    Private Sub btnCtr1MinPW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCtr1MinPW.Click
        Dim pulseWidth As UShort
        If UShort.TryParse(tbCtr1MinPW.Text, System.Globalization.NumberStyles.None, Nothing, pulseWidth) Then
            USBDASK.UD_CTR_SetupMinPulseWidth(CardIDDlg.m_hCard, 1, pulseWidth)
            Return
        End If
        tbCtr1MinPW.Text = ""
    End Sub

#End Region

#Region "DO Control"

    ''' <summary>
    ''' Packs the eight start-pattern checkboxes into one value, with the same bit layout as the
    ''' relay port write, and sends it with UD_DO_SetInitPattern.
    ''' </summary>
    Private Sub btnDOSetInitPtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDOSetInitPtn.Click
        ' The local starts at zero, so only the bits Or-ed in below can be set.
        Dim initStatus As UInteger
        initStatus = initStatus Or Convert.ToUInt32(DOSetInitPtn7.Checked) << 7
        initStatus = initStatus Or Convert.ToUInt32(DOSetInitPtn6.Checked) << 6
        initStatus = initStatus Or Convert.ToUInt32(DOSetInitPtn5.Checked) << 5
        initStatus = initStatus Or Convert.ToUInt32(DOSetInitPtn4.Checked) << 4
        initStatus = initStatus Or Convert.ToUInt32(DOSetInitPtn3.Checked) << 3
        initStatus = initStatus Or Convert.ToUInt32(DOSetInitPtn2.Checked) << 2
        initStatus = initStatus Or Convert.ToUInt32(DOSetInitPtn1.Checked) << 1
        initStatus = initStatus Or Convert.ToUInt32(DOSetInitPtn0.Checked) << 0
        USBDASK.UD_DO_SetInitPattern(CardIDDlg.m_hCard, 0, initStatus)
    End Sub

    ''' <summary>
    ''' Reads the stored output start pattern and unpacks bit n onto DOGetInitPtn n.
    ''' </summary>
    Private Sub btnDOGetInitPtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDOGetInitPtn.Click
        Dim initStatus As UInteger
        USBDASK.UD_DO_GetInitPattern(CardIDDlg.m_hCard, 0, initStatus)
        DOGetInitPtn7.Checked = Convert.ToBoolean((initStatus >> 7) And &H1)
        DOGetInitPtn6.Checked = Convert.ToBoolean((initStatus >> 6) And &H1)
        DOGetInitPtn5.Checked = Convert.ToBoolean((initStatus >> 5) And &H1)
        DOGetInitPtn4.Checked = Convert.ToBoolean((initStatus >> 4) And &H1)
        DOGetInitPtn3.Checked = Convert.ToBoolean((initStatus >> 3) And &H1)
        DOGetInitPtn2.Checked = Convert.ToBoolean((initStatus >> 2) And &H1)
        DOGetInitPtn1.Checked = Convert.ToBoolean((initStatus >> 1) And &H1)
        DOGetInitPtn0.Checked = Convert.ToBoolean((initStatus >> 0) And &H1)
    End Sub

#End Region

#Region "DI Control"

    ''' <summary>
    ''' Reads the digital-input port once and shows bit n on checkbox DI n.
    ''' </summary>
    Private Sub btnDIReadPort_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDIReadPort.Click
        Dim portData As UInteger
        USBDASK.UD_DI_ReadPort(CardIDDlg.m_hCard, 0, portData)
        DI7.Checked = Convert.ToBoolean((portData >> 7) And &H1)
        DI6.Checked = Convert.ToBoolean((portData >> 6) And &H1)
        DI5.Checked = Convert.ToBoolean((portData >> 5) And &H1)
        DI4.Checked = Convert.ToBoolean((portData >> 4) And &H1)
        DI3.Checked = Convert.ToBoolean((portData >> 3) And &H1)
        DI2.Checked = Convert.ToBoolean((portData >> 2) And &H1)
        DI1.Checked = Convert.ToBoolean((portData >> 1) And &H1)
        DI0.Checked = Convert.ToBoolean((portData >> 0) And &H1)
    End Sub

    ''' <summary>
    ''' Reads the inputs one line at a time; any nonzero line shows as checked, matching the port
    ''' read.
    ''' </summary>
    Private Sub btnDIReadLine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDIReadLine.Click
        Dim lineData = New UShort(7) {}
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 0, lineData(0))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 1, lineData(1))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 2, lineData(2))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 3, lineData(3))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 4, lineData(4))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 5, lineData(5))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 6, lineData(6))
        USBDASK.UD_DI_ReadLine(CardIDDlg.m_hCard, 0, 7, lineData(7))
        DI7.Checked = lineData(7) <> 0
        DI6.Checked = lineData(6) <> 0
        DI5.Checked = lineData(5) <> 0
        DI4.Checked = lineData(4) <> 0
        DI3.Checked = lineData(3) <> 0
        DI2.Checked = lineData(2) <> 0
        DI1.Checked = lineData(1) <> 0
        DI0.Checked = lineData(0) <> 0
    End Sub

    ''' <summary>
    ''' Builds an 8-bit mask in which bit n enables filtering on input n, then sends it with
    ''' UD_DI_Control.
    ''' </summary>
    Private Sub btnDISetFilterEn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDISetFilterEn.Click
        Dim diEnFilterCtrlCode As UInteger
        diEnFilterCtrlCode = diEnFilterCtrlCode Or Convert.ToUInt32(DIFtrEn7.Checked) << 7
        diEnFilterCtrlCode = diEnFilterCtrlCode Or Convert.ToUInt32(DIFtrEn6.Checked) << 6
        diEnFilterCtrlCode = diEnFilterCtrlCode Or Convert.ToUInt32(DIFtrEn5.Checked) << 5
        diEnFilterCtrlCode = diEnFilterCtrlCode Or Convert.ToUInt32(DIFtrEn4.Checked) << 4
        diEnFilterCtrlCode = diEnFilterCtrlCode Or Convert.ToUInt32(DIFtrEn3.Checked) << 3
        diEnFilterCtrlCode = diEnFilterCtrlCode Or Convert.ToUInt32(DIFtrEn2.Checked) << 2
        diEnFilterCtrlCode = diEnFilterCtrlCode Or Convert.ToUInt32(DIFtrEn1.Checked) << 1
        diEnFilterCtrlCode = diEnFilterCtrlCode Or Convert.ToUInt32(DIFtrEn0.Checked) << 0
        USBDASK.UD_DI_Control(CardIDDlg.m_hCard, 0, diEnFilterCtrlCode)
    End Sub

    ''' <summary>
    ''' Sends one minimum pulse width value through a call that takes no input or line number. The
    ''' parse rules are the same as for the counter boxes, and bad text is cleared without a driver
    ''' call.
    ''' </summary>
    Private Sub btnDIMinPW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDIMinPW.Click
        Dim pulseWidth As UShort
        If UShort.TryParse(tbDIMinPW.Text, System.Globalization.NumberStyles.None, Nothing, pulseWidth) Then
            USBDASK.UD_DI_SetupMinPulseWidth(CardIDDlg.m_hCard, pulseWidth)
            Return
        End If
        tbDIMinPW.Text = ""
    End Sub

#Region "DI - Change Of State"

    ''' <summary>
    ''' Toggles timer-based COS checking, using tmCOS.Enabled as the on/off state.
    ''' </summary>
    Private Sub btnCheckCOS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCheckCOS.Click
        Dim DIMsk As UInteger
        If Not tmCOS.Enabled Then
            ' Bit n of the mask selects input n for change-of-state detection.
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk7.Checked) << 7
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk6.Checked) << 6
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk5.Checked) << 5
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk4.Checked) << 4
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk3.Checked) << 3
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk2.Checked) << 2
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk1.Checked) << 1
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk0.Checked) << 0
            ' The interrupt is set up before the timer is enabled, so the first Tick already has
            ' an armed handle to poll.
            USBDASK.UD_DI_SetCOSInterrupt32(CardIDDlg.m_hCard, 0, DIMsk, hEvent, False)
            tmCOS.Enabled = True
            ' The counter label is reset to "0" because tmCOS_Tick parses it as an unsigned number
            ' on every detected change.
            lbCOSLatchCount.Text = "0"
            btnCheckCOS.Text = "Checking..."
            btnCheckCOS.FlatStyle = FlatStyle.Flat
            ' Disabling the callback button keeps both modes from running at once.
            btnCOSCallback.Enabled = False
            Return
        End If
        ' Stop branch: the timer is stopped and the buttons restored first, then a zero mask with
        ' a null handle is sent to turn the COS interrupt off.
        tmCOS.Enabled = False
        btnCheckCOS.Text = "Check COS w/ Timer"
        btnCheckCOS.FlatStyle = FlatStyle.Standard
        btnCOSCallback.Enabled = True
        Dim nullHandle As IntPtr = IntPtr.Zero
        USBDASK.UD_DI_SetCOSInterrupt32(CardIDDlg.m_hCard, 0, 0UI, nullHandle, False)
    End Sub

    ''' <summary>
    ''' Polls hEvent without waiting; on a signal it reads the latched inputs, shows them and adds
    ''' one to the count label.
    ''' </summary>
    Private Sub tmCOS_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmCOS.Tick
        Dim LatchNum As UInteger
        ' If the handle is not signaled, this tick does nothing and the next tick tries again.
        If WaitForSingleObject(hEvent, 0) = WAIT_OBJECT_0 Then
            USBDASK.UD_DI_GetCOSLatchData32(CardIDDlg.m_hCard, 0, LatchNum)
            COSLatchData7.Checked = Convert.ToBoolean((LatchNum >> 7) And &H1)
            COSLatchData6.Checked = Convert.ToBoolean((LatchNum >> 6) And &H1)
            COSLatchData5.Checked = Convert.ToBoolean((LatchNum >> 5) And &H1)
            COSLatchData4.Checked = Convert.ToBoolean((LatchNum >> 4) And &H1)
            COSLatchData3.Checked = Convert.ToBoolean((LatchNum >> 3) And &H1)
            COSLatchData2.Checked = Convert.ToBoolean((LatchNum >> 2) And &H1)
            COSLatchData1.Checked = Convert.ToBoolean((LatchNum >> 1) And &H1)
            COSLatchData0.Checked = Convert.ToBoolean((LatchNum >> 0) And &H1)
            ' Works only while the label holds plain digits; the start branches always set it to
            ' "0" first.
            lbCOSLatchCount.Text = (UInteger.Parse(lbCOSLatchCount.Text, System.Globalization.NumberStyles.None) + 1).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Toggles callback-based COS checking, with DoCOSCallback as its state.
    ''' </summary>
    Private Sub btnCOSCallback_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCOSCallback.Click
        Dim DIMsk As UInteger
        Dim nullHandle As IntPtr
        If Not DoCOSCallback Then
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk7.Checked) << 7
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk6.Checked) << 6
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk5.Checked) << 5
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk4.Checked) << 4
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk3.Checked) << 3
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk2.Checked) << 2
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk1.Checked) << 1
            DIMsk = DIMsk Or Convert.ToUInt32(DIMsk0.Checked) << 0
            nullHandle = IntPtr.Zero
            ' Arms the interrupt with the same mask layout as the timer mode, then registers
            ' COSCallbackAddr with mode 1 and hEvent.
            USBDASK.UD_DI_SetCOSInterrupt32(CardIDDlg.m_hCard, 0, DIMsk, hEvent, False)
            USBDASK.UD_DIO_INT_EventMessage(CardIDDlg.m_hCard, 1, hEvent, nullHandle, 0UI, COSCallbackAddr)
            lbCOSLatchCount.Text = "0"
            btnCOSCallback.Text = "Checking..."
            btnCOSCallback.FlatStyle = FlatStyle.Flat
            btnCheckCOS.Enabled = False
            ' DoCOSCallback is set last, after registration and the button changes.
            DoCOSCallback = True
            Return
        End If
        ' Stop branch: the callback is unregistered (mode 0, null handles) before the COS
        ' interrupt is cleared.
        nullHandle = IntPtr.Zero
        USBDASK.UD_DIO_INT_EventMessage(CardIDDlg.m_hCard, 0, nullHandle, nullHandle, 0UI, COSCallbackAddr)
        USBDASK.UD_DI_SetCOSInterrupt32(CardIDDlg.m_hCard, 0, 0UI, nullHandle, False)
        btnCOSCallback.Text = "Check COS w/ Callback"
        btnCOSCallback.FlatStyle = FlatStyle.Standard
        btnCheckCOS.Enabled = True
        ' Clearing the flag also stops DisplayCOSData from registering the callback again.
        DoCOSCallback = False
    End Sub

    ''' <summary>
    ''' Called by the driver. Invoke runs DisplayCOSData on the UI thread and waits for it, so the
    ''' form's controls are only touched from the thread that owns them.
    ''' </summary>
    Private Sub COSCallback()
        Me.Invoke(New MethodInvoker(AddressOf DisplayCOSData))
    End Sub

    ''' <summary>
    ''' Runs once per callback: reads the latched input bits, shows them, adds one to the count and
    ''' registers the callback again.
    ''' </summary>
    Private Sub DisplayCOSData()
        Dim LatchNum As UInteger
        USBDASK.UD_DI_GetCOSLatchData32(CardIDDlg.m_hCard, 0, LatchNum)
        COSLatchData7.Checked = Convert.ToBoolean((LatchNum >> 7) And &H1)
        COSLatchData6.Checked = Convert.ToBoolean((LatchNum >> 6) And &H1)
        COSLatchData5.Checked = Convert.ToBoolean((LatchNum >> 5) And &H1)
        COSLatchData4.Checked = Convert.ToBoolean((LatchNum >> 4) And &H1)
        COSLatchData3.Checked = Convert.ToBoolean((LatchNum >> 3) And &H1)
        COSLatchData2.Checked = Convert.ToBoolean((LatchNum >> 2) And &H1)
        COSLatchData1.Checked = Convert.ToBoolean((LatchNum >> 1) And &H1)
        COSLatchData0.Checked = Convert.ToBoolean((LatchNum >> 0) And &H1)
        lbCOSLatchCount.Text = (UInteger.Parse(lbCOSLatchCount.Text, System.Globalization.NumberStyles.None) + 1).ToString()
        ' It registers again only while callback mode is still on, so an event handled after Stop
        ' does not register the callback again.
        If DoCOSCallback Then
            USBDASK.UD_DIO_INT_EventMessage(CardIDDlg.m_hCard, 1, hEvent, IntPtr.Zero, 0UI, COSCallbackAddr)
        End If
    End Sub

#End Region

#End Region

End Class

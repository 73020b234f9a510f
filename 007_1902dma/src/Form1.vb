' Lets the user pick a USB data-acquisition card in a dialog, registers it, and runs one
' continuous analog-input acquisition into an unmanaged buffer, then plots it. Load registers the
' card and allocates the buffer. Start configures the card, starts the asynchronous read and
' enables the timer. The timer polls until the acquisition stops, clears it and draws the samples.
' Closing clears any acquisition, frees the buffer and releases the card; Module_Num,
' m_data_buffer and gr are shared across these handlers.
Imports System
Imports System.Runtime.InteropServices

Public Class Form1

    'Global Variable
    Dim U1902_TIMEBASE As ULong = 80000000

    Dim wModuleNum As UShort
    Dim wSelModuleID As UShort
    Dim wSelModuleType As UShort

    ''' <summary>
    ''' Stays -1 until registration succeeds; FormClosed releases the card only when it is
    ''' non-negative.
    ''' </summary>
    Dim Module_Num As Short = -1        ' Assign Module_Num variable as a unique identifier for accessing this module

    ''' <summary>
    ''' Samples per channel; the buffer holds dwDataNum * wSelectedChans values of dwDataByte bytes
    ''' (10240 * 1 * 2 = 20480 bytes with the defaults).
    ''' </summary>
    Dim dwDataNum As Integer = 1024 * 10
    Dim wSelectedChans As UShort = 1    'analog input number of channels
    Dim fSampleRate As Double = 100000
    Dim wChanCfg As UShort = 2          'default - single ended input bipolar
    Dim wTrigCtrl As UShort = &H60      'default - disable trigger
    Dim dwDataByte As Integer = 2       'two byte per datum
    Private m_data_buffer As IntPtr
    ''' <summary>
    ''' Set to 1 once the buffer exists, so FormClosed frees it only after allocation.
    ''' </summary>
    Dim alloc As Integer
    Dim gr As Graphics

    'end of global variable declaration

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dlgCard As Object = New DialogCard()
        dlgCard.ShowDialog()

        Dim card_type As UShort = dlgCard.GetCardType()
        Dim card_ID As UShort = dlgCard.GetCardID()

        ' The dialog reports cancellation as ID 65535, and End quits the application.
        If (card_ID = 65535) Then 'User cancel
            End
        End If

        Module_Num = USBDASK.UD_Register_Card(card_type, card_ID)
        If Module_Num < 0 Then
            MessageBox.Show("Register card Fail...")
            End
        End If

        TextBox_CardID.Text = Str(card_ID)

        ' Sized once from the load-time values; Start and PlotData assume dwDataNum and
        ' wSelectedChans are unchanged.
        m_data_buffer = Marshal.AllocHGlobal(dwDataByte * dwDataNum * wSelectedChans)
        alloc = 1

        tbxSampleRate.Text = Str(fSampleRate)
        gr = Me.pbxDisplay.CreateGraphics
        tbxYup.Text = " 10V"
        tbxYdown.Text = "-10V"

        pbxDisplay.BackColor = Color.Black
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click

        Dim err As Short = 0
        Dim i As UShort
        Dim ai_chs_array(wSelectedChans - 1) As UShort
        Dim ai_ranges_array(wSelectedChans - 1) As UShort
        Dim Interval As ULong
        Dim dblBuf As Boolean

        err = USBDASK.UD_AI_1902_Config(Module_Num, wChanCfg, wTrigCtrl, 16384, 0, 0)
        If (err) Then
            MsgBox("UD_AI_1902_Config error  =" & Str(err)) : Exit Sub
        End If

        ' Single-buffer mode: the timer waits for the stopped flag before reading the buffer.
        dblBuf = False
        err = USBDASK.UD_AI_AsyncDblBufferMode(Module_Num, dblBuf)
        If (err) Then
            MsgBox("UD_AI_AsyncDblBufferMode error  =" & Str(err)) : Exit Sub
        End If

        ' CULng rounds the tick count; the scan interval below is that count times the channel
        ' count, so one scan covers every channel.
        Interval = CULng(U1902_TIMEBASE / fSampleRate)
        err = USBDASK.UD_AI_1902_CounterInterval(Module_Num, Interval * wSelectedChans, Interval)
        If (err) Then
            MsgBox("UD_AI_1902_CounterInterval error  =" & Str(err)) : Exit Sub
        End If

        For i = 0 To wSelectedChans - 1
            ai_chs_array(i) = i
            ai_ranges_array(i) = 1
        Next

        ' The count is the total across all channels, matching the buffer size allocated at load.
        err = USBDASK.UD_AI_ContReadMultiChannels(Module_Num, wSelectedChans, ai_chs_array, ai_ranges_array, m_data_buffer, dwDataNum * wSelectedChans, fSampleRate, 2)
        If (err) Then
            MsgBox("UD_AI_ContReadMultiChannels error =" & Str(err)) : Exit Sub
        End If

        'Show data pattern
        Me.Timer1.Enabled = True
    End Sub

    Private Sub PlotData()
        Me.pbxDisplay.Refresh()

        Dim YLoc0, Rangeh, wXUnit As Single
        Dim chID, index, ptIndex As Integer
        Dim DataPoint As Short
        Dim ptAry(dwDataNum - 1) As PointF

        wXUnit = Me.pbxDisplay.Width / ptAry.Length
        ' Maps a signed 16-bit sample onto 97% of the height around the centre; for example, 32767
        ' lands about 0.485 * height above YLoc0.
        Rangeh = Me.pbxDisplay.Height * 0.97 / (65536)
        YLoc0 = Me.pbxDisplay.Height / 2

        For index = ptAry.GetLowerBound(0) To ptAry.GetUpperBound(0)
            ptAry(index).X = index * wXUnit
        Next

        For chID = 0 To (wSelectedChans - 1)
            For index = 0 To dwDataNum - 1
                ' Samples are interleaved by channel: with 2 channels, index 3 of channel 1 starts
                ' at byte (3 * 2 + 1) * 2 = 14.
                ptIndex = (index * wSelectedChans + chID) * dwDataByte
                DataPoint = Marshal.ReadInt16(m_data_buffer, ptIndex)

                ptAry(index).Y = YLoc0 - DataPoint * Rangeh
            Next

            ' Only channels 0 to 3 have a pen; points for higher channels are computed but not
            ' drawn.
            Select Case chID
                Case 0
                    gr.DrawLines(Pens.Yellow, ptAry)
                Case 1
                    gr.DrawLines(Pens.LightGreen, ptAry)
                Case 2
                    gr.DrawLines(Pens.Blue, ptAry)
                Case 3
                    gr.DrawLines(Pens.Red, ptAry)
            End Select

        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim Err As Short
        Dim stopped As Byte
        Dim AccessCnt As UInteger

        ' stopped becomes 1 when the buffer is full; AccessCnt is passed on to the clear call.
        Err = USBDASK.UD_AI_AsyncCheck(Module_Num, stopped, AccessCnt)
        If (Err = 0) Then
            If (stopped = 1) Then
                Me.Timer1.Enabled = False
                Err = USBDASK.UD_AI_AsyncClear(Module_Num, AccessCnt)
                If (Err = 0) Then
                    Call PlotData()
                Else
                    MsgBox("UD_AI_AsyncClear failed. Error Code =" & Str(Err))
                End If
            End If
        Else
            ' The timer is disabled before the modal message, so later ticks cannot raise more
            ' errors.
            Me.Timer1.Enabled = False
            MsgBox("UD_AI_AsyncCheck failed. Error Code =" & Str(Err))
        End If
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim AccessCnt As UInteger
        gr.Dispose()
        ' The acquisition is cleared before the buffer it writes into is freed below.
        Call USBDASK.UD_AI_AsyncClear(Module_Num, AccessCnt)    'terminate AI process
        If (Timer1.Enabled = True) Then Timer1.Enabled = False
        If (alloc = 1) Then Marshal.FreeHGlobal(m_data_buffer)
        If (Not (Module_Num < 0)) Then USBDASK.UD_Release_Card(Module_Num)
    End Sub
End Class

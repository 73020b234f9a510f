' Finds USB DAQ modules whose type code is 4, registers the first one listed, and on Start runs
' one asynchronous four-channel analog acquisition into AiBuf. A timer polls the driver until the
' acquisition reports done, then clears it and draws each channel as a coloured trace. Module_Num,
' AiBuf and gr are shared by all handlers, so Start relies on Load having registered the card, and
' closing the form clears acquisition and releases the card.
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Public Class Form1
    Dim wModuleNum As UShort
    Dim wSelModuleID As UShort
    Dim Module_Num As Short = -1
    Dim AvailModules(7) As USBDAQ_DEVICE
    Dim dwDataNum As UInt32 = 2048
    Dim wSelectedChans As UShort = 4
    Dim wChanMode As UShort = 0
    Dim fSampleRate As Double = 2000
    ''' <summary>
    ''' VB array bounds are inclusive, hence the -1: 2048 * 4 gives 8192 elements, stored
    ''' interleaved so sample n of channel c sits at n * 4 + c.
    ''' </summary>
    Dim AiBuf(dwDataNum * wSelectedChans - 1) As UInt32
    Dim gr As Graphics

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dwIndex As Integer
        Dim ret As Short
        Dim bFound As Boolean

        ' UD_Device_Scan fills wModuleNum and AvailModules; any nonzero return ends the
        ' application.
        ret = USBDASK.UD_Device_Scan(wModuleNum, AvailModules)
        If (ret <> 0) Then
            MsgBox("UD_Device_Scan!!Error Code:" + Str(ret))
            End
        End If

        bFound = False
        ' Card IDs are listed as text via Str, which adds a leading space for non-negative
        ' numbers; CUShort turns the text back into a number.
        For dwIndex = 0 To wModuleNum - 1
            If AvailModules(dwIndex).wModuleType = 4 Then
                cbxSelBoard.Items.Add(Str(AvailModules(dwIndex).wCardID))
                If Not (bFound) Then
                    bFound = True
                End If
            End If
        Next
        If (bFound) Then
            cbxSelBoard.SelectedIndex = 0
            wSelModuleID = CUShort(cbxSelBoard.SelectedItem)
        Else
            MsgBox("No Active module found")
            End
        End If

        ' Register Card
        Module_Num = USBDASK.UD_Register_Card(4, wSelModuleID)
        ' A negative handle means registration failed; otherwise Module_Num is the handle passed
        ' to every later USBDASK call.
        If (Module_Num < 0) Then
            MessageBox.Show("Register card Fail...")
            End
        End If

        tbxSampleRate.Text = Str(fSampleRate)
        ' Drawing through this Graphics is not kept by the control, which is why PlotData calls
        ' Refresh first to wipe the previous traces.
        gr = pbxDisplay.CreateGraphics

        tbxYup.Text = " 12.5V"
        tbxYdown.Text = "-12.5V"
        pbxDisplay.BackColor = Color.Black

    End Sub

    ''' <summary>
    ''' Only updates wSelModuleID; registration happens once, in Load.
    ''' </summary>
    Private Sub cbxSelBoard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSelBoard.SelectedIndexChanged
        wSelModuleID = CUShort(cbxSelBoard.SelectedItem)

    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Dim wChans(wSelectedChans - 1) As UInt16
        Dim wGains(wSelectedChans - 1) As UInt16
        Dim ret As Short
        Dim dwIndex As UInt16

        ret = USBDASK.UD_AI_2401_Config(Module_Num, wChanMode, wChanMode, wChanMode, wChanMode, 48)
        If (ret <> 0) Then
            MsgBox("UD_AI_2401_Config error  =" + Str(ret))
            End
        End If

        ret = USBDASK.UD_AI_AsyncDblBufferMode(Module_Num, False)
        If (ret <> 0) Then
            MsgBox("UD_AI_AsyncDblBufferMode error  =" + Str(ret))
            End
        End If

        ' Channels 0 to 3 are scanned in order, each with gain code 36.
        For dwIndex = 0 To wSelectedChans - 1
            wChans(dwIndex) = dwIndex
            wGains(dwIndex) = 36
        Next
        ' The count is the total across all channels (8192), matching AiBuf's length; a failure
        ' here returns without starting the timer.
        ret = USBDASK.UD_AI_ContReadMultiChannels(Module_Num, wSelectedChans, wChans, wGains, AiBuf, dwDataNum * wSelectedChans, fSampleRate, 2)
        If (ret <> 0) Then
            MsgBox("UD_AI_ContReadMultiChannels error =" + Str(ret))
            Exit Sub
        End If
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Reinterprets a 32-bit pattern as two's complement: &amp;HFFFFFFFF becomes &amp;HFFFFFFFE,
    ''' Not gives 1, so dwINT is -1.
    ''' </summary>
    Private Sub UIntCastInt(ByVal dwUINT As UInt32, ByRef dwINT As Int32)
        If (dwUINT > Int32.MaxValue) Then
            dwUINT -= 1
            Dim inverted As Int32 = Not dwUINT
            dwINT = 0 - inverted
        Else
            dwINT = dwUINT
        End If
    End Sub

    Private Sub PlotData()
        pbxDisplay.Refresh()

        Dim Midline, Xdifference, YY As Single
        Dim dwOffset As UInt16
        Dim dwIndex As UInt16
        Dim dwINT As Int32
        Dim dwUINT As UInt32
        Dim ptItem(dwDataNum - 1) As PointF

        ' Spreads the 2048 points evenly across the box width.
        Xdifference = pbxDisplay.Width / ptItem.Length
        ' 16777216 is 2^24, so the full signed 24-bit range of about ±8388608 spans 97% of the
        ' height, about ±48.5% around the midline.
        YY = CSng(pbxDisplay.Height * 0.97) / 16777216.0F
        Midline = pbxDisplay.Height / 2

        For dwIndex = ptItem.GetLowerBound(0) To ptItem.GetUpperBound(0)
            ptItem(dwIndex).X = dwIndex * Xdifference
        Next

        dwOffset = 0
        For dwIndex = 0 To dwDataNum - 1
            dwUINT = AiBuf(dwIndex * wSelectedChans + dwOffset)
            ' Sign-extends from bit 23: &H800000 becomes &HFF800000, which UIntCastInt turns into
            ' -8388608.
            If (dwUINT And &H800000UI) <> 0 Then
                dwUINT = dwUINT Or &HFF000000UI
            End If
            UIntCastInt(dwUINT, dwINT)
            ' Screen Y grows downward, so subtracting puts positive readings above the midline.
            ptItem(dwIndex).Y = Midline - dwINT * YY
        Next
        gr.DrawLines(Pens.Yellow, ptItem)

        ' ptItem is reused: X stays fixed and only Y is overwritten for the next channel.
        dwOffset = 1
        For dwIndex = 0 To dwDataNum - 1
            dwUINT = AiBuf(dwIndex * wSelectedChans + dwOffset)
            If (dwUINT And &H800000UI) <> 0 Then
                dwUINT = dwUINT Or &HFF000000UI
            End If
            UIntCastInt(dwUINT, dwINT)
            ptItem(dwIndex).Y = Midline - dwINT * YY
        Next
        gr.DrawLines(Pens.LightGreen, ptItem)

        dwOffset = 2
        For dwIndex = 0 To dwDataNum - 1
            dwUINT = AiBuf(dwIndex * wSelectedChans + dwOffset)
            If (dwUINT And &H800000UI) <> 0 Then
                dwUINT = dwUINT Or &HFF000000UI
            End If
            UIntCastInt(dwUINT, dwINT)
            ptItem(dwIndex).Y = Midline - dwINT * YY
        Next
        gr.DrawLines(Pens.Blue, ptItem)

        dwOffset = 3
        For dwIndex = 0 To dwDataNum - 1
            dwUINT = AiBuf(dwIndex * wSelectedChans + dwOffset)
            If (dwUINT And &H800000UI) <> 0 Then
                dwUINT = dwUINT Or &HFF000000UI
            End If
            UIntCastInt(dwUINT, dwINT)
            ptItem(dwIndex).Y = Midline - dwINT * YY
        Next
        gr.DrawLines(Pens.Red, ptItem)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ret As Short
        Dim byStatus As Byte
        Dim dwSamples As UInt32
        ' A byStatus of 1 is treated as the acquisition being finished; any other value keeps
        ' polling.
        ret = USBDASK.UD_AI_AsyncCheck(Module_Num, byStatus, dwSamples)
        If (ret = 0) Then
            If (byStatus = 1) Then
                ' The timer stops before clearing and plotting, so one finished acquisition is
                ' drawn once; pressing Start again re-arms it.
                Timer1.Enabled = False
                ret = USBDASK.UD_AI_AsyncClear(Module_Num, dwSamples)
                If (ret = 0) Then
                    PlotData()
                Else
                    MsgBox("UD_AI_AsyncClear failed. Error Code =" + Str(ret))
                End If
            End If
        Else
            ' A failed status check also stops polling.
            Timer1.Enabled = False
            MsgBox("UD_AI_AsyncCheck failed. Error Code =" + Str(ret))
        End If
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        gr.Dispose()
        Dim dwAns As UInt32

        ' Called whether or not an acquisition is running, and its return value is ignored.
        USBDASK.UD_AI_AsyncClear(Module_Num, dwAns)
        If Timer1.Enabled Then
            Timer1.Enabled = False
        End If
        If (Module_Num >= 0) Then
            USBDASK.UD_Release_Card(Module_Num)
        End If
    End Sub


End Class

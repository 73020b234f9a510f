' Polls a USB data-acquisition card on a timer. At load the user picks a card, which is then
' registered and configured. Each tick reads two digital input ports, updates eight indicator
' images for the bits that changed, reads four analog channels and plots them as colored traces
' that sweep across the display. Four check boxes each drive one digital output line. Module_Num
' is set once at load, used by every hardware call and released on close; wIndex_X and
' OldPointArray carry the plot position and each channel's previous point from one tick to the
' next.
Imports System.Runtime.InteropServices

Public Class Form1

    ''' <summary>
    ''' -1 marks that no card is registered; the close handler only clears and releases the card
    ''' when this is zero or more.
    ''' </summary>
    Private Module_Num As Int16 = -1

    ''' <summary>
    ''' Last seen port values; they start at zero to match the gray images set at load, so any input
    ''' already high turns red on the first tick.
    ''' </summary>
    Private m_InData0 As UInt32
    Private m_InData1 As UInt32

    Private wSelectedChans As UInt16 = 4
    ''' <summary>
    ''' Bytes per sample, used by PlotData to turn a channel index into a byte offset into AiBuf.
    ''' </summary>
    Private dwDataByte As Integer = 2
    Private AiBuf(3) As UInt16
    Private ChanArray(3) As UInt16
    Private GainArray(3) As UInt16

    ''' <summary>
    ''' Horizontal pixel of the next plotted point; it wraps to zero at nMax_X, the display width
    ''' captured at load.
    ''' </summary>
    Private wIndex_X As UInt16
    Private nMax_X As Integer
    Private OldPointArray(3) As PointF
    ''' <summary>
    ''' Lines drawn through this object are not kept by the control, so pbxDisplay.Refresh erases
    ''' them.
    ''' </summary>
    Private gr As Graphics

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ret As Int16
        Dim CardNumber As UInt16
        Dim Chan As UInt16
        Dim RangeValue As UInt16
        Dim cardType As UInt16

        Dim formSel As Object = New DialogCard
        gr = Me.pbxDisplay.CreateGraphics()
        nMax_X = Me.pbxDisplay.Width

        ' select device
        formSel.ShowDialog()
        cardType = formSel.GetCardType
        CardNumber = formSel.GetCardID

        ' A card number of 65535 ends the program before anything is registered.
        If (CardNumber = 65535) Then
            End
        End If
        ' register device
        Module_Num = USBDASK.UD_Register_Card(cardType, CardNumber)

        ' A negative handle means registration failed; the program exits without a release call
        ' because no card is held.
        If (Module_Num < 0) Then
            MessageBox.Show("Register card Fail...")
            End
        End If

        TextBox_CardID.Text = Str(CardNumber)

        ret = USBDASK.UD_DIO_1902_Config(Module_Num, 2, 32)

        If (ret <> 0) Then
            MsgBox("UD_DIO_Config error  =" + Str(ret))
            USBDASK.UD_Release_Card(Module_Num)
            End
        End If

        RangeValue = 2   ' 10V
        ' config
        ret = USBDASK.UD_AI_1902_Config(Module_Num, 2, 0, 0, 0, 0)

        If (ret <> 0) Then
            MsgBox("UD_AI_Channel_Config error  =" + Str(ret))
            USBDASK.UD_Release_Card(Module_Num)
            End
        End If

        ' Channels 0 to 3 are read in that order, each with gain code 1; both arrays are passed
        ' unchanged to every analog read.
        For Chan = 0 To wSelectedChans - 1
            ChanArray(Chan) = Chan
            GainArray(Chan) = 1
        Next

        Me.tbxYup.Text = " 10V"
        Me.tbxYdown.Text = "-10V"
        Me.pbxDisplay.BackColor = Color.Black

        Me.pbxIN0.Image = My.Resources.Gray
        Me.pbxIN1.Image = My.Resources.Gray
        Me.pbxIN2.Image = My.Resources.Gray
        Me.pbxIN3.Image = My.Resources.Gray
        Me.pbxIN4.Image = My.Resources.Gray
        Me.pbxIN5.Image = My.Resources.Gray
        Me.pbxIN6.Image = My.Resources.Gray
        Me.pbxIN7.Image = My.Resources.Gray

    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Dim Result As Int16
        Dim AccessCnt As UInt32

        gr.Dispose()

        ' Stopping the timer keeps a tick from calling the card after it is released below.
        If (Timer1.Enabled) Then
            Timer1.Enabled = False
        End If

        If (Module_Num >= 0) Then
            Result = USBDASK.UD_AI_AsyncClear(Module_Num, AccessCnt)
            USBDASK.UD_Release_Card(Module_Num)
        End If
    End Sub

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click

        Me.Timer1.Enabled = True
        ' Resetting to zero makes the next PlotData clear the display and start a new sweep, so
        ' old points are not joined to new ones.
        wIndex_X = 0
    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        Timer1.Enabled = False
    End Sub

    Private Sub PlotData()

        Dim YScale As Single
        Dim YBias As Single
        Dim idx As Integer
        Dim ChanIndex As Integer
        Dim Yvalue As Int16
        Dim newPointArray(0) As PointF

        ' The full 16-bit span maps to 97% of the height around the middle; for a 200-pixel box
        ' YScale is 194/65536, YBias is 100, and a sample of 16384 plots at Y = 100 - 48.5 = 51.5.
        YScale = CSng(pbxDisplay.Height * 0.97) / 65536   ' get the vertical scale
        YBias = pbxDisplay.Height / 2

        ' check wIndex_X to see if it is the first point, if so, refresh the picturebox
        If (wIndex_X = 0) Then
            pbxDisplay.Refresh()
        End If

        newPointArray(0).X = wIndex_X

        ' get the new data point
        Dim hAiBuf As GCHandle = GCHandle.Alloc(AiBuf, GCHandleType.Pinned)
        For ChanIndex = 0 To wSelectedChans - 1
            ' Byte offset of the channel's sample; channel 2 gives 4, which is AiBuf(2).
            idx = ChanIndex * dwDataByte ' offset for each channel

            ' Reading as Int16 treats each sample as signed, so a value of zero plots on the
            ' center line and larger values plot higher.
            Yvalue = Marshal.ReadInt16(hAiBuf.AddrOfPinnedObject(), idx)      ' buffer data variable
            newPointArray(0).Y = YBias - (Yvalue * YScale)

            If (wIndex_X > 0) Then      ' wIndex_X =0 means the new point is the first point.  No line can be drawn with only one point
                Select Case ChanIndex   ' 0,1,2,3 for 4 channels data
                    Case 0
                        gr.DrawLine(Pens.Yellow, OldPointArray(ChanIndex), newPointArray(0))
                    Case 1
                        gr.DrawLine(Pens.LightGreen, OldPointArray(ChanIndex), newPointArray(0))
                    Case 2
                        gr.DrawLine(Pens.Blue, OldPointArray(ChanIndex), newPointArray(0))
                    Case 3
                        gr.DrawLine(Pens.Red, OldPointArray(ChanIndex), newPointArray(0))
                End Select
            End If

            ' Stored so the next tick can draw this channel's segment from here.
            OldPointArray(ChanIndex) = newPointArray(0)
        Next
        hAiBuf.Free()

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim ret As Int16
        Dim InData0 As UInt32
        Dim InData1 As UInt32

        Dim DiUpdate0 As UInt32
        Dim DiUpdate1 As UInt32

        ret = USBDASK.UD_DI_ReadPort(Module_Num, 0, InData0)
        ' The second port is read only if the first read succeeded. The timer is stopped before
        ' the modal message so that later ticks do not raise more message boxes.
        If (ret = 0) Then ret = USBDASK.UD_DI_ReadPort(Module_Num, 1, InData1)
        If (ret <> 0) Then
            Me.Timer1.Enabled = False
            MsgBox("UD_DI_ReadPort failed. Error Code =" + Str(ret))
            Return
        End If

        ' XOR leaves only the bits that changed; with an old value of 1 and a new value of 3 the
        ' result is 2, so only IN1 is updated, and it turns red.
        DiUpdate0 = InData0 Xor m_InData0
        DiUpdate1 = InData1 Xor m_InData1

        If (DiUpdate0 <> 0) Then
            ' The whole port value is stored, but only its low four bits drive images, so changes
            ' in higher bits cause no visible update.
            m_InData0 = InData0

            If ((DiUpdate0 And &H1) = &H1) Then
                If ((InData0 And &H1) = &H1) Then
                    Me.pbxIN0.Image = My.Resources.Red
                Else
                    Me.pbxIN0.Image = My.Resources.Gray
                End If
            End If

            If ((DiUpdate0 And &H2) = &H2) Then
                If ((InData0 And &H2) = &H2) Then
                    Me.pbxIN1.Image = My.Resources.Red
                Else
                    Me.pbxIN1.Image = My.Resources.Gray
                End If
            End If

            If ((DiUpdate0 And &H4) = &H4) Then
                If ((InData0 And &H4) = &H4) Then
                    Me.pbxIN2.Image = My.Resources.Red
                Else
                    Me.pbxIN2.Image = My.Resources.Gray
                End If
            End If

            If ((DiUpdate0 And &H8) = &H8) Then
                If ((InData0 And &H8) = &H8) Then
                    Me.pbxIN3.Image = My.Resources.Red
                Else
                    Me.pbxIN3.Image = My.Resources.Gray
                End If
            End If
        End If

        ' The low four bits of port 1 drive indicators IN4 to IN7 in the same way.
        If (DiUpdate1 <> 0) Then
            m_InData1 = InData1

            If ((DiUpdate1 And &H1) = &H1) Then
                If ((InData1 And &H1) = &H1) Then
                    Me.pbxIN4.Image = My.Resources.Red
                Else
                    Me.pbxIN4.Image = My.Resources.Gray
                End If
            End If

            If ((DiUpdate1 And &H2) = &H2) Then
                If ((InData1 And &H2) = &H2) Then
                    Me.pbxIN5.Image = My.Resources.Red
                Else
                    Me.pbxIN5.Image = My.Resources.Gray
                End If
            End If

            If ((DiUpdate1 And &H4) = &H4) Then
                If ((InData1 And &H4) = &H4) Then
                    Me.pbxIN6.Image = My.Resources.Red
                Else
                    Me.pbxIN6.Image = My.Resources.Gray
                End If
            End If

            If ((DiUpdate1 And &H8) = &H8) Then
                If ((InData1 And &H8) = &H8) Then
                    Me.pbxIN7.Image = My.Resources.Red
                Else
                    Me.pbxIN7.Image = My.Resources.Gray
                End If
            End If
        End If

        ' read AI
        ret = USBDASK.UD_AI_ReadMultiChannels(Module_Num, wSelectedChans, ChanArray, GainArray, AiBuf)

        If (ret = 0) Then
            PlotData()
            ' With a 300-pixel display the index runs from 0 to 299; the tick that plots 299
            ' resets it to zero, so the next plot clears the display.
            wIndex_X = wIndex_X + 1

            If (wIndex_X >= nMax_X) Then
                wIndex_X = 0
            End If
        Else
            Me.Timer1.Enabled = False
            MsgBox("UD_AI_ReadMultiChannels failed. Error Code =" + Str(ret))
        End If
    End Sub

    Private Sub cbDO0_CheckedChanged(sender As Object, e As EventArgs) Handles cbDO0.CheckedChanged
        Dim ret As Int16
        If (cbDO0.Checked) Then
            ' The four boxes pass the pairs 0,0 / 0,1 / 1,0 / 1,1 as the second and third
            ' arguments, and a last argument of 1 when checked and 0 when cleared.
            ret = USBDASK.UD_DO_WriteLine(Module_Num, 0, 0, 1)
        ElseIf (cbDO0.Checked = False) Then
            ret = USBDASK.UD_DO_WriteLine(Module_Num, 0, 0, 0)
        End If
    End Sub

    Private Sub cbDO1_CheckedChanged(sender As Object, e As EventArgs) Handles cbDO1.CheckedChanged
        Dim ret As Int16
        If (cbDO1.Checked) Then
            ret = USBDASK.UD_DO_WriteLine(Module_Num, 0, 1, 1)
        ElseIf (cbDO1.Checked = False) Then
            ret = USBDASK.UD_DO_WriteLine(Module_Num, 0, 1, 0)
        End If
    End Sub

    Private Sub cbDO2_CheckedChanged(sender As Object, e As EventArgs) Handles cbDO2.CheckedChanged
        Dim ret As Int16
        If (Me.cbDO2.Checked) Then
            ret = USBDASK.UD_DO_WriteLine(Module_Num, 1, 0, 1)
        ElseIf (Me.cbDO2.Checked = False) Then
            ret = USBDASK.UD_DO_WriteLine(Module_Num, 1, 0, 0)
        End If
    End Sub

    Private Sub cbDO3_CheckedChanged(sender As Object, e As EventArgs) Handles cbDO3.CheckedChanged
        Dim ret As Int16

        If (Me.cbDO3.Checked) Then
            ret = USBDASK.UD_DO_WriteLine(Module_Num, 1, 1, 1)
        ElseIf (Me.cbDO3.Checked = False) Then
            ret = USBDASK.UD_DO_WriteLine(Module_Num, 1, 1, 0)
        End If
    End Sub
End Class

Imports System.Runtime.InteropServices

Public Class Form1
    Dim wModuleNum As UShort                    'Module numbers in the system
    Dim wSelModuleID As UShort                  'The selected module to run Ai
    Dim Module_Num As Short = -1
    Dim AvailModules(7) As USBDAQ_DEVICE        'Record the module ID and type
    Dim dwDataNum As Integer = 1024 * 2         'Defind the number of Ai samples to get from board
    Dim wSelectedChans As UShort = 4            'Selected channels
    Dim fSampleRate As Double = 2000000          'Sampling rate
    Dim dwDataByte As Integer = 2                'Ai data size
    Dim m_data_buffer As IntPtr                 'Ai data buffer
    Dim alloc As Integer                        'For use to free the data buffer
    Dim gr As Graphics

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim wDev As Integer

        'Get the card ID of the selected USB Module by using USBDASK.
        Dim ret As Short
        ret = USBDASK.UD_Device_Scan(wModuleNum, AvailModules)   'Detecting present USB DAQ modules in the system and storing the module information in the AvailModules array
        If ret <> 0 Then
            MsgBox("UD_Device_Scan!!Error Code:" & Str(ret))
            End
        End If

        Dim ActiveModuleFound As Boolean = False         'Loading active USBDAQ numbers to the list box for the user's selection
        For wDev = 0 To wModuleNum - 1
            ' Only type 8 modules are listed. The same type is passed to UD_Register_Card.
            If AvailModules(wDev).wModuleType = 8 Then
                cbxSelBoard.Items.Add(Str(AvailModules(wDev).wCardID))   'Loading all active USBDAQ module card number in list box
                If ActiveModuleFound = False Then
                    ActiveModuleFound = True
                End If
            End If
        Next wDev

        If ActiveModuleFound = True Then                 'Selecting the first available USBDAQ in the system
            cbxSelBoard.SelectedIndex = 0                'Set the first active module as the default module for the test
            wSelModuleID = CUShort(cbxSelBoard.SelectedItem)
        Else                                             'No usb module found, end program
            MsgBox("No Active module found")
            End
        End If

        'Register the selected USB module card
        Module_Num = USBDASK.UD_Register_Card(8, wSelModuleID)
        If Module_Num < 0 Then
            MessageBox.Show("Register card Fail...")
            End
        End If

        ' 2048 samples * 2 bytes * 4 channels = 16384 bytes. PlotData reads back with this same
        ' layout.
        m_data_buffer = Marshal.AllocHGlobal(dwDataNum * dwDataByte * wSelectedChans)
        ' Gates FreeHGlobal on close so the buffer is freed only if it was allocated.
        alloc = 1


        '----------------Control Panel Setup--------------------'
        tbxSampleRate.Text = Str(fSampleRate)

        '-------------------Plot Setup--------------------------'
        gr = pbxDisplay.CreateGraphics()
        tbxYup.Text = " 10V"
        tbxYdown.Text = "-10V"
        pbxDisplay.BackColor = Color.Black

    End Sub

    Private Sub cbxSelBoard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSelBoard.SelectedIndexChanged
        wSelModuleID = CUShort(cbxSelBoard.SelectedItem) 'Retrieving the selected USBDAQ Module's ID
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click

        Dim ret As Short
        Dim ch As UShort

        'Gain and Channel arrays
        Dim gains(wSelectedChans - 1) As UShort
        Dim chans(wSelectedChans - 1) As UShort

        Dim BipGain As UShort = 4                   'Select input range: +-10V

        ret = USBDASK.UD_AI_Channel_Config(Module_Num, BipGain, BipGain, BipGain, BipGain)
        If ret <> 0 Then
            MsgBox("UD_AI_2405_Chan_Config error  =" & Str(ret))
            End
        End If

        ret = USBDASK.UD_AI_Trigger_Config(Module_Num, 1, 0, 224 * 4, 0, 0, 0, 0)
        If (ret <> 0) Then
            MsgBox("UD_AI_Trigger_Config error  =" & Str(ret))
            End
        End If

        ''Single-buffered, select the byte-mode for Ai data------------------------------------------------------------------------------'
        ret = USBDASK.UD_AI_AsyncDblBufferMode(Module_Num, False)
        If (ret <> 0) Then
            MsgBox("UD_AI_AsyncDblBufferMode error  =" & Str(ret))
            End
        End If

        For ch = 0 To wSelectedChans - 1           'Initial channel and gain arrays
            chans(ch) = ch
            gains(ch) = 1
        Next ch

        ' The count is 2048 * 4 = 8192 samples, which is what the buffer allocated in Form1_Load
        ' holds. Change both together.
        ret = USBDASK.UD_AI_ContReadMultiChannels(Module_Num, wSelectedChans, chans, gains, m_data_buffer, dwDataNum * wSelectedChans, fSampleRate, 2)
        If (ret <> 0) Then                                                                                      'Check for Ai status
            MsgBox("UD_AI_ContReadMultiChannels error =" & Str(ret))
            ' Exit Sub leaves Timer1 off, so no polling starts after a failed read.
            Exit Sub
        End If

        Timer1.Enabled = True

    End Sub

    Private Sub PlotData()

        Dim ch As Integer
        Dim sample As Integer
        Dim ofs As Integer

        ' Refresh repaints the black background to wipe earlier traces. Lines drawn through gr are
        ' not kept and vanish on any later repaint.
        pbxDisplay.Refresh()

        Dim PlotBuf(dwDataNum - 1) As PointF
        Dim dY As Single
        Dim dX As Single
        ' With width 493 and 2048 points, each sample advances about 0.24 px.
        dX = pbxDisplay.Width / PlotBuf.Length
        ' Raw is a signed 16-bit value, so -32768..32767 times dY spans 97% of the height around
        ' Midpoint. With height 332, dY ≈ 0.0049 px per count.
        dY = (pbxDisplay.Height * 0.97) / (2 ^ 16)

        Dim Midpoint As Single
        Midpoint = pbxDisplay.Height / 2

        ' X positions are the same for every channel, so they are set once. The channel loop only
        ' rewrites Y.
        For sample = PlotBuf.GetLowerBound(0) To PlotBuf.GetUpperBound(0)
            PlotBuf(sample).X = sample * dX
        Next sample

        For ch = 0 To wSelectedChans - 1
            For sample = 0 To dwDataNum - 1
                ' Samples are interleaved by channel, 2 bytes each. For example, sample 1 of
                ' channel 2 sits at ((1 * 4) + 2) * 2 = 12 bytes.
                ofs = ((sample * wSelectedChans) + ch) * dwDataByte
                Dim Raw As Short
                Raw = Marshal.ReadInt16(m_data_buffer, ofs)
                PlotBuf(sample).Y = Midpoint - (Raw * dY)
            Next sample
            ' Channels 0 to 3 pair with the legend swatches labelled 1 to 4.
            Select Case ch
                Case Is = 0
                    gr.DrawLines(Pens.Yellow, PlotBuf)
                Case Is = 1
                    gr.DrawLines(Pens.LightGreen, PlotBuf)
                Case Is = 2
                    gr.DrawLines(Pens.Blue, PlotBuf)
                Case Is = 3
                    gr.DrawLines(Pens.Red, PlotBuf)
            End Select

        Next ch
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim ret As Short
        Dim currentSample As UInteger
        Dim bBufferReady As Byte
        ret = USBDASK.UD_AI_AsyncCheck(Module_Num, bBufferReady, currentSample)
        If (ret = 0) Then
            If bBufferReady = 1 Then
                ' The timer stops before the clear and the plot, so each Start draws one buffer
                ' only once.
                Timer1.Enabled = False
                ret = USBDASK.UD_AI_AsyncClear(Module_Num, currentSample)
                If (ret <> 0) Then
                    MsgBox("UD_AI_AsyncClear failed. Error Code =" & Str(ret))
                Else
                    PlotData()
                End If
            End If
        Else
            Timer1.Enabled = False
            MsgBox("UD_AI_AsyncCheck failed. Error Code =" & Str(ret))
        End If

    End Sub

    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        gr.Dispose()

        Dim CurrentCount As UInteger
        USBDASK.UD_AI_AsyncClear(Module_Num, CurrentCount)

        If Timer1.Enabled = True Then
            Timer1.Enabled = False
        End If

        If alloc = 1 Then
            Marshal.FreeHGlobal(m_data_buffer)
        End If

        'Release the selected USB module card
        If Module_Num >= 0 Then
            USBDASK.UD_Release_Card(Module_Num)
        End If

    End Sub

End Class

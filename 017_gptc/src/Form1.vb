Imports System.Runtime.InteropServices

Public Class Form1
    '   ===========================================================
    '       Global variable
    '   ===========================================================
    Private TIMEBASE As UInt32 = &H4C4B400          'GPTC timebase for the sample. Units in Hz. Default=80MHz.
    Private m_wGPTCNo As UInt32                     'Counter/Timer channel input. Choices: 
    Private m_wSrcCtrl As UInt32                    'GPTC clock source control
    Private m_wPolCtrl As UInt32                    'GPTC input gated polarity selection
    ''' <summary>
    ''' The period and duty formulas treat both register values as counts of TIMEBASE ticks.
    ''' </summary>
    Private m_dwLReg1_Val As UInt32                 'Main value
    Private m_dwLReg2_Val As UInt32                 'Sub value
    Private m_GPTCMode As UInt32                    'GPTC mode
    Private m_dwPulseCount As UInt32                'Pulse count
    ''' <summary>
    ''' Each flag is 1 while its button's block is running and 0 when it is stopped. All four blocks
    ''' drive the same channel, m_wGPTCNo.
    ''' </summary>
    Private m_bRunning0 As UInt32       'Mode:1 Start or Not
    Private m_bRunning1 As UInt32       'Mode:2 Start or Not
    Private m_bRunning2 As UInt32       'Mode:3 Start or Not
    Private m_bRunning3 As UInt32       'Mode:4 Start or Not

    ''' <summary>
    ''' The handle is only released when it is 0 or more, so -2 marks "not registered".
    ''' </summary>
    Private m_hCard As Int16 = -2  'this handle is cardRegistered return  value.
    Dim wModuleNum As UInt16
    Dim wSelModuleID As UInt16

    ''' <summary>
    ''' The scan array has eight entries, indexes 0 to 7.
    ''' </summary>
    Dim AvailModules(7) As USBDAQ_DEVICE
    '   ===========================================================
    ' 1. Pulse Measurement Mode
    '   ===========================================================
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged

        ' All three measurement options use source control 2. The mode values set here are the
        ' ones GPTC_Major_Process1 switches on.
        Select Case (ComboBox2.SelectedIndex)
            Case 0  'Pulse measurement setting
                TextBox4.Text = "Measure pulse period of a pulse from GPTC/GTAED pin."
                TextBox8.Text = "Pulse Period:  sec."
                m_GPTCMode = 2  '2: pulse period measurement
            Case 1  'Pulse measurement setting
                TextBox4.Text = "Measure pulse width of a pulse from GPTC/GTAED pin."
                TextBox8.Text = "Pulse Period:  sec."
                m_GPTCMode = 3  '3: pulse width measurement
            Case 2  'Pulse measurement setting
                TextBox4.Text = "Measure edge separation between pulses from GPTC/GTAED and GPTC/AUX pin."
                TextBox8.Text = "Pulse Period:  sec."
                m_GPTCMode = 9  '9: edge separation measurement
        End Select

        m_wSrcCtrl = 2

    End Sub

    '   ===========================================================
    ' 2. Pulse Generation Mode
    '   ===========================================================
    'Pulse Generation Mode:::::Pulse Generate period:::::********************************************************************************************************
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Reg1 is counted twice for the full period. With the 40,000,000 set by RadioButton3, that
        ' is (40,000,000 + 40,000,000) / 80,000,000 = 1 sec. The Double result is stored in a
        ' UInt32, so only a whole number reaches the text.
        Dim dPulsePeriod As UInt32 = CDbl((m_dwLReg1_Val + m_dwLReg1_Val) / TIMEBASE)

        Select Case (ComboBox3.SelectedIndex)

            Case 0  'Single Gated Pulse Generation
                TextBox3.Text = String.Format("A {0:n6} sec. period pulse will be generated while GATED is high...", dPulsePeriod)
                m_GPTCMode = 4  '4: single gated pulse gerneration
                m_wSrcCtrl = 2
                TextBox5.Text = "Generate pulse to GPTC out pin while GATED pin is high."

            Case 1  'Single Pulse Generation with trigger
                TextBox3.Text = String.Format("Wait trigger to generate a {0:n6} sec. period pulse...", dPulsePeriod)
                m_GPTCMode = 5  '5: single pulse generation with trigger
                m_wSrcCtrl = 2
                TextBox5.Text = "Generate pulse to GPTC out pin if trigger is comming from GATED pin."

            Case 2  'Single Pulse Generation with Re-trigger
                TextBox3.Text = String.Format("Wait retrigger to generate a {0:n6} sec. period pulse...", dPulsePeriod)
                m_GPTCMode = 6  '6: Single Pulse Generation with Re-trigger
                m_wSrcCtrl = 2
                TextBox5.Text = "Generate pulse to GPTC out pin if a trigger is comming from GATED pin."

        End Select

    End Sub

    '   ===========================================================
    ' 3. Pulse Train Generation Mode
    '   ===========================================================
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged

        Select Case (ComboBox4.SelectedIndex)

            Case 0  'Continuous Pulse Train Generation with Gated
                m_GPTCMode = 8   '8: Continuous Pulse Train Generation with Gated
                m_wSrcCtrl = 2
                m_dwLReg1_Val = &H2625A00       '40MHz, unit are Hertz
                m_dwLReg2_Val = 10
                ' The period is Reg1 + Reg1 ticks. Here that is 80,000,000 / (40,000,000 +
                ' 40,000,000) = 1 Hz. The sum is UInt32 arithmetic, so Reg1 must stay at or below
                ' 2,147,483,647.
                Dim dPulseRate As Double = CDbl(TIMEBASE) / (m_dwLReg1_Val + m_dwLReg1_Val)
                TextBox6.Text = String.Format("Out rate: {0:n6} Hz, pulse train will be generated while GATED pin is high...", dPulseRate)
                TextBox7.Text = "Generate pulse train to GPTC/OUT pin while GATED pin is high."

            Case 1  'Continuous Pulse Train Generation with trigger
                m_GPTCMode = 7   '7: Continuous Pulse Train Generation with Trigger
                m_wSrcCtrl = 2

                m_dwLReg1_Val = &H2625A00       '40MHz, unit are Hertz
                m_dwLReg2_Val = 10

                Dim dPulseRate As Double = CDbl(TIMEBASE) / (m_dwLReg1_Val + m_dwLReg1_Val)
                TextBox6.Text = String.Format("Wait trigger to generate, out rate: {0:n6} Hz, pulse train...", dPulseRate)
                TextBox7.Text = "Generate pulse train to GPTC/OUT pin if trigger is comming from GPTC/GATED pin."

            Case 2  'Continuous PWM Pulse Train Generation
                m_GPTCMode = 11  '11: Continuous PWM Pulse Train Generation
                m_wSrcCtrl = 2

                m_dwLReg1_Val = &H1312D00    '20MHz, unit are Hertz
                m_dwLReg2_Val = &H3938700     '60MHz, unit are Hertz

                ' The high part is Reg2 out of the Reg1 + Reg2 period: 60,000,000 * 100 /
                ' 80,000,000 = 75%, at 80,000,000 / 80,000,000 = 1 Hz. Reg1 + Reg2 is added as
                ' UInt32 and must fit in it.
                Dim dDutyCycle As Double = CDbl(m_dwLReg2_Val) * 100 / (m_dwLReg1_Val + m_dwLReg2_Val)
                Dim dPulseRate As Double = CDbl(TIMEBASE) / (m_dwLReg1_Val + m_dwLReg2_Val)
                TextBox6.Text = String.Format("Out rate: {0:n6} Hz, duty cycle: {1:n2}%, pulse train will be generated ...", dPulseRate, dDutyCycle)
                TextBox7.Text = "Generate PWM pulse train to GPTC/OUT pin while GATED pin is high."

            Case 3  'Continuous PWM Pulse Train Generation with trigger
                m_GPTCMode = 10  '10: Continuous PWM Pulse Train Generation with Trigger
                m_wSrcCtrl = 2

                m_dwLReg1_Val = &H1312D00    '20MHz, unit are Hertz
                m_dwLReg2_Val = &H3938700     '60MHz, unit are Hertz

                Dim dDutyCycle As Double = CDbl(m_dwLReg2_Val) * 100 / (m_dwLReg1_Val + m_dwLReg2_Val)
                Dim dPulseRate As Double = CDbl(TIMEBASE) / (m_dwLReg1_Val + m_dwLReg2_Val)
                TextBox6.Text = String.Format("Wait trigger to generate, out rate: {0:n6} Hz, duty cycle: {1:n2}%, pulse train...", dPulseRate, dDutyCycle)
                TextBox7.Text = "Generate PWM pulse train to GPTC/OUT pin if trigger is comming from GPTC/GATED pin."

            Case 4  'Fixed pulse generated (40 pulses)
                m_GPTCMode = 17       '17 Fixed pulse generated (40 pulses)
                ' This is the only generation mode set up with source control 0.
                m_wSrcCtrl = 0
                m_dwLReg1_Val = &H1312D00       '20MHz, unit are Hertz
                m_dwLReg2_Val = &H3938700        '60MHz, unit are Hertz

                Dim dDutyCycle As Double = CDbl(m_dwLReg2_Val) * 100 / (m_dwLReg1_Val + m_dwLReg2_Val)
                Dim dPulseRate As Double = CDbl(TIMEBASE) / (m_dwLReg1_Val + m_dwLReg2_Val)
                TextBox6.Text = String.Format("40 Pules will be generated, out rate: {0:n6} Hz, duty cycle: {1:n2}%, pulse train...", dPulseRate, dDutyCycle)
                TextBox7.Text = ""
        End Select

    End Sub

    ''' <summary>
    ''' Each block enables exactly one mode combo box and its Start button. Setting Text to an
    ''' item's string selects that item; if the index changes, the combo box handler sets
    ''' m_GPTCMode.
    ''' </summary>
    Sub Update_UI(ByVal BlockIdx As Integer)

        Select Case (BlockIdx)

            Case 0       'Simple Gated Count Mode
                    ComboBox2.Enabled = False
                    ComboBox3.Enabled = False
                    ComboBox4.Enabled = False

                    Button1.Enabled = True
                    Button2.Enabled = False
                    Button3.Enabled = False
                    Button4.Enabled = False

            Case 1    'Pulse Measurement Mode
                    ComboBox2.Enabled = True
                    ComboBox3.Enabled = False
                    ComboBox4.Enabled = False

                    Button1.Enabled = False
                    Button2.Enabled = True
                    Button3.Enabled = False
                    Button4.Enabled = False

                    ComboBox2.Text = "Pulse Period Measurement"

            Case 2     'Pulse Generation Mode
                    ComboBox2.Enabled = False
                    ComboBox3.Enabled = True
                    ComboBox4.Enabled = False

                    Button1.Enabled = False
                    Button2.Enabled = False
                    Button3.Enabled = True
                    Button4.Enabled = False

                    ComboBox3.Text = "Single Gated Pulse Generation"

            Case 3     'Pulse Train Generation Mode
                    ComboBox2.Enabled = False
                    ComboBox3.Enabled = False
                    ComboBox4.Enabled = True

                    Button1.Enabled = False
                    Button2.Enabled = False
                    Button3.Enabled = False
                    Button4.Enabled = True

                    ComboBox4.Text = "Continuous Pulse Train Generation with Gated"
            Case 4   ' Default
                    ComboBox2.Enabled = False
                    ComboBox3.Enabled = False
                    ComboBox4.Enabled = False

                    Button1.Enabled = False
                    Button2.Enabled = False
                    Button3.Enabled = False
                    Button4.Enabled = False

        End Select
    End Sub

    ''' <summary>
    ''' The initial count is &amp;H7FFFFFFF (2,147,483,647), the value TextBox1 shows at load.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        'Simple Gated Event Count Mode
        m_dwLReg1_Val = &H7FFFFFFF
        m_dwLReg2_Val = 0
        m_wSrcCtrl = 0
        m_wPolCtrl = 0
        m_GPTCMode = 1
        ' The later assignment overrides the 0 above, so source control ends up as 2.
        m_wSrcCtrl = 2
        m_dwPulseCount = 1

        Update_UI(0) '0:Simple Gated Count Mode
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        'Pulse Measurement Mode
        m_dwLReg1_Val = 0
        m_dwLReg2_Val = 0
        m_wSrcCtrl = 0
        m_wPolCtrl = 0
        m_GPTCMode = 2

        Update_UI(1) '1: Pulse Measurement Mode
        ComboBox2_SelectedIndexChanged(ComboBox2, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Reg1 must be set before Update_UI. Selecting the ComboBox3 item runs its handler, which
    ''' computes the period from Reg1.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        'Pulse Generation Mode
        m_dwLReg1_Val = 40000000
        m_dwLReg2_Val = 0
        m_wSrcCtrl = 0
        m_wPolCtrl = 0
        m_GPTCMode = 2

        Update_UI(2) '2: Pulse Gennerate Mode
        ComboBox3_SelectedIndexChanged(ComboBox3, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The registers are zeroed first. The ComboBox4 handler reached through Update_UI then loads
    ''' its own values.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        'Pulse Train Generation Mode
        m_dwLReg1_Val = 0
        m_dwLReg2_Val = 0
        m_wSrcCtrl = 0
        m_wPolCtrl = 0
        m_dwPulseCount = 1

        Update_UI(3) '3 : Pulse Train Generation Mode
        ComboBox4_SelectedIndexChanged(ComboBox4, EventArgs.Empty)
    End Sub

    '//////////////////////////////////////////////////////////////////////////////////
    '//				   To defines button for GPTC0
    '//////////////////////////////////////////////////////////////////////////////////
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim wRetCode As Short

        If (m_bRunning0 = 1) Then  '1 -- GPTC0 is Runnung
            'Pause Counting to stop GPTC
            wRetCode = USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo)
            Button1.Text = "Start"
            m_bRunning0 = 0     '0: Stop now
            Timer1.Enabled = False
        Else    'Stopped    If (m_bRunning0 = 0)
            '********************************************************************************************************
            'Simple Gated Event Count Mode
            m_dwLReg1_Val = &H7FFFFFFF
            m_dwLReg2_Val = 0
            m_wSrcCtrl = 0
            m_wPolCtrl = 0
            m_GPTCMode = 1
            ' The second assignment to source control wins, so 2 is what gets sent.
            m_wSrcCtrl = 2
            '2147483647
            wRetCode = USBDASK.UD_GPTC_Setup(m_hCard, m_wGPTCNo, m_GPTCMode, m_wSrcCtrl, m_wPolCtrl, m_dwLReg1_Val, m_dwLReg2_Val, m_dwPulseCount)
            If wRetCode < 0 Then
                MessageBox.Show(String.Format("UD_GPTC_Setup Error: {0}", wRetCode))
                Return
            End If

            'Start Counting
            wRetCode = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 1, 0)
            If (wRetCode < 0) Then
                MessageBox.Show(String.Format("UD_GPTC_Control Error: {0}", wRetCode))
                Return
            End If
            wRetCode = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 2, 1)
            If (wRetCode < 0) Then
                MessageBox.Show(String.Format("UD_GPTC_Control Error: {0}", wRetCode))
                Return
            End If

            'Set Timer
            Me.Timer1.Enabled = True
            'Set Flag
            m_bRunning0 = 1
            Button1.Text = "Stop"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim wRetCode As Short

        If (m_bRunning1 = 1) Then  '1 -- GPTC1 is Runnung
            'Pause Counting to stop GPTC
            wRetCode = USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo)
            m_bRunning1 = 0     '0: Stop now
            Button2.Text = "Start"

            Timer2.Enabled = False
        Else    'Stopped    If (m_bRunning1 = 0)

            wRetCode = USBDASK.UD_GPTC_Setup(m_hCard, m_wGPTCNo, m_GPTCMode, m_wSrcCtrl, m_wPolCtrl, m_dwLReg1_Val, m_dwLReg2_Val, m_dwPulseCount)
            If wRetCode < 0 Then
                MessageBox.Show(String.Format("GPTC_Setup Error: {0}", wRetCode))
                Return
            End If

            'Start Counting
            wRetCode = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 1, 1)
            If (wRetCode < 0) Then
                MessageBox.Show(String.Format("GPTC_Control Error: {0}", wRetCode))
                Return
            End If
            wRetCode = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 2, 1)
            If (wRetCode < 0) Then
                MessageBox.Show(String.Format("GPTC_Control Error: {0}", wRetCode))
                Return
            End If

            Timer2.Enabled = True
            'Set Flag
            m_bRunning1 = 1
            Button2.Text = "Stop"
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim wRetCode As Short

        ' This block has no timer and shows no live reading. Start sends only the (2, 1) control
        ' call.
        If (m_bRunning2 = 1) Then
            wRetCode = USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo)
            m_bRunning2 = 0
            Me.Button3.Text = "Start"
        Else
            wRetCode = USBDASK.UD_GPTC_Setup(m_hCard, m_wGPTCNo, m_GPTCMode, m_wSrcCtrl, m_wPolCtrl, m_dwLReg1_Val, m_dwLReg2_Val, m_dwPulseCount)
            If wRetCode < 0 Then
                MessageBox.Show(String.Format("GPTC_Setup Error: {0}", wRetCode))
                Return
            End If

            wRetCode = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 2, 1)
            If wRetCode < 0 Then
                MessageBox.Show(String.Format("GPTC_Control Error: {0}", wRetCode))
                Return
            End If

            'Set Flag
            m_bRunning2 = 1
            Button3.Text = "Stop"
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim wRetCode As Short

        'Stop GPTC when channel is runnung
        If (m_bRunning3 = 1) Then   'Running, then stop
            '/* disable gptc function  */
            wRetCode = USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo)

            ' The mode 17 call is made after the clear, which mirrors the start order.
            If (m_GPTCMode = 17) Then
                '/* Disable GPTC start bit function  */
                wRetCode = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 0, 0)
                If (wRetCode < 0) Then
                    MessageBox.Show(String.Format("GPTC_Control Error: {0}", wRetCode))
                    Return
                End If
            End If

            m_bRunning3 = 0        'Set Flag
            Button4.Text = "Start"
        Else        'If Stopped
            '/* setup gptc function  */
            wRetCode = USBDASK.UD_GPTC_Setup(m_hCard, m_wGPTCNo, m_GPTCMode, m_wSrcCtrl, m_wPolCtrl, m_dwLReg1_Val, m_dwLReg2_Val, m_dwPulseCount)
            If (wRetCode < 0) Then
                MessageBox.Show(String.Format("GPTC_Setup Error: {0}", wRetCode))
                Return
            End If

            wRetCode = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 2, 1)
            If (wRetCode < 0) Then
                MessageBox.Show(String.Format("GPTC_Control Error: {0}", wRetCode))
                Return
            End If

            ' Only mode 17 needs this extra control call after the start sequence. The stop branch
            ' makes the matching call with 0.
            If (m_GPTCMode = 17) Then
                '/* Enable gptc start bit function  */
                wRetCode = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 0, 1)
                If (wRetCode < 0) Then
                    MessageBox.Show(String.Format("GPTC_Control Error: {0}", wRetCode))
                    Return
                End If
            End If

            'Set Flag
            m_bRunning3 = 1
            Button4.Text = "Stop"
        End If
    End Sub


    ''' <summary>
    ''' Runs every 20 ms (the designer interval) while gated counting is started.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '////////////////////////////////////////////////////
        'Mode:1 - Simple Gated Event Count Mode
        '////////////////////////////////////////////////////
        GPTC_Major_Process0()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        '////////////////////////////////////////////////////
        'Mode:2 - Pulse Measure Mode
        '////////////////////////////////////////////////////
        GPTC_Major_Process1()
    End Sub

    Public Sub GPTC_Major_Process0()
        '////////////////////////////////////////////////////
        'Mode:1 - Simple Gated Event Count Mode
        '////////////////////////////////////////////////////
        Dim dReadVal0 As UInt32
        USBDASK.UD_GPTC_Read(m_hCard, m_wGPTCNo, dReadVal0)
        TextBox2.Text = dReadVal0
    End Sub

    Public Sub GPTC_Major_Process1()
        '////////////////////////////////////////////////////
        'Mode:2 - Pulse Measure Mode
        '////////////////////////////////////////////////////
        Dim wStatus As UInt16
        Dim dwReadVal As UInt32

        USBDASK.UD_GPTC_Status(m_hCard, m_wGPTCNo, wStatus)

        ' read status. Is data ready ? 
        If (((wStatus >> 1) And &H1) <> 0) Then

            USBDASK.UD_GPTC_Read(m_hCard, m_wGPTCNo, dwReadVal)

            ' Only modes 2, 3 and 9 print a result. A new ComboBox2 option needs a matching case
            ' here, or its reading is cleared without being shown.
            Select Case m_GPTCMode

                Case 2
                    ' Readings are timebase ticks, so seconds = ticks / TIMEBASE. For example,
                    ' 5,000,000 ticks / 80,000,000 = 0.062500 sec. Both operands are UInt32, and
                    ' VB's / returns Double, so the fraction is kept.
                    TextBox8.Text = String.Format("GPTC{0:d} Value: 0x{1:x}" & ControlChars.Lf & "Pulse Period: {2:f6} sec.", m_wGPTCNo, dwReadVal, dwReadVal / TIMEBASE)
                Case 3
                    TextBox8.Text = String.Format("GPTC{0:d} Value: 0x{1:x}" & ControlChars.Lf & "Pulse Width: {2:f6} sec.", m_wGPTCNo, dwReadVal, dwReadVal / TIMEBASE)
                Case 9
                    TextBox8.Text = String.Format("GPTC{0:d} Value: 0x{1:x}" & ControlChars.Lf & "Pulse Edge Separation: {2:f6} sec.", m_wGPTCNo, dwReadVal, dwReadVal / TIMEBASE)

            End Select

            'Pause Counting to stop Timer
            USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo)   'UD_GPTC_Clear
            m_bRunning1 = 0        'Set Flag
            Button2.Text = "Start"
        End If
    End Sub


    ''' <summary>
    ''' Any failure in scan, module search or registration ends the program with End, so no later
    ''' code runs without a handle.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim wRetCode As Int16
        Dim IsBoardFound As Boolean = False
        Dim i As Integer

        'Scan if any device found
        wRetCode = USBDASK.UD_Device_Scan(wModuleNum, AvailModules)

        If wRetCode <> 0 Then
            MsgBox("UD_Device_Scan!!Error Code:" & Str(wRetCode), MsgBoxStyle.OkOnly)
            'Clear All card and end program
            End
        End If


        'Add Available Module ID in Combobox
        For i = 0 To wModuleNum - 1
            ' Only modules of type 4 are listed, and type 4 is passed again on registration. With
            ' zero modules the loop bound is -1 (Integer arithmetic), so the loop is skipped and
            ' the no-module branch ends the program.
            If (AvailModules(i).wModuleType = 4) Then    'timer module
                Me.cbxSelBoard.Items.Add(Str(AvailModules(i).wCardID))
                If (Not IsBoardFound) Then
                    IsBoardFound = True
                End If
            End If
        Next

        'Select the first module ID by default
        If (IsBoardFound) Then
            Me.cbxSelBoard.SelectedIndex = 0
            ' Items are Str() text, which has a leading space for positive numbers. The implicit
            ' conversion parses it back to the card ID.
            wSelModuleID = cbxSelBoard.SelectedItem
        Else
            MsgBox("No Active module found", MsgBoxStyle.OkOnly)
            'Clear All card and end program
            End
        End If

        ' Register the device
        m_hCard = USBDASK.UD_Register_Card(4, wSelModuleID)
        If (m_hCard < 0) Then
            MessageBox.Show("Register card Fail...")
            End
        End If


        ' Configure DIO_2401
        wRetCode = USBDASK.UD_DIO_2401_Config(m_hCard, 1)  '0: input mode, 1: output mode
        ' All four blocks use this one channel number.
        m_wGPTCNo = 0 'Set NO 1 to be default
        TextBox1.Text = "&H7fffffff"
        RadioButton1.Enabled = True 'Set NO 1 as default

    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        '/* release Counter/Timer function  */
        If (m_hCard >= 0) Then
            ' Runs only when registration succeeded.
            USBDASK.UD_Release_Card(m_hCard)
        End If

    End Sub

End Class

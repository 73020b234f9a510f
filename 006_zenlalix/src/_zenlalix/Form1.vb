' Drives general-purpose timer/counters on a USB DAQ card through USBDASK calls, in four modes
' picked by radio buttons: event counting, pulse measurement, single-pulse generation and
' pulse-train generation. On load a card-selection dialog supplies the module type and ID, and the
' registered card handle is kept for every later call. Radio buttons and combo boxes only fill
' shared fields (mode, source, polarity, load registers, counter number) and descriptive text.
' Each Start button passes those fields to UD_GPTC_Setup and then to UD_GPTC_Control. Two timers
' poll the card: one shows the running count, the other waits for a finished measurement, converts
' it to seconds with TIMEBASE and clears the counter.
Imports System.Math


Namespace _zenlalix
Public Class Form1

    ''' <summary>
    ''' Ticks per second of the counter clock. Counts are divided by it to get seconds, and it is
    ''' divided by a count to get Hz; for example, 40,000,000 counts is 0.5 sec.
    ''' </summary>
    Dim TIMEBASE As UInteger = 80000000    '//DAQBase: 80MHz
    ''' <summary>
    ''' Starts at &amp;HFFFF, the same value Form1_Load treats as no card chosen, so the dialog must
    ''' replace it.
    ''' </summary>
    Dim wSelModuleID As UShort = &HFFFF     'Define module Id
    Dim wSelModuleType As UShort            '//Define module type

    ''' <summary>
    ''' Counter number passed to every GPTC call; ComboBox1 sets it to 0 or 2. Change it only while
    ''' stopped, since Stop clears whichever counter it names at that moment.
    ''' </summary>
    Dim m_wGPTCNo As UInteger
    Dim m_wSrcCtrl As UInteger
    Dim m_wPolCtrl As UInteger
    ''' <summary>
    ''' Load register values for UD_GPTC_Setup. The shown rates treat their sum as one period in
    ''' TIMEBASE ticks, or twice m_dwLReg1_Val when the second value is unused.
    ''' </summary>
    Dim m_dwLReg1_Val As UInteger
    Dim m_dwLReg2_Val As UInteger
    ''' <summary>
    ''' Mode number written by the radio buttons and combo boxes. UD_GPTC_Setup reads it, and so
    ''' does GPTC_Major_Process1, which uses it to choose the result label.
    ''' </summary>
    Dim m_GPTCMode As UInteger
    Dim m_dwPulseCount As UInteger
    ''' <summary>
    ''' Start/Stop toggles holding 0 or 1, one per button: m_bRunning0 for Button1, m_bRunning1 for
    ''' Button2 and so on. Each is set to 1 only after every setup call has succeeded.
    ''' </summary>
    Dim m_bRunning0 As UInteger
    Dim m_bRunning1 As UInteger
    Dim m_bRunning2 As UInteger
    Dim m_bRunning3 As UInteger
    ''' <summary>
    ''' Card handle returned by UD_Register_Card in Form1_Load; each USBDASK call and the release on
    ''' close use it.
    ''' </summary>
    Dim m_hCard As UInteger

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

        ' Only the mode and text change here; the measurement starts when Button2 is pressed. An
        ' index outside 0 to 2 leaves the mode as it was.
        Select Case ComboBox2.SelectedIndex

            Case 0   'Pulse Period Measurement
                TextBox4.Text = "Measure pulse period of a pulse from GPTC/GTAED pin."
                TextBox8.Text = "Pulse Period:  sec."
                m_GPTCMode = 2         'GPTC_CLK_IN_GATE_IN_C_OUT,
                'GPTC_MDSEL_GATE_ACTIVE_LOW
            Case 1   'Pulse Width Measurement
                TextBox4.Text = "Measure pulse width of a pulse from GPTC/GTAED pin."
                TextBox8.Text = "Pulse Period:  sec."
                m_GPTCMode = 3        'GPTC_CLK_IN_GATE_IN_ACTIVELOW_TO_C_OUT,
                'GPTC_MDSEL_GATE_ACTIVE_HIGH
            Case 2   'Pulse Edge Separation Measurement
                TextBox4.Text = "Measure edge separation between pulses from GPTC/GTAED and GPTC/AUX pin."
                TextBox8.Text = "Pulse Period:  sec."
                m_GPTCMode = 9       'GPTC_CLK_IN_AUX_IN_START_GATE_IN_STOP_C_OUT 
        End Select

        ' Set for any index, including one that no case matches.
        m_wSrcCtrl = 2          'GPTC_CLK_SRC_EXTCLK Defult

    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Dim PulsePeriod As UInteger
        ' PulsePeriod is a UInteger, so the Double quotient is rounded to whole seconds before it is
        ' shown. Example: m_dwLReg1_Val = 40,000,000 gives 80,000,000 / 80,000,000 = 1 sec.
        PulsePeriod = (m_dwLReg1_Val + m_dwLReg1_Val) / TIMEBASE

        ' All three cases keep the load registers RadioButton3 set; only the mode and the text
        ' differ between them.
        Select Case ComboBox3.SelectedIndex
            Case 0   'Single Gated Pulse Generation
                TextBox3.Text = String.Format("A {0:n6} sec. period pulse will be generated while GATED is high...", PulsePeriod)
                m_GPTCMode = 4       'GPTC_CLK_IN_SINGLE_PULSE_DUAL_REL_GATE
                m_wSrcCtrl = 2            'GPTC_CLK_SRC_EXTCLK Defult
                TextBox5.Text = "Generate pulse to GPTC out pin while GATED pin is high."

            Case 1
                'Single Pulse Generation with trigger
                TextBox3.Text = String.Format("Wait trigger to generate a {0:n6} sec. period pulse...", PulsePeriod)
                m_GPTCMode = 5       'GPTC_CLK_IN_SINGLE_PULSE_DUAL_REL_TRG_SINGLE_LOAD
                m_wSrcCtrl = 2            'GPTC_CLK_SRC_EXTCLK Defult
                TextBox5.Text = "Generate pulse to GPTC out pin if trigger is comming from GATED pin."

            Case 2
                'Single Pulse Generation with Re-trigger
                TextBox3.Text = String.Format("Wait retrigger to generate a {0:n6} sec. period pulse...", PulsePeriod)
                m_GPTCMode = 6       'GPTC_CLK_IN_SINGLE_PULSE_DUAL_REL_TRG_LOOP_LOAD
                m_wSrcCtrl = 2            'GPTC_CLK_SRC_EXTCLK Defult
                TextBox5.Text = "Generate pulse to GPTC out pin if a trigger is comming from GATED pin."
        End Select
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged

        Dim OutRate, DutyCycle As Double

        ' Each case writes the load registers itself, so the zeros RadioButton4 sets are replaced
        ' before Start is pressed.
        Select Case ComboBox4.SelectedIndex

            Case 0
                'Continuous Pulse Train Generation with Gated
                m_GPTCMode = 8               'GPTC_CLK_IN_PULSE_TRAIN_GEN_REL_GATE,
                m_wSrcCtrl = 2               'GPTC_CLK_SRC_EXTCLK Defult
                m_dwLReg1_Val = 40000000
                ' VB's / always gives a Double, so rates below 1 Hz are kept. With m_dwLReg1_Val =
                ' 40,000,000 the period is 80,000,000 ticks and OutRate is 1 Hz; m_dwLReg2_Val
                ' plays no part here.
                OutRate = TIMEBASE / (m_dwLReg1_Val + m_dwLReg1_Val)
                TextBox6.Text = String.Format("Out rate: {0:n6} Hz, pulse train will be generated while GATED pin is high...", OutRate)
                TextBox7.Text = "Generate pulse train to GPTC/OUT pin while GATED pin is high."

            Case 1
                'Continuous Pulse Train Generation with trigger
                m_GPTCMode = 7  'GPTC_CLK_IN_PULSE_TRAIN_GEN_REL_TRG_LOOP_SINGLE_LOAD,
                m_wSrcCtrl = 2  'GPTC_CLK_SRC_EXTCLK Defult
                m_dwLReg1_Val = 40000000
                OutRate = TIMEBASE / (m_dwLReg1_Val + m_dwLReg1_Val)
                TextBox6.Text = String.Format("Wait trigger to generate, out rate: {0:n6} Hz, pulse train...", OutRate)
                TextBox7.Text = "Generate pulse train to GPTC/OUT pin if trigger is comming from GPTC/GATED pin."

            Case 2
                'Continuous PWM Pulse Train Generation
                m_GPTCMode = 11              'GPTC_CLK_IN_PWM_GEN_PULSE_TRAIN_REL_GATE,
                m_wSrcCtrl = 2               'GPTC_CLK_SRC_EXTCLK Defult
                m_dwLReg1_Val = 20000000
                m_dwLReg2_Val = 60000000
                ' The high part is m_dwLReg2_Val out of the whole period. Example: 60,000,000 /
                ' (20,000,000 + 60,000,000) * 100 = 75%, and 80,000,000 / 80,000,000 = 1 Hz.
                DutyCycle = m_dwLReg2_Val / (m_dwLReg1_Val + m_dwLReg2_Val) * 100
                OutRate = TIMEBASE / (m_dwLReg1_Val + m_dwLReg2_Val)
                TextBox6.Text = String.Format("Out rate: {0:n6} Hz, duty cycle: {1:n2}%, pulse train will be generated ...", OutRate, DutyCycle)
                TextBox7.Text = "Generate PWM pulse train to GPTC/OUT pin while GATED pin is high."

            Case 3
                'Continuous PWM Pulse Train Generation with trigger
                m_GPTCMode = 10                'GPTC_CLK_IN_PWM_GEN_PULSE_TRAIN_REL_TRG_LOOP_SINGLE_LOAD,
                m_wSrcCtrl = 2                 'GPTC_CLK_SRC_EXTCLK Defult
                m_dwLReg1_Val = 20000000
                m_dwLReg2_Val = 60000000
                ' Same register values as case 2, so the text shows 1 Hz and 75%; only mode 10 and
                ' the trigger wording differ.
                DutyCycle = m_dwLReg2_Val / (m_dwLReg1_Val + m_dwLReg2_Val) * 100
                OutRate = TIMEBASE / (m_dwLReg1_Val + m_dwLReg2_Val)
                TextBox6.Text = String.Format("Wait trigger to generate, out rate: {0:n6} Hz, duty cycle: {1:n2}%, pulse train...", OutRate, DutyCycle)
                TextBox7.Text = "Generate PWM pulse train to GPTC/OUT pin if trigger is comming from GPTC/GATED pin."
        End Select
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Index 0 maps to counter 0 and index 1 to counter 2; any other index keeps the previous
        ' number.
        Select Case ComboBox1.SelectedIndex
            Case 0     'GPTC#0
                m_wGPTCNo = 0
            Case 1      'GPTC#2
                m_wGPTCNo = 2
        End Select

    End Sub

    '///
    '////////////////////////////////////////////////////////////////////////////
    '//
    Sub Update_UI(ByVal BlockIdx As Integer)
        ' Each block enables only the combo box and Start button of one mode: 0 for event counting
        ' (Button1 alone), 1 for measurement, 2 for single pulse and 3 for pulse train, while 4
        ' disables all of them. Setting Text shows a default label in the enabled box. Other
        ' values change nothing.
        Select Case BlockIdx

            Case 0   'Initial state 
                ComboBox2.Enabled = False
                ComboBox3.Enabled = False
                ComboBox4.Enabled = False
                Button1.Enabled = True
                Button2.Enabled = False
                Button3.Enabled = False
                Button4.Enabled = False

            Case 1
                ComboBox2.Enabled = True
                ComboBox3.Enabled = False
                ComboBox4.Enabled = False
                Button1.Enabled = False
                Button2.Enabled = True
                Button3.Enabled = False
                Button4.Enabled = False
                ComboBox2.Text = "Pulse Period Measurement"

            Case 2
                ComboBox2.Enabled = False
                ComboBox3.Enabled = True
                ComboBox4.Enabled = False
                Button1.Enabled = False
                Button2.Enabled = False
                Button3.Enabled = True
                Button4.Enabled = False
                ComboBox3.Text = "Single Gated Pulse Generation"

            Case 3
                ComboBox2.Enabled = False
                ComboBox3.Enabled = False
                ComboBox4.Enabled = True
                Button1.Enabled = False
                Button2.Enabled = False
                Button3.Enabled = False
                Button4.Enabled = True
                ComboBox4.Text = "Continuous Pulse Train Generation with Gated"
            Case 4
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
    ''' CheckedChanged also fires when the button is cleared, so this preset runs then too. Button1
    ''' writes the same register, source, polarity and mode values again when started.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        m_dwLReg1_Val = &H7FFFFFFF
        m_dwLReg2_Val = 0
        m_wSrcCtrl = 0
        m_wPolCtrl = 0

        m_GPTCMode = 1          'GPTC_CLK_IN_EXTERN_GATE_HIGH_EVENT_CNT
        m_wSrcCtrl = 2                  'GPTC_CLK_SRC_EXTCLK Defult
        m_dwPulseCount = 1
        Update_UI(0)

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        m_dwLReg1_Val = 0
        m_dwLReg2_Val = 0
        m_wSrcCtrl = 0
        m_wPolCtrl = 0

        m_GPTCMode = 2              'GPTC_CLK_IN_GATE_IN_C_OUT,
        'GPTC_MDSEL_GATE_ACTIVE_LOW
        ComboBox2.SelectedIndex = 0
        Update_UI(1)
        ' Assigning SelectedIndex raises SelectedIndexChanged only when the index changes, so the
        ' handler is called directly to refresh the mode and text when the index was already 0.
        ComboBox2_SelectedIndexChanged(ComboBox2, EventArgs.Empty)

    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged

        ' Must be set before the ComboBox3 handler runs, because that handler derives the shown
        ' pulse period from it.
        m_dwLReg1_Val = 40000000
        m_dwLReg2_Val = 0
        m_wSrcCtrl = 0
        m_wPolCtrl = 0

        m_GPTCMode = 2              'GPTC_CLK_IN_GATE_IN_C_OUT,
        'GPTC_MDSEL_GATE_ACTIVE_LOW
        ComboBox3.SelectedIndex = 0
        Update_UI(2)
        ' Called directly for the same reason as in RadioButton2.
        ComboBox3_SelectedIndexChanged(ComboBox3, EventArgs.Empty)

    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged

        m_dwLReg1_Val = 0
        m_dwLReg2_Val = 0
        m_wSrcCtrl = 0
        m_wPolCtrl = 0
        m_dwPulseCount = 1

        ' m_GPTCMode is not set in this handler; the ComboBox4 handler called below sets it along
        ' with the load registers.
        ComboBox4.SelectedIndex = 0
        Update_UI(3)
        ComboBox4_SelectedIndexChanged(ComboBox4, EventArgs.Empty)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        Dim ret As Int16


        ' Stopping clears the counter and turns off Timer1, so TextBox2 keeps the last count read.
        If (m_bRunning0 = 1) Then
            ret = USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo)
            Button1.Text = "Start"
            m_bRunning0 = 0
            Timer1.Enabled = False
        Else
            ' Start reloads the event-counting preset instead of relying on the shared fields,
            ' which other modes may have changed.
            m_dwLReg1_Val = &H7FFFFFFF
            m_dwLReg2_Val = 0
            m_wSrcCtrl = 0
            m_wPolCtrl = 0

            m_GPTCMode = 1              'GPTC_CLK_IN_EXTERN_GATE_HIGH_EVENT_CNT
            m_wSrcCtrl = 2                  'GPTC_CLK_SRC_EXTCLK Defult


            ret = USBDASK.UD_GPTC_Setup(m_hCard, m_wGPTCNo, m_GPTCMode, m_wSrcCtrl, m_wPolCtrl, m_dwLReg1_Val, m_dwLReg2_Val, m_dwPulseCount)
            ' A negative return means failure. The method then returns with m_bRunning0 still 0
            ' and Timer1 off, so the next press tries Start again.
            If (ret < 0) Then
                MessageBox.Show(String.Format("UD_GPTC_Setup Error: {0}", ret))
                Return
            End If

            ret = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 1, 0)
            If (ret < 0) Then
                MessageBox.Show(String.Format("UD_GPTC_Control Error: {0}", ret))
                Return
            End If

            ' Each control call runs only if the call before it returned a non-negative value.
            ret = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 2, 1)

            If (ret < 0) Then
                MessageBox.Show(String.Format("UD_GPTC_Control Error: {0}", ret))
                Return
            End If

            Timer1.Enabled = True
            m_bRunning0 = 1
            Button1.Text = "Stop"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        Dim ret As Int16
        ' Stop here aborts the measurement by hand; GPTC_Major_Process1 also clears the counter
        ' and resets this flag when the measurement finishes.
        If (m_bRunning1 = 1) Then
            ret = USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo)
            m_bRunning1 = 0
            Timer2.Enabled = False
            Button2.Text = "Start"
        Else
            ' Uses the mode chosen by ComboBox2 and the zeroed registers from RadioButton2.
            ret = USBDASK.UD_GPTC_Setup(m_hCard, m_wGPTCNo, m_GPTCMode, m_wSrcCtrl, m_wPolCtrl, m_dwLReg1_Val, m_dwLReg2_Val, m_dwPulseCount)
            If (ret < 0) Then
                MessageBox.Show(String.Format("GPTC_Setup Error: {0}", ret))
                Return
            End If

            ret = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 1, 1)
            If (ret < 0) Then
                MessageBox.Show(String.Format("GPTC_Control Error: {0}", ret))
                Return
            End If

            ret = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 2, 1)
            If (ret < 0) Then
                MessageBox.Show(String.Format("GPTC_Control Error: {0}", ret))
                Return
            End If
            ' Timer2 is enabled only after setup and both control calls succeed; from then on it
            ' polls for the result.
            Timer2.Enabled = True
            m_bRunning1 = 1
            Button2.Text = "Stop"
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click


        Dim ret As Int16
        ' No timer runs in this mode, so Stop only clears the counter and resets the toggle.
        If (m_bRunning2 = 1) Then
            ret = USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo)
            m_bRunning2 = 0
            Button3.Text = "Start"
        Else
            ret = USBDASK.UD_GPTC_Setup(m_hCard, m_wGPTCNo, m_GPTCMode, m_wSrcCtrl, m_wPolCtrl, m_dwLReg1_Val, m_dwLReg2_Val, m_dwPulseCount)
            If (ret < 0) Then
                MessageBox.Show(String.Format("GPTC_Setup Error: {0}", ret))
                Return
            End If
            ' Only one control call follows setup here, unlike Button1 and Button2.
            ret = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 2, 1)
            If (ret < 0) Then
                MessageBox.Show(String.Format("GPTC_Control Error: {0}", ret))
                Return
            End If
            m_bRunning2 = 1
            Button3.Text = "Stop"
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click


        Dim ret As Int16
        ' Same toggle as Button3, using the pulse-train settings from ComboBox4.
        If (m_bRunning3 = 1) Then

            ret = USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo)
            m_bRunning3 = 0

            Button4.Text = "Start"
        Else

            ret = USBDASK.UD_GPTC_Setup(m_hCard, m_wGPTCNo, m_GPTCMode, m_wSrcCtrl, m_wPolCtrl, m_dwLReg1_Val, m_dwLReg2_Val, m_dwPulseCount)
            If (ret < 0) Then
                MessageBox.Show(String.Format("GPTC_Setup Error: {0}", ret))
                Return
            End If
            ret = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 2, 1)
            If (ret < 0) Then
                MessageBox.Show(String.Format("GPTC_Control Error: {0}", ret))
                Return
            End If
            m_bRunning3 = 1
            Button4.Text = "Stop"
        End If
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the card registered in Form1_Load when the window closes.
        USBDASK.UD_Release_Card(m_hCard)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        GPTC_Major_Process0()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        GPTC_Major_Process1()
    End Sub

    Sub GPTC_Major_Process0()

        Dim GPTC_Value As UInteger

        ' Shows the raw count without scaling by TIMEBASE.
        USBDASK.UD_GPTC_Read(m_hCard, m_wGPTCNo, GPTC_Value)
        TextBox2.Text = GPTC_Value

    End Sub

    Sub GPTC_Major_Process1()
        Dim GPTC_Value, status As UInteger

        ' Polls the status on every tick; nothing else happens until bit 1 of status is set, which
        ' the code treats as finished.
        USBDASK.UD_GPTC_Status(m_hCard, m_wGPTCNo, status)
        ' The And result is nonzero when the bit is set, and VB converts that to True.
        If ((status >> 1) And &H1) Then 'Finished
            USBDASK.UD_GPTC_Read(m_hCard, m_wGPTCNo, GPTC_Value)
            ' The count is divided by TIMEBASE to give seconds. For example, 40,000,000 counts
            ' shows as 0x2625a00 and 0.500000 sec. Modes other than 2, 3 and 9 skip the display
            ' but are still cleared below.
            Select Case m_GPTCMode
                Case 2
                    '//Pulse Period Measurement
                    TextBox8.Text = String.Format("GPTC{0:d} Value: 0x{1:x}" & vbLf & "Pulse Period: {2:f6} sec.", m_wGPTCNo, GPTC_Value, GPTC_Value / TIMEBASE)
                Case 3
                    '//Pulse Width Measurement
                    TextBox8.Text = String.Format("GPTC{0:d} Value: 0x{1:x}" & vbLf & "Pulse Width: {2:f6} sec.", m_wGPTCNo, GPTC_Value, GPTC_Value / TIMEBASE)
                Case 9
                    '//Pulse Edge Separation Measurement
                    TextBox8.Text = String.Format("GPTC{0:d} Value: 0x{1:x}" & vbLf & "Pulse Edge Separation: {2:f6} sec.", m_wGPTCNo, GPTC_Value, GPTC_Value / TIMEBASE)
            End Select
            ' Clearing the counter and resetting m_bRunning1 let Button2 start a new measurement;
            ' Timer2 itself stays enabled.
            USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo)
            m_bRunning1 = 0
            Button2.Text = "Start"
        End If

    End Sub


    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim DialogCard As Object = New DialogCard()
        Dim ret As Int16
        ' The dialog is modal, so the card type and ID are read only after it closes.
        DialogCard.ShowDialog()
        wSelModuleType = DialogCard.GetCardType()
        wSelModuleID = DialogCard.GetCardID()
        ' An ID of &HFFFF means no card was chosen, and End stops the whole program before any
        ' card call.
        If (wSelModuleID = &HFFFF) Then
            End
        End If

        ' A negative result means failure; otherwise the result itself is the card handle stored
        ' below.
        ret = USBDASK.UD_Register_Card(wSelModuleType, wSelModuleID)

        If (ret < 0) Then
            MessageBox.Show("Register card Fail...")
            End
        End If
        m_hCard = ret

        USBDASK.UD_DIO_1902_Config(m_hCard, 1, 16)

        ' Defaults match ComboBox1 index 0, and TextBox1 shows the event-counting first register
        ' value as hex text.
        m_wGPTCNo = 0
        TextBox1.Text = "&H7fffffff"
        ComboBox1.Text = "GPTC#0"
        RadioButton1.Enabled = True


    End Sub

End Class
End Namespace

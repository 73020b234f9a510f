/*
 * Drives one general-purpose timer/counter on a USB DAQ card through USBDASK calls, from a Windows
 * Forms panel with four methods: event counting, pulse measurement, single pulse and pulse train.
 * Loading registers the card from the module type and ID set before the form loads and keeps the
 * returned handle, and Dispose releases it. Each method's radio button loads default register
 * values, source and polarity into shared fields and calls Update_UI so only that method's combo
 * box and Start button are enabled, and the method's combo handler then sets the mode number and
 * text. Each Start button passes those shared fields to UD_GPTC_Setup, enables counting with
 * UD_GPTC_Control and sets a per-method running flag, so the next click clears the counter
 * instead. Two timers poll the card: one shows the raw count, the other waits for a status change
 * and shows a measurement in seconds.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace _902gptc
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Counter ticks per second: tick counts are divided by it to give seconds or multiplied
		/// out to frequencies, so 40000000 ticks stands for 0.5 s.
		/// </summary>
		uint TIMEBASE = 80000000;
		System.Windows.Forms.Label Label1;
		System.Windows.Forms.ComboBox ComboBox1;
		System.Windows.Forms.RadioButton RadioButton1;
		private System.Windows.Forms.GroupBox GroupBox1;
		private System.Windows.Forms.TextBox TextBox2;
		private System.Windows.Forms.TextBox TextBox1;
		private System.Windows.Forms.Label Label3;
		private System.Windows.Forms.Label Label2;
		private System.Windows.Forms.Button Button1;
		private System.Windows.Forms.RadioButton RadioButton2;
		private System.Windows.Forms.GroupBox GroupBox2;
		private System.Windows.Forms.TextBox TextBox8;
		private System.Windows.Forms.TextBox TextBox4;
		private System.Windows.Forms.ComboBox ComboBox2;
		private System.Windows.Forms.Button Button2;
		private System.Windows.Forms.RadioButton RadioButton3;
		private System.Windows.Forms.GroupBox GroupBox3;
		private System.Windows.Forms.TextBox TextBox5;
		private System.Windows.Forms.TextBox TextBox3;
		private System.Windows.Forms.ComboBox ComboBox3;
		private System.Windows.Forms.Button Button3;
		private System.Windows.Forms.RadioButton RadioButton4;
		private System.Windows.Forms.GroupBox GroupBox4;
		private System.Windows.Forms.TextBox TextBox7;
		private System.Windows.Forms.TextBox TextBox6;
		private System.Windows.Forms.ComboBox ComboBox4;
		private System.Windows.Forms.Button Button4;
		private System.Windows.Forms.Timer timer1;
		private System.Windows.Forms.Timer timer2;
		private System.ComponentModel.IContainer components;

		/// <summary>
		/// 65535 marks that no module has been chosen; Form1_Load then skips card registration.
		/// </summary>
		ushort wSelModuleID;
		ushort wSelModuleType;
		ushort m_wGPTCNo;		// The GPTC number
		ushort m_wSrcCtrl;		// GPTC gated
		ushort m_wPolCtrl;		// Ploarity.
		/// <summary>
		/// Register values handed to UD_GPTC_Setup on every Start; the radio and combo handlers
		/// overwrite them, so a Start uses whatever the last handler stored.
		/// </summary>
		uint m_dwLReg1_Val;
		uint m_dwLReg2_Val;
		/// <summary>
		/// Mode number shared by setup and display: the radio and combo handlers set it, the Start
		/// buttons send it to the card, and GPTC_Major_Process1 uses it to choose the result label.
		/// </summary>
		ushort m_GPTCMode;
		uint m_dwPulseCount;

		/// <summary>
		/// One flag per method; 1 means Start succeeded and the button shows "Stop", 0 means the
		/// next click runs setup.
		/// </summary>
		uint m_bRunning0;
		uint m_bRunning1;
		uint m_bRunning2;
		uint m_bRunning3;
		/// <summary>
		/// Handle returned by UD_Register_Card; it stays 0 if registration is skipped.
		/// </summary>
		ushort m_hCard;		// DAQ system handle.
		public Form1()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			wSelModuleID = 65535;
		}
		/// <summary>
		/// Both setters must be called before the form loads, because Form1_Load reads these values
		/// once.
		/// </summary>
		public void SetModuleType( ushort ModuleType )
		{
			wSelModuleType = ModuleType;
		}
		public void SetModuleID( ushort ModuleID )
		{
			wSelModuleID = ModuleID;
		}

		/// <summary>
		/// Maps list position to counter number, so index 1 selects counter 2, not 1; any other
		/// index, such as -1 when nothing is chosen, keeps the previous number.
		/// </summary>
		private void ComboBox1_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			switch( ComboBox1.SelectedIndex )
			{
				default:	break;
				case 0: // GPTC#0.
					m_wGPTCNo = 0;
					break;

				case 1: // GPTC#2
					m_wGPTCNo = 2;
					break;
			}
		}

		/// <summary>
		/// Only the mode and texts differ per entry: period is mode 2, width mode 3 and edge
		/// separation mode 9, which GPTC_Major_Process1 matches to label its result.
		/// </summary>
		private void ComboBox2_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			switch( ComboBox2.SelectedIndex )
			{
				default:	break;
				case 0:// Measure pulse period of a pulse from GPTC/GTAED pin.
					TextBox4.Text = "Measure pulse period of a pulse from GPTC/GTAED pin.";
					TextBox8.Text = "Pulse Period:  sec.";
					m_GPTCMode = 2;
					break;
				case 1:// Measure pulse width of a pulse from GPTC/GTAED pin.
					TextBox4.Text = "Measure pulse width of a pulse from GPTC/GTAED pin.";
					TextBox8.Text = "Pulse Period:  sec.";
					m_GPTCMode = 3;
					break;
				case 2:// Measure edge separation between pulses from GPTC/GTAED and GPTC/AUX pin.
					TextBox4.Text = "Measure edge separation between pulses from GPTC/GTAED and GPTC/AUX pin.";
					TextBox8.Text = "Pulse Period:  sec.";
					m_GPTCMode = 9;
					break;
			}
			// Applied after the switch, so the source value becomes 2 even when no entry is
			// selected.
			m_wSrcCtrl = 2;
		}

		private void ComboBox3_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			// uiTms is a whole number from unsigned integer division: with the 40000000 stored by
			// RadioButton3_CheckedChanged, (40000000 + 40000000) / 80000000 = 1, shown as
			// "1.000000".
			uint uiTms;

			// Assume 80MHz reference clock
			uiTms = (m_dwLReg1_Val + m_dwLReg1_Val) / TIMEBASE;		// Pulse width Tms

			switch( ComboBox3.SelectedIndex )
			{
				default:	break;
				case 0:// 	Single Gated Pulse Generation
					TextBox3.Text = String.Format("A {0:n6} sec. period pulse will be generated while GATED is high...", uiTms);
					m_GPTCMode = 4;
					m_wSrcCtrl = 2;
					TextBox5.Text = "Generate pulse to GPTC out pin while GATED pin is high.";
					break;

				case 1:// 	Single Pulse Generation with trigger
					TextBox3.Text = String.Format("Wait trigger to generate a {0:n6} sec. period pulse...", uiTms);
					m_GPTCMode = 5;
					m_wSrcCtrl = 2;
					TextBox5.Text = "Generate pulse to GPTC out pin if trigger is comming from GATED pin.";
					break;

				case 2:// Single Pulse Generation with Re-trigger
					TextBox3.Text = String.Format("Wait retrigger to generate a {0:n6} sec. period pulse...", uiTms);
					m_GPTCMode = 6;
					m_wSrcCtrl = 2;
					TextBox5.Text = "Generate pulse to GPTC out pin if a trigger is comming from GATED pin.";
					break;
			}
		}

		/// <summary>
		/// Every entry stores its own register values before computing the text, so the shown rate
		/// always matches what a following Start sends to the card.
		/// </summary>
		private void ComboBox4_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			double dOutFreq, dDutyCycle;

			switch( ComboBox4.SelectedIndex )
			{
				default:	break;
				case 0:	// Continuous Pulse Train Generation with Gated
					m_GPTCMode = 8;
					m_wSrcCtrl = 2;
					m_dwLReg1_Val = 40000000;
					// The division is done in unsigned integers before the result becomes a
					// double: 80000000 / (40000000 + 40000000) = 1, shown as 1 Hz.
					dOutFreq = TIMEBASE/(m_dwLReg1_Val + m_dwLReg1_Val);	// Freq. = clock rate /(period + hi_period)
					TextBox6.Text = String.Format("Out rate: {0:n6} Hz, pulse train will be generated while GATED pin is high...", dOutFreq);
					TextBox7.Text = "Generate pulse train to GPTC/OUT pin while GATED pin is high.";
					break;

				case 1:	// 	Continuous Pulse Train Generation with gate/retrigger
					m_GPTCMode = 7;
					m_wSrcCtrl = 2;
					m_dwLReg1_Val = 40000000;
					dOutFreq = TIMEBASE/(m_dwLReg1_Val + m_dwLReg1_Val);	// Freq. = clock rate /(period + hi_period)
					TextBox6.Text = String.Format("Wait trigger to generate, out rate: {0:n6} Hz, pulse train...", dOutFreq);
					TextBox7.Text = "Generate pulse train to GPTC/OUT pin if trigger is comming from GPTC/GATED pin.";
					break;

				case 2:	// 	Continuous PWM Pulse Train Generation
					m_GPTCMode = 11;
					m_wSrcCtrl = 2;
					m_dwLReg1_Val = 20000000;
					m_dwLReg2_Val = 60000000;
					// This is the high part's share of the period in percent: 60000000 /
					// (20000000 + 60000000) * 100 = 75%.
					dDutyCycle =((double)m_dwLReg2_Val) / (m_dwLReg1_Val + m_dwLReg2_Val) * 100;
					// 80000000 / (20000000 + 60000000) = 1 Hz; together with the 75% duty cycle
					// above, this is the text shown for both PWM entries.
					dOutFreq = TIMEBASE/(m_dwLReg1_Val + m_dwLReg2_Val);	// Freq. = clock rate /(period + hi_period)
					TextBox6.Text = String.Format("Out rate: {0:n6} Hz, duty cycle: {1:n2}%, pulse train will be generated ...", dOutFreq, dDutyCycle);
					TextBox7.Text = "Generate PWM pulse train to GPTC/OUT pin while GATED pin is high.";
					break;

				case 3:	// 	Continuous PWM Pulse Train Generation with gate/retrigger
					m_GPTCMode = 10;
					m_wSrcCtrl = 2;
					m_dwLReg1_Val = 20000000;
					m_dwLReg2_Val = 60000000;
					dDutyCycle =((double)m_dwLReg2_Val) / (m_dwLReg1_Val + m_dwLReg2_Val) * 100;
					dOutFreq = TIMEBASE/(m_dwLReg1_Val + m_dwLReg2_Val);	// Freq. = clock rate /(period + hi_period)
					TextBox6.Text = String.Format("Wait trigger to generate, out rate: {0:n6} Hz, duty cycle: {1:n2}%, pulse train...", dOutFreq, dDutyCycle);
					TextBox7.Text = "Generate PWM pulse train to GPTC/OUT pin if trigger is comming from GPTC/GATED pin.";
					break;
			}
		}
		/// <summary>
		/// Only sets up state and the enabled controls; nothing is sent to the card until Button1
		/// is clicked, and Button1_Click sets the same values again before setup.
		/// </summary>
		private void RadioButton1_CheckedChanged(object sender, System.EventArgs e)
		{
			// Method 1
			// Simple Gated Event Count Mode
			//-------------------------------------------

			m_dwLReg1_Val = 0x7fffffff;
			m_dwLReg2_Val = 0;

			m_wSrcCtrl = 0;	// GPTC/GTAED.
			m_wPolCtrl = 0;	// rising edge.

			m_GPTCMode = 1;	// Gated Event Count Mode
			m_wSrcCtrl = 2;	// GPTC/GTAED.
			m_dwPulseCount = 1;

			// Index 0 enables only Button1 and turns off every combo box used by the other
			// methods.
			Update_UI(0);
		}

		/// <summary>
		/// The mode 2 set here is replaced by whichever measurement ComboBox2_SelectedIndexChanged
		/// selects.
		/// </summary>
		private void RadioButton2_CheckedChanged(object sender, System.EventArgs e)
		{
			// Method 2
			// Pulse Period Measurement Mode
			//--------------------------------------------

			m_dwLReg1_Val = 0;
			m_dwLReg2_Val = 0;

			m_wSrcCtrl = 0;	// GPTC/GTAED.
			m_wPolCtrl = 0;	// rising edge.

			m_GPTCMode = 2;	// Pulse period measurement Mode
			// Setting the index raises SelectedIndexChanged only if the index actually changes, so
			// the handler is also called below for the item the list already shows.
			ComboBox2.SelectedIndex = 0;

			Update_UI(1);
			ComboBox2_SelectedIndexChanged(ComboBox2, EventArgs.Empty);
		}

		private void RadioButton3_CheckedChanged(object sender, System.EventArgs e)
		{
			// Method 3
			// Single Pulse Generation Mode
			//-------------------------------------------

			m_dwLReg1_Val = 40000000;
			m_dwLReg2_Val = 0;

			m_wSrcCtrl = 0;	// GPTC/GTAED.
			m_wPolCtrl = 0;	// rising edge.

			m_GPTCMode = 2;
			// ComboBox3_SelectedIndexChanged, raised here if the index changes and called below in
			// any case, replaces the mode 2 set above with 4.
			ComboBox3.SelectedIndex = 0;

			Update_UI(2);
			ComboBox3_SelectedIndexChanged(ComboBox3, EventArgs.Empty);
		}

		/// <summary>
		/// Unlike the other radio handlers this one sets no mode and no combo index; the mode and
		/// register values come only from ComboBox4_SelectedIndexChanged, called at the end.
		/// </summary>
		private void RadioButton4_CheckedChanged(object sender, System.EventArgs e)
		{
			// Method 4
			// Pulse Train Generation Mode
			//-------------------------------------------

			m_dwLReg1_Val = 0;
			m_dwLReg2_Val = 0;

			m_wSrcCtrl = 0;	// GPTC/GTAED.
			m_wPolCtrl = 0;	// rising edge.
			m_dwPulseCount = 1;
    
			Update_UI(3);
			ComboBox4_SelectedIndexChanged(ComboBox4, EventArgs.Empty);
		}
    
		/// <summary>
		/// Indexes 0 to 3 match the four methods; each enables only that method's combo box and
		/// Start button, and the first three also set the combo text. Index 4 disables them all,
		/// and any other value changes nothing.
		/// </summary>
		public void Update_UI(int BlockIdx)
		{
			switch(BlockIdx)
			{
				case 0: // Method 1, Simple Gated Event Count Mode
					ComboBox2.Enabled = false;
					ComboBox3.Enabled = false;
					ComboBox4.Enabled = false;
					Button1.Enabled   = true;
					Button2.Enabled   = false;
					Button3.Enabled   = false;
					Button4.Enabled   = false;
					break;

				case 1: // 	Method 2, Pulse Period Measurement Mode
					ComboBox2.Enabled = true;
					ComboBox3.Enabled = false;
					ComboBox4.Enabled = false;
					Button1.Enabled   = false;
					Button2.Enabled   = true;
					Button3.Enabled   = false;
					Button4.Enabled   = false;
					ComboBox2.Text    = "Pulse Period Measurement";
					break;

				case 2: // 	Method 3, Single Pulse Generation Mode
					ComboBox2.Enabled = false;
					ComboBox3.Enabled = true;
					ComboBox4.Enabled = false;
					Button1.Enabled   = false;
					Button2.Enabled   = false;
					Button3.Enabled   = true;
					Button4.Enabled   = false;
					ComboBox3.Text    = "Single Gated Pulse Generation";
					break;

				case 3: // 	Method 4, Pulse Train Generation Mode
					ComboBox2.Enabled = false;
					ComboBox3.Enabled = false;
					ComboBox4.Enabled = true;
					Button1.Enabled   = false;
					Button2.Enabled   = false;
					Button3.Enabled   = false;
					Button4.Enabled   = true;
					ComboBox4.Text    = "Continuous Pulse Train Generation with Gated";
					break;

				case 4:
					ComboBox2.Enabled = false;
					ComboBox3.Enabled = false;
					ComboBox4.Enabled = false;
					Button1.Enabled   = false;
					Button2.Enabled   = false;
					Button3.Enabled   = false;
					Button4.Enabled   = false;
					break;

				default:
					break;
			}
		}

		/// <summary>
		/// Each tick polls the counter for the event-count method; the timer is started and stopped
		/// by Button1_Click.
		/// </summary>
		private void timer1_Tick(object sender, System.EventArgs e)
		{
			GPTC_Major_Process0();
		}

		private void timer2_Tick(object sender, System.EventArgs e)
		{
			GPTC_Major_Process1();
		}

		/// <summary>
		/// Reads the live count of the selected counter and shows it in decimal; the status
		/// returned by the read is not checked.
		/// </summary>
		public void GPTC_Major_Process0()
		{
			uint dwBuffer = 0;

			USBDASK.UD_GPTC_Read(m_hCard, m_wGPTCNo, out dwBuffer);
			// Display the current counter values
            TextBox2.Text = Convert.ToString(dwBuffer);

			return ;
		}

		/// <summary>
		/// Polled by timer2 while a measurement is armed; nothing happens until the status word
		/// exceeds 1.
		/// </summary>
		public void GPTC_Major_Process1()
		{
			ushort wStatus = 0;
			uint dwBuffer = 0;

			USBDASK.UD_GPTC_Status(m_hCard, m_wGPTCNo, out wStatus);
			// Once a result is ready the raw count is shown in hex and in seconds, e.g. 80000
			// ticks / 80000000 = 0.001000 sec. Modes other than 2, 3 and 9 leave the text as it
			// was.
			if( wStatus > 1 )
			{
				USBDASK.UD_GPTC_Read(m_hCard, m_wGPTCNo, out dwBuffer);
				switch( m_GPTCMode )
				{
					case 2:
						TextBox8.Text = String.Format("GPTC{0:d} Value: 0x{1:x}\nPulse Period: {2:f6} sec.", m_wGPTCNo, dwBuffer, (double)dwBuffer/TIMEBASE);
						break;
					case 3:
						TextBox8.Text = String.Format("GPTC{0:d} Value: 0x{1:x}\nPulse Width: {2:f6} sec.", m_wGPTCNo, dwBuffer, (double)dwBuffer/TIMEBASE);
						break;
					case 9:
						TextBox8.Text = String.Format("GPTC{0:d} Value: 0x{1:x}\nPulse Edge Separation: {2:f6} sec.", m_wGPTCNo, dwBuffer, (double)dwBuffer/TIMEBASE);
						break;
				}
				// Clearing the counter and resetting the flag and caption make the next Button2
				// click run a full setup for a new measurement.
				USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo);
				m_bRunning1 = 0;
				Button2.Text = "Start";
			}

			return ;
		}
		/// <summary>
		/// In the Stop branch, only the clear call's status is stored; it is never checked, so the
		/// button always returns to "Start".
		/// </summary>
		private void Button1_Click(object sender, System.EventArgs e)
		{
			short dwStatus = 0;
			// Method 1
			// Simple Gated Event Count Mode
			//-------------------------------------------
			if( m_bRunning0 == 1 )
			{
				dwStatus = USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo);

				Button1.Text = "Start";
				m_bRunning0 = 0;
				timer1.Enabled = false;	// stop the timer
			}
			else
			{
				m_dwLReg1_Val = 0x7fffffff;
				m_dwLReg2_Val = 0;

				m_wSrcCtrl = 0;	// GPTC/GTAED.
				m_wPolCtrl = 0;	// rising edge.

				m_GPTCMode = 1;	// GatedEventCounter Count Mode
				m_wSrcCtrl = 2;	// GPTC/GTAED.

				// Each of the three card calls stops the sequence at its first negative status,
				// shows the code and returns, leaving the flag at 0 and the caption at "Start".
				dwStatus = USBDASK.UD_GPTC_Setup(m_hCard, m_wGPTCNo, m_GPTCMode, m_wSrcCtrl, m_wPolCtrl, m_dwLReg1_Val, m_dwLReg2_Val, m_dwPulseCount);
				if( dwStatus < 0 )
				{
					System.Windows.Forms.MessageBox.Show(String.Format("UD_GPTC_Setup Error: {0}", dwStatus));
					return ;
				}
				// Disable GPTC counter.
				dwStatus = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 1, 0);
				if( dwStatus < 0 )
				{
					System.Windows.Forms.MessageBox.Show(String.Format("UD_GPTC_Control Error: {0}", dwStatus));
					return ;
				}
    			// Enable GPTC counting
				dwStatus = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 2, 1);
				if( dwStatus < 0 )
				{
					System.Windows.Forms.MessageBox.Show(String.Format("UD_GPTC_Control Error: {0}", dwStatus));
					return ;
				}

				// The timer starts only after all three calls succeed, so polling never reads a
				// counter that failed to start.
				timer1.Enabled = true;	// start the timer
				m_bRunning0 = 1;
				Button1.Text = "Stop";
			}
		}

		/// <summary>
		/// Start sends the mode, source and register values left by the radio and ComboBox2
		/// handlers, so the measurement chosen in ComboBox2 is the one the card runs.
		/// </summary>
		private void Button2_Click(object sender, System.EventArgs e)
		{
			short dwStatus = 0;
			// Method 2
			// Pulse Period Measurement Mode
			//-------------------------------------------
			if( m_bRunning1 == 1 )
			{
				dwStatus = USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo);

				m_bRunning1 = 0;
				Button2.Text = "Start";
				timer2.Enabled = false;	// stop the timer
			}
			else
			{
				// Unlike Button1_Click, this passes the shared fields unchanged, so whichever
				// handler ran last decides the configuration.
				dwStatus = USBDASK.UD_GPTC_Setup(m_hCard, m_wGPTCNo, m_GPTCMode, m_wSrcCtrl, m_wPolCtrl, m_dwLReg1_Val, m_dwLReg2_Val, m_dwPulseCount);
				if( dwStatus < 0 )
				{
					System.Windows.Forms.MessageBox.Show(String.Format("GPTC_Setup Error: {0}", dwStatus));
					return;
				}
				// Enable GPTC counter.
				dwStatus = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 1, 1);
				if( dwStatus < 0 )
				{
					System.Windows.Forms.MessageBox.Show(String.Format("GPTC_Control Error: {0}", dwStatus));
					return;
				}
				// Enable GPTC counting
				dwStatus = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 2, 1);
				if( dwStatus < 0 )
				{
					System.Windows.Forms.MessageBox.Show(String.Format("GPTC_Control Error: {0}", dwStatus));
					return;
				}
				// The timer is started once the counter is armed, so a failed step leaves it off.
				timer2.Enabled = true;	// start the timer
				m_bRunning1 = 1;
				Button2.Text = "Stop";
			}
		}

		/// <summary>
		/// No timer is involved: the pulse is produced by the card, and the button only sets up,
		/// starts or clears the counter.
		/// </summary>
		private void Button3_Click(object sender, System.EventArgs e)
		{
			short dwStatus = 0;
			// Method 3
			// Single Pulse Generation Mode
			//-------------------------------------------
			if( m_bRunning2 == 1 )
			{
				dwStatus = USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo);

				m_bRunning2 = 0;
				Button3.Text = "Start";
			}
			else
			{
				// Uses the mode ComboBox3 stored (4, 5 or 6) and the 40000000 register value from
				// RadioButton3_CheckedChanged.
				dwStatus = USBDASK.UD_GPTC_Setup(m_hCard, m_wGPTCNo, m_GPTCMode, m_wSrcCtrl, m_wPolCtrl, m_dwLReg1_Val, m_dwLReg2_Val, m_dwPulseCount);
				if( dwStatus < 0 )
				{
					System.Windows.Forms.MessageBox.Show(String.Format("GPTC_Setup Error: {0}", dwStatus));
					return;
				}
				// Enable GPTC counting
				dwStatus = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 2, 1);
				if( dwStatus < 0 )
				{
					System.Windows.Forms.MessageBox.Show(String.Format("GPTC_Control Error: {0}", dwStatus));
					return;
				}
				// The flag is set only when both calls succeed, so after a failure the next click
				// tries setup again instead of clearing.
				m_bRunning2 = 1;
				Button3.Text = "Stop";
			}
		}

		/// <summary>
		/// Works like Button3_Click, but the mode (8, 7, 11 or 10) and register values come from
		/// ComboBox4_SelectedIndexChanged.
		/// </summary>
		private void Button4_Click(object sender, System.EventArgs e)
		{
			short dwStatus = 0;
			// Method 4
			// Pulse Train Generation Mode
			//-------------------------------------------
			if( m_bRunning3 == 1 )
			{
				dwStatus = USBDASK.UD_GPTC_Clear(m_hCard, m_wGPTCNo);

				m_bRunning3 = 0;
				Button4.Text = "Start";
			}
			else
			{
				dwStatus = USBDASK.UD_GPTC_Setup(m_hCard, m_wGPTCNo, m_GPTCMode, m_wSrcCtrl, m_wPolCtrl, m_dwLReg1_Val, m_dwLReg2_Val, m_dwPulseCount);
				if( dwStatus < 0 )
				{
					System.Windows.Forms.MessageBox.Show(String.Format("GPTC_Setup Error: {0}", dwStatus));
					return;
				}
				// Enable GPTC counting
				dwStatus = USBDASK.UD_GPTC_Control(m_hCard, m_wGPTCNo, 2, 1);
				if( dwStatus < 0 )
				{
					System.Windows.Forms.MessageBox.Show(String.Format("GPTC_Control Error: {0}", dwStatus));
					return;
				}
				m_bRunning3 = 1;
				Button4.Text = "Stop";
			}
		}

		/// <summary>
		/// Registers the card only when SetModuleID has replaced the 65535 value; otherwise the
		/// form opens without a card handle.
		/// </summary>
		private void Form1_Load(object sender, System.EventArgs e)
		{
			short retval;
			// register device.
			if( wSelModuleID == 65535 )
				return;
			// A negative return is an error code and closes the form; a non-negative return is the
			// card handle.
			retval = USBDASK.UD_Register_Card( wSelModuleType, wSelModuleID );
			if( retval < 0 )
			{
				System.Windows.Forms.MessageBox.Show("UD_Register_Card() Fail, Code:" + retval.ToString() );
				Close();
				return;
			}
			m_hCard = (ushort)retval;
			//--GPTC module init.
			USBDASK.UD_DIO_1902_Config(m_hCard, 1, 16);

			// These assignments only set the displayed text; no handler reads TextBox1, and the
			// counter number stays 0 until ComboBox1 raises its selection event.
			TextBox1.Text = "&H7fffffff" ;
			ComboBox1.Text = "GPTC#0" ;
			RadioButton1.Enabled = true;
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// The card is released only on an explicit dispose, before the designer components and
			// the base form.
			if( disposing )
			{
				// Called with m_hCard even when Form1_Load skipped registration and the handle is
				// still 0.
				USBDASK.UD_Release_Card(m_hCard);
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
            this.Label1 = new System.Windows.Forms.Label();
            this.ComboBox1 = new System.Windows.Forms.ComboBox();
            this.RadioButton1 = new System.Windows.Forms.RadioButton();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.TextBox2 = new System.Windows.Forms.TextBox();
            this.TextBox1 = new System.Windows.Forms.TextBox();
            this.Label3 = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.Button1 = new System.Windows.Forms.Button();
            this.RadioButton2 = new System.Windows.Forms.RadioButton();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.TextBox8 = new System.Windows.Forms.TextBox();
            this.TextBox4 = new System.Windows.Forms.TextBox();
            this.ComboBox2 = new System.Windows.Forms.ComboBox();
            this.Button2 = new System.Windows.Forms.Button();
            this.RadioButton3 = new System.Windows.Forms.RadioButton();
            this.GroupBox3 = new System.Windows.Forms.GroupBox();
            this.TextBox5 = new System.Windows.Forms.TextBox();
            this.TextBox3 = new System.Windows.Forms.TextBox();
            this.ComboBox3 = new System.Windows.Forms.ComboBox();
            this.Button3 = new System.Windows.Forms.Button();
            this.RadioButton4 = new System.Windows.Forms.RadioButton();
            this.GroupBox4 = new System.Windows.Forms.GroupBox();
            this.TextBox7 = new System.Windows.Forms.TextBox();
            this.TextBox6 = new System.Windows.Forms.TextBox();
            this.ComboBox4 = new System.Windows.Forms.ComboBox();
            this.Button4 = new System.Windows.Forms.Button();
            this.timer1 = new System.Windows.Forms.Timer(this.components);
            this.timer2 = new System.Windows.Forms.Timer(this.components);
            this.GroupBox1.SuspendLayout();
            this.GroupBox2.SuspendLayout();
            this.GroupBox3.SuspendLayout();
            this.GroupBox4.SuspendLayout();
            this.SuspendLayout();
            // 
            // Label1
            // 
            this.Label1.AutoSize = true;
            this.Label1.Location = new System.Drawing.Point(24, 25);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(87, 12);
            this.Label1.TabIndex = 1;
            this.Label1.Text = "Select the GPTC :";
            // 
            // ComboBox1
            // 
            this.ComboBox1.FormattingEnabled = true;
            this.ComboBox1.Items.AddRange(new object[] {
            "GPTC#0",
            "GPTC#2"});
            this.ComboBox1.Location = new System.Drawing.Point(114, 22);
            this.ComboBox1.Name = "ComboBox1";
            this.ComboBox1.Size = new System.Drawing.Size(169, 20);
            this.ComboBox1.TabIndex = 2;
            this.ComboBox1.SelectedIndexChanged += new System.EventHandler(this.ComboBox1_SelectedIndexChanged);
            // 
            // RadioButton1
            // 
            this.RadioButton1.AutoSize = true;
            this.RadioButton1.Location = new System.Drawing.Point(26, 48);
            this.RadioButton1.Name = "RadioButton1";
            this.RadioButton1.Size = new System.Drawing.Size(177, 16);
            this.RadioButton1.TabIndex = 14;
            this.RadioButton1.Text = "Simple Gated Event Count Mode";
            this.RadioButton1.UseVisualStyleBackColor = true;
            this.RadioButton1.CheckedChanged += new System.EventHandler(this.RadioButton1_CheckedChanged);
            // 
            // GroupBox1
            // 
            this.GroupBox1.Controls.Add(this.TextBox2);
            this.GroupBox1.Controls.Add(this.TextBox1);
            this.GroupBox1.Controls.Add(this.Label3);
            this.GroupBox1.Controls.Add(this.Label2);
            this.GroupBox1.Controls.Add(this.Button1);
            this.GroupBox1.Location = new System.Drawing.Point(26, 69);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(258, 208);
            this.GroupBox1.TabIndex = 15;
            this.GroupBox1.TabStop = false;
            // 
            // TextBox2
            // 
            this.TextBox2.Location = new System.Drawing.Point(95, 64);
            this.TextBox2.Name = "TextBox2";
            this.TextBox2.Size = new System.Drawing.Size(100, 22);
            this.TextBox2.TabIndex = 13;
            // 
            // TextBox1
            // 
            this.TextBox1.Location = new System.Drawing.Point(95, 26);
            this.TextBox1.Name = "TextBox1";
            this.TextBox1.Size = new System.Drawing.Size(100, 22);
            this.TextBox1.TabIndex = 12;
            // 
            // Label3
            // 
            this.Label3.AutoSize = true;
            this.Label3.Location = new System.Drawing.Point(12, 67);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(77, 12);
            this.Label3.TabIndex = 11;
            this.Label3.Text = "Current Status :";
            // 
            // Label2
            // 
            this.Label2.AutoSize = true;
            this.Label2.Location = new System.Drawing.Point(12, 29);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(70, 12);
            this.Label2.TabIndex = 10;
            this.Label2.Text = "Initial Count :";
            // 
            // Button1
            // 
            this.Button1.Location = new System.Drawing.Point(177, 163);
            this.Button1.Name = "Button1";
            this.Button1.Size = new System.Drawing.Size(75, 39);
            this.Button1.TabIndex = 9;
            this.Button1.Text = "Start";
            this.Button1.UseVisualStyleBackColor = true;
            this.Button1.Click += new System.EventHandler(this.Button1_Click);
            // 
            // RadioButton2
            // 
            this.RadioButton2.AutoSize = true;
            this.RadioButton2.Location = new System.Drawing.Point(301, 48);
            this.RadioButton2.Name = "RadioButton2";
            this.RadioButton2.Size = new System.Drawing.Size(142, 16);
            this.RadioButton2.TabIndex = 16;
            this.RadioButton2.Text = "Pulse Measurement Mode";
            this.RadioButton2.UseVisualStyleBackColor = true;
            this.RadioButton2.CheckedChanged += new System.EventHandler(this.RadioButton2_CheckedChanged);
            // 
            // GroupBox2
            // 
            this.GroupBox2.Controls.Add(this.TextBox8);
            this.GroupBox2.Controls.Add(this.TextBox4);
            this.GroupBox2.Controls.Add(this.ComboBox2);
            this.GroupBox2.Controls.Add(this.Button2);
            this.GroupBox2.Location = new System.Drawing.Point(301, 69);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Size = new System.Drawing.Size(299, 208);
            this.GroupBox2.TabIndex = 17;
            this.GroupBox2.TabStop = false;
            // 
            // TextBox8
            // 
            this.TextBox8.Location = new System.Drawing.Point(25, 67);
            this.TextBox8.Multiline = true;
            this.TextBox8.Name = "TextBox8";
            this.TextBox8.Size = new System.Drawing.Size(236, 37);
            this.TextBox8.TabIndex = 14;
            // 
            // TextBox4
            // 
            this.TextBox4.Location = new System.Drawing.Point(25, 119);
            this.TextBox4.Multiline = true;
            this.TextBox4.Name = "TextBox4";
            this.TextBox4.Size = new System.Drawing.Size(236, 37);
            this.TextBox4.TabIndex = 13;
            // 
            // ComboBox2
            // 
            this.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBox2.FormattingEnabled = true;
            this.ComboBox2.Items.AddRange(new object[] {
            "Pulse Period Measurement",
            "Pulse Width Measurement",
            "Pulse Edge Separation Measurement"});
            this.ComboBox2.Location = new System.Drawing.Point(25, 21);
            this.ComboBox2.Name = "ComboBox2";
            this.ComboBox2.Size = new System.Drawing.Size(236, 20);
            this.ComboBox2.TabIndex = 6;
            this.ComboBox2.SelectedIndexChanged += new System.EventHandler(this.ComboBox2_SelectedIndexChanged);
            // 
            // Button2
            // 
            this.Button2.Location = new System.Drawing.Point(218, 163);
            this.Button2.Name = "Button2";
            this.Button2.Size = new System.Drawing.Size(75, 39);
            this.Button2.TabIndex = 10;
            this.Button2.Text = "Start";
            this.Button2.UseVisualStyleBackColor = true;
            this.Button2.Click += new System.EventHandler(this.Button2_Click);
            // 
            // RadioButton3
            // 
            this.RadioButton3.AutoSize = true;
            this.RadioButton3.Location = new System.Drawing.Point(39, 323);
            this.RadioButton3.Name = "RadioButton3";
            this.RadioButton3.Size = new System.Drawing.Size(163, 16);
            this.RadioButton3.TabIndex = 18;
            this.RadioButton3.TabStop = true;
            this.RadioButton3.Text = "Single Pulse Generation Mode";
            this.RadioButton3.UseVisualStyleBackColor = true;
            this.RadioButton3.CheckedChanged += new System.EventHandler(this.RadioButton3_CheckedChanged);
            // 
            // GroupBox3
            // 
            this.GroupBox3.Controls.Add(this.TextBox5);
            this.GroupBox3.Controls.Add(this.TextBox3);
            this.GroupBox3.Controls.Add(this.ComboBox3);
            this.GroupBox3.Controls.Add(this.Button3);
            this.GroupBox3.Location = new System.Drawing.Point(33, 345);
            this.GroupBox3.Name = "GroupBox3";
            this.GroupBox3.Size = new System.Drawing.Size(250, 191);
            this.GroupBox3.TabIndex = 19;
            this.GroupBox3.TabStop = false;
            // 
            // TextBox5
            // 
            this.TextBox5.Location = new System.Drawing.Point(24, 101);
            this.TextBox5.Multiline = true;
            this.TextBox5.Name = "TextBox5";
            this.TextBox5.Size = new System.Drawing.Size(196, 42);
            this.TextBox5.TabIndex = 13;
            // 
            // TextBox3
            // 
            this.TextBox3.Location = new System.Drawing.Point(24, 52);
            this.TextBox3.Multiline = true;
            this.TextBox3.Name = "TextBox3";
            this.TextBox3.Size = new System.Drawing.Size(196, 38);
            this.TextBox3.TabIndex = 12;
            // 
            // ComboBox3
            // 
            this.ComboBox3.FormattingEnabled = true;
            this.ComboBox3.Items.AddRange(new object[] {
            "Single Gated Pulse Generation",
            "Single Pulse Generation with trigger",
            "Single Pulse Generation with Re-trigger"});
            this.ComboBox3.Location = new System.Drawing.Point(24, 21);
            this.ComboBox3.Name = "ComboBox3";
            this.ComboBox3.Size = new System.Drawing.Size(196, 20);
            this.ComboBox3.TabIndex = 7;
            this.ComboBox3.SelectedIndexChanged += new System.EventHandler(this.ComboBox3_SelectedIndexChanged);
            // 
            // Button3
            // 
            this.Button3.Location = new System.Drawing.Point(169, 149);
            this.Button3.Name = "Button3";
            this.Button3.Size = new System.Drawing.Size(75, 36);
            this.Button3.TabIndex = 11;
            this.Button3.Text = "Start";
            this.Button3.UseVisualStyleBackColor = true;
            this.Button3.Click += new System.EventHandler(this.Button3_Click);
            // 
            // RadioButton4
            // 
            this.RadioButton4.AutoSize = true;
            this.RadioButton4.Location = new System.Drawing.Point(301, 323);
            this.RadioButton4.Name = "RadioButton4";
            this.RadioButton4.Size = new System.Drawing.Size(159, 16);
            this.RadioButton4.TabIndex = 20;
            this.RadioButton4.Text = "Pulse Train Generation Mode";
            this.RadioButton4.UseVisualStyleBackColor = true;
            this.RadioButton4.CheckedChanged += new System.EventHandler(this.RadioButton4_CheckedChanged);
            // 
            // GroupBox4
            // 
            this.GroupBox4.Controls.Add(this.TextBox7);
            this.GroupBox4.Controls.Add(this.TextBox6);
            this.GroupBox4.Controls.Add(this.ComboBox4);
            this.GroupBox4.Controls.Add(this.Button4);
            this.GroupBox4.Location = new System.Drawing.Point(301, 345);
            this.GroupBox4.Name = "GroupBox4";
            this.GroupBox4.Size = new System.Drawing.Size(299, 191);
            this.GroupBox4.TabIndex = 21;
            this.GroupBox4.TabStop = false;
            // 
            // TextBox7
            // 
            this.TextBox7.Location = new System.Drawing.Point(25, 101);
            this.TextBox7.Multiline = true;
            this.TextBox7.Name = "TextBox7";
            this.TextBox7.Size = new System.Drawing.Size(196, 42);
            this.TextBox7.TabIndex = 14;
            // 
            // TextBox6
            // 
            this.TextBox6.Location = new System.Drawing.Point(25, 52);
            this.TextBox6.Multiline = true;
            this.TextBox6.Name = "TextBox6";
            this.TextBox6.Size = new System.Drawing.Size(196, 38);
            this.TextBox6.TabIndex = 13;
            // 
            // ComboBox4
            // 
            this.ComboBox4.FormattingEnabled = true;
            this.ComboBox4.Items.AddRange(new object[] {
            "Continuous Pulse Train Generation with Gated",
            "Continuous Pulse Train Generation with trigger",
            "Continuous PWM Pulse Train Generation",
            "Continuous PWM Pulse Train Generation with trigger"});
            this.ComboBox4.Location = new System.Drawing.Point(25, 21);
            this.ComboBox4.Name = "ComboBox4";
            this.ComboBox4.Size = new System.Drawing.Size(187, 20);
            this.ComboBox4.TabIndex = 8;
            this.ComboBox4.SelectedIndexChanged += new System.EventHandler(this.ComboBox4_SelectedIndexChanged);
            // 
            // Button4
            // 
            this.Button4.Location = new System.Drawing.Point(218, 149);
            this.Button4.Name = "Button4";
            this.Button4.Size = new System.Drawing.Size(75, 36);
            this.Button4.TabIndex = 12;
            this.Button4.Text = "Start";
            this.Button4.UseVisualStyleBackColor = true;
            this.Button4.Click += new System.EventHandler(this.Button4_Click);
            // 
            // timer1
            // 
            this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
            // 
            // timer2
            // 
            this.timer2.Tick += new System.EventHandler(this.timer2_Tick);
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(612, 579);
            this.Controls.Add(this.RadioButton4);
            this.Controls.Add(this.GroupBox4);
            this.Controls.Add(this.RadioButton3);
            this.Controls.Add(this.GroupBox3);
            this.Controls.Add(this.RadioButton2);
            this.Controls.Add(this.GroupBox2);
            this.Controls.Add(this.RadioButton1);
            this.Controls.Add(this.GroupBox1);
            this.Controls.Add(this.ComboBox1);
            this.Controls.Add(this.Label1);
            this.Name = "Form1";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "gptc";
            this.Load += new System.EventHandler(this.Form1_Load);
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox1.PerformLayout();
            this.GroupBox2.ResumeLayout(false);
            this.GroupBox2.PerformLayout();
            this.GroupBox3.ResumeLayout(false);
            this.GroupBox3.PerformLayout();
            this.GroupBox4.ResumeLayout(false);
            this.GroupBox4.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

		}
		#endregion
	}
}

/*
 * Drives a 16-line digital output port, a 16-line digital input port and two counters through
 * static calls on Module1, always passing Module1.hCard and building or unpacking 16-bit masks
 * from rows of checkboxes. Each button handler packs checkbox states into a uint, taking bit n
 * from the control whose suffix is the hex digit n, or spreads a returned value back into
 * checkboxes. The text-box handlers first parse a 16-bit unsigned number. Change-of-state watching
 * has two modes that lock each other out and share hEvent: a timer that polls the event without
 * waiting, and a callback that re-registers itself after each change. Both modes end in
 * DisplayCOSData, which reads the latched input data and bumps the count shown in lbCOSLatchCount.
 */
namespace UD7230
{
    using System;
    using System.Drawing;
    using System.ComponentModel;
    using System.Windows.Forms;

	/// <summary>
	/// Summary description for MainDlg.
	/// </summary>
	public partial class MainDlg : Form
	{
        private System.Windows.Forms.CheckBox DOW0;
        private System.Windows.Forms.CheckBox DOW1;
        private System.Windows.Forms.CheckBox DOW2;
        private System.Windows.Forms.CheckBox DOW3;
        private System.Windows.Forms.CheckBox DOW4;
        private System.Windows.Forms.CheckBox DOW5;
        private System.Windows.Forms.CheckBox DOW6;
        private System.Windows.Forms.CheckBox DOW7;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        /// <summary>
        /// Read-back view of the output lines, filled by btnReadPort_Click and btnReadLine_Click.
        /// The same suffix rule maps DOR n to bit n.
        /// </summary>
        private System.Windows.Forms.CheckBox DOR7;
        private System.Windows.Forms.CheckBox DOR6;
        private System.Windows.Forms.CheckBox DOR5;
        private System.Windows.Forms.CheckBox DOR4;
        private System.Windows.Forms.CheckBox DOR3;
        private System.Windows.Forms.CheckBox DOR2;
        private System.Windows.Forms.CheckBox DOR1;
        private System.Windows.Forms.CheckBox DOR0;
        private System.Windows.Forms.Button btnDOWritePort;
        private System.Windows.Forms.Button btnDOWriteLine;
        private System.Windows.Forms.Button btnDOReadLine;
        private System.Windows.Forms.Button btnDOReadPort;
        private System.Windows.Forms.GroupBox groupBox1;
        /// <summary>
        /// Counter 0 options that btnCtr0_Click packs into bits 0 to 3 of the control word,
        /// together with Ctr0Pol.
        /// </summary>
        private System.Windows.Forms.CheckBox Ctr0RstFC;
        private System.Windows.Forms.CheckBox Ctr0RstREC;
        private System.Windows.Forms.CheckBox Ctr0EnFilter;
        private System.Windows.Forms.GroupBox groupBox2;
        /// <summary>
        /// Counter 1 options with the same bit layout, packed by btnCtr1_Click.
        /// </summary>
        private System.Windows.Forms.CheckBox Ctr1RstFC;
        private System.Windows.Forms.CheckBox Ctr1RstREC;
        private System.Windows.Forms.CheckBox Ctr1EnFilter;
        private System.Windows.Forms.Button btnCtr0;
        private System.Windows.Forms.Button btnCtr1;
        /// <summary>
        /// Counter data boxes are display only. btnCtrData0_Click and btnCtrData1_Click overwrite
        /// them with fresh text on each Get.
        /// </summary>
        private System.Windows.Forms.TextBox tbFreq0;
        private System.Windows.Forms.Button btnCtrData0;
        private System.Windows.Forms.GroupBox groupBox3;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.TextBox tbFreq1;
        private System.Windows.Forms.GroupBox groupBox4;
        private System.Windows.Forms.TextBox tbRisnum1;
        private System.Windows.Forms.TextBox tbRisnum0;
        private System.Windows.Forms.Button btnCtrData1;
        /// <summary>
        /// Minimum pulse width inputs. Each Set handler accepts only a plain decimal string that
        /// fits in a ushort and empties the box otherwise.
        /// </summary>
        private System.Windows.Forms.TextBox tbCtr0MinPW;
        private System.Windows.Forms.Button btnCtr0MinPW;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Label label7;
        private System.Windows.Forms.Label label8;
        private System.Windows.Forms.Button btnCtr1MinPW;
        private System.Windows.Forms.TextBox tbCtr1MinPW;
        private System.Windows.Forms.Button btnDOGetInitPtn;
        private System.Windows.Forms.Button btnDOSetInitPtn;
        private System.Windows.Forms.Label label9;
        /// <summary>
        /// Display-only row, written by btnDOGetInitPtn_Click with bit n going to suffix n.
        /// </summary>
        private System.Windows.Forms.CheckBox DOGetInitPtn7;
        private System.Windows.Forms.CheckBox DOGetInitPtn6;
        private System.Windows.Forms.CheckBox DOGetInitPtn5;
        private System.Windows.Forms.CheckBox DOGetInitPtn4;
        private System.Windows.Forms.CheckBox DOGetInitPtn3;
        private System.Windows.Forms.CheckBox DOGetInitPtn2;
        private System.Windows.Forms.CheckBox DOGetInitPtn1;
        private System.Windows.Forms.CheckBox DOGetInitPtn0;
        private System.Windows.Forms.Label label10;
        /// <summary>
        /// Read only by btnDOSetInitPtn_Click. A Set does not update the DOGetInitPtn row, so a Get
        /// is needed to see the value read back.
        /// </summary>
        private System.Windows.Forms.CheckBox DOSetInitPtn7;
        private System.Windows.Forms.CheckBox DOSetInitPtn6;
        private System.Windows.Forms.CheckBox DOSetInitPtn5;
        private System.Windows.Forms.CheckBox DOSetInitPtn4;
        private System.Windows.Forms.CheckBox DOSetInitPtn3;
        private System.Windows.Forms.CheckBox DOSetInitPtn2;
        private System.Windows.Forms.CheckBox DOSetInitPtn1;
        private System.Windows.Forms.CheckBox DOSetInitPtn0;
        private System.Windows.Forms.Button btnDIReadLine;
        private System.Windows.Forms.Button btnDIReadPort;
        private System.Windows.Forms.Label label11;
        /// <summary>
        /// Input line display, written by btnDIReadPort_Click and btnDIReadLine_Click. DI n shows
        /// bit n.
        /// </summary>
        private System.Windows.Forms.CheckBox DI7;
        private System.Windows.Forms.CheckBox DI6;
        private System.Windows.Forms.CheckBox DI5;
        private System.Windows.Forms.CheckBox DI4;
        private System.Windows.Forms.CheckBox DI3;
        private System.Windows.Forms.CheckBox DI2;
        private System.Windows.Forms.CheckBox DI1;
        private System.Windows.Forms.CheckBox DI0;
        private System.Windows.Forms.Label label12;
        private System.Windows.Forms.Label label13;
        private System.Windows.Forms.Button btnDIMinPW;
        private System.Windows.Forms.TextBox tbDIMinPW;
        private System.Windows.Forms.Button btnDISetFilterEn;
        private System.Windows.Forms.Label label14;
        /// <summary>
        /// Per-line filter enable bits that btnDISetFilterEn_Click sends as one word.
        /// </summary>
        private System.Windows.Forms.CheckBox DIFtrEn7;
        private System.Windows.Forms.CheckBox DIFtrEn6;
        private System.Windows.Forms.CheckBox DIFtrEn5;
        private System.Windows.Forms.CheckBox DIFtrEn4;
        private System.Windows.Forms.CheckBox DIFtrEn3;
        private System.Windows.Forms.CheckBox DIFtrEn2;
        private System.Windows.Forms.CheckBox DIFtrEn1;
        private System.Windows.Forms.CheckBox DIFtrEn0;
        private System.Windows.Forms.Label label15;
        /// <summary>
        /// Change-of-state mask source. COSMask reads these only when either monitoring mode
        /// starts, so edits made while a mode runs take effect only after a restart.
        /// </summary>
        private System.Windows.Forms.CheckBox DIMsk7;
        private System.Windows.Forms.CheckBox DIMsk6;
        private System.Windows.Forms.CheckBox DIMsk5;
        private System.Windows.Forms.CheckBox DIMsk4;
        private System.Windows.Forms.CheckBox DIMsk3;
        private System.Windows.Forms.CheckBox DIMsk2;
        private System.Windows.Forms.CheckBox DIMsk1;
        private System.Windows.Forms.CheckBox DIMsk0;
        private System.Windows.Forms.Label label16;
        /// <summary>
        /// Latched change-of-state data, refreshed by DisplayCOSData.
        /// </summary>
        private System.Windows.Forms.CheckBox COSLatchData7;
        private System.Windows.Forms.CheckBox COSLatchData6;
        private System.Windows.Forms.CheckBox COSLatchData5;
        private System.Windows.Forms.CheckBox COSLatchData4;
        private System.Windows.Forms.CheckBox COSLatchData3;
        private System.Windows.Forms.CheckBox COSLatchData2;
        private System.Windows.Forms.CheckBox COSLatchData1;
        private System.Windows.Forms.CheckBox COSLatchData0;
        private System.Windows.Forms.Button btnCheckCOS;
        private System.Windows.Forms.Panel panel1;
        /// <summary>
        /// Polls hEvent in timer mode. InitializeComponent sets no Interval, so the timer ticks at
        /// the WinForms default of 100 ms.
        /// </summary>
        private System.Windows.Forms.Timer tmCOS;
        /// <summary>
        /// Upper-row checkboxes for output bits 15 down to 8. Each other F–8 group below follows
        /// the same pattern for its own row.
        /// </summary>
        private System.Windows.Forms.CheckBox DOWF;
        private System.Windows.Forms.CheckBox DOWE;
        private System.Windows.Forms.CheckBox DOWD;
        private System.Windows.Forms.CheckBox DOWC;
        private System.Windows.Forms.CheckBox DOWB;
        private System.Windows.Forms.CheckBox DOWA;
        private System.Windows.Forms.CheckBox DOW9;
        private System.Windows.Forms.CheckBox DOW8;
        private System.Windows.Forms.CheckBox COSLatchDataF;
        private System.Windows.Forms.CheckBox COSLatchDataE;
        private System.Windows.Forms.CheckBox COSLatchDataD;
        private System.Windows.Forms.CheckBox COSLatchDataC;
        private System.Windows.Forms.CheckBox COSLatchDataB;
        private System.Windows.Forms.CheckBox COSLatchDataA;
        private System.Windows.Forms.CheckBox COSLatchData9;
        private System.Windows.Forms.CheckBox COSLatchData8;
        private System.Windows.Forms.CheckBox DIMskF;
        private System.Windows.Forms.CheckBox DIMskE;
        private System.Windows.Forms.CheckBox DIMskD;
        private System.Windows.Forms.CheckBox DIMskC;
        private System.Windows.Forms.CheckBox DIMskB;
        private System.Windows.Forms.CheckBox DIMskA;
        private System.Windows.Forms.CheckBox DIMsk9;
        private System.Windows.Forms.CheckBox DIMsk8;
        private System.Windows.Forms.CheckBox DORF;
        private System.Windows.Forms.CheckBox DORE;
        private System.Windows.Forms.CheckBox DORD;
        private System.Windows.Forms.CheckBox DORC;
        private System.Windows.Forms.CheckBox DORB;
        private System.Windows.Forms.CheckBox DORA;
        private System.Windows.Forms.CheckBox DOR9;
        private System.Windows.Forms.CheckBox DOR8;
        private System.Windows.Forms.CheckBox DOSetInitPtnF;
        private System.Windows.Forms.CheckBox DOSetInitPtnE;
        private System.Windows.Forms.CheckBox DOSetInitPtnD;
        private System.Windows.Forms.CheckBox DOSetInitPtnC;
        private System.Windows.Forms.CheckBox DOSetInitPtnB;
        private System.Windows.Forms.CheckBox DOSetInitPtnA;
        private System.Windows.Forms.CheckBox DOSetInitPtn9;
        private System.Windows.Forms.CheckBox DOSetInitPtn8;
        private System.Windows.Forms.CheckBox DOGetInitPtnF;
        private System.Windows.Forms.CheckBox DOGetInitPtnE;
        private System.Windows.Forms.CheckBox DOGetInitPtnD;
        private System.Windows.Forms.CheckBox DOGetInitPtnC;
        private System.Windows.Forms.CheckBox DOGetInitPtnB;
        private System.Windows.Forms.CheckBox DOGetInitPtnA;
        private System.Windows.Forms.CheckBox DOGetInitPtn9;
        private System.Windows.Forms.CheckBox DOGetInitPtn8;
        private System.Windows.Forms.CheckBox DIF;
        private System.Windows.Forms.CheckBox DIE;
        private System.Windows.Forms.CheckBox DID;
        private System.Windows.Forms.CheckBox DIC;
        private System.Windows.Forms.CheckBox DIB;
        private System.Windows.Forms.CheckBox DIA;
        private System.Windows.Forms.CheckBox DI9;
        private System.Windows.Forms.CheckBox DI8;
        private System.Windows.Forms.CheckBox DIFtrEnF;
        private System.Windows.Forms.CheckBox DIFtrEnE;
        private System.Windows.Forms.CheckBox DIFtrEnD;
        private System.Windows.Forms.CheckBox DIFtrEnC;
        private System.Windows.Forms.CheckBox DIFtrEnB;
        private System.Windows.Forms.CheckBox DIFtrEnA;
        private System.Windows.Forms.CheckBox DIFtrEn9;
        private System.Windows.Forms.CheckBox DIFtrEn8;
        private System.Windows.Forms.Label label18;
        private System.Windows.Forms.Label label17;
        /// <summary>
        /// The change-of-state count is stored only as this label's text. DisplayCOSData parses and
        /// increments it, and each mode start resets it to 0.
        /// </summary>
        private System.Windows.Forms.Label lbCOSLatchCount;
        private System.Windows.Forms.CheckBox Ctr0Pol;
        private System.Windows.Forms.CheckBox Ctr1Pol;
        private System.Windows.Forms.Label Label21;
        private System.Windows.Forms.Label label19;
        private System.Windows.Forms.Label label20;

        private System.Windows.Forms.Label label22;
        private System.Windows.Forms.Button btnCOSCallback;
        /// <summary>
        /// The same instance is handed to every register and cancel call in btnCOSCallback_Click
        /// and DisplayCOSData.
        /// </summary>
        private COSCallbackDelegate COSEvent; // cos notification event 

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;
        /// <summary>
        /// True while callback mode is active. btnCOSCallback_Click uses it to choose between start
        /// and stop, and DisplayCOSData re-registers the notification only while it is set.
        /// </summary>
        private bool DoCOSCallback = false;
        /// <summary>
        /// Also filled in callback mode. Each start overwrites it with the handle returned by
        /// UD_DI_SetCOSInterrupt32. Each stop passes a separate local, so this value is left as it
        /// was.
        /// </summary>
        private IntPtr hEvent; // cos event, polled by tmCOS

        /// <summary>
        /// InitializeComponent creates the controls and wires their events. The callback delegate
        /// is then created once and reused for every registration.
        /// </summary>
        public MainDlg()
        {
            InitializeComponent();

            // Kept in a field so the delegate lives as long as the form.
            COSEvent = new COSCallbackDelegate(COSCallback);
        }

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// disposing is false on the finalizer path, where other managed objects must not be
			// touched. components holds tmCOS, so disposing it also stops the timer.
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			
			// Runs on both paths so the Form releases its own window resources.
			base.Dispose( disposing );
		}
		/// <summary>
		/// Designer-built layout. It creates every control and places each bit row with the highest
		/// bit at the left and bit 0 or 8 at the right; only that rightmost box carries a d0 or d8
		/// caption. Click handlers and tmCOS.Tick are attached here, and tmCOS is added to
		/// components. Layout is suspended while controls are added and resumed at the end.
		/// </summary>
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
            this.DOW0 = new System.Windows.Forms.CheckBox();
            this.DOW1 = new System.Windows.Forms.CheckBox();
            this.DOW2 = new System.Windows.Forms.CheckBox();
            this.DOW3 = new System.Windows.Forms.CheckBox();
            this.DOW4 = new System.Windows.Forms.CheckBox();
            this.DOW5 = new System.Windows.Forms.CheckBox();
            this.DOW6 = new System.Windows.Forms.CheckBox();
            this.DOW7 = new System.Windows.Forms.CheckBox();
            this.label1 = new System.Windows.Forms.Label();
            this.label2 = new System.Windows.Forms.Label();
            this.DOR7 = new System.Windows.Forms.CheckBox();
            this.DOR6 = new System.Windows.Forms.CheckBox();
            this.DOR5 = new System.Windows.Forms.CheckBox();
            this.DOR4 = new System.Windows.Forms.CheckBox();
            this.DOR3 = new System.Windows.Forms.CheckBox();
            this.DOR2 = new System.Windows.Forms.CheckBox();
            this.DOR1 = new System.Windows.Forms.CheckBox();
            this.DOR0 = new System.Windows.Forms.CheckBox();
            this.btnDOWritePort = new System.Windows.Forms.Button();
            this.btnDOWriteLine = new System.Windows.Forms.Button();
            this.btnDOReadLine = new System.Windows.Forms.Button();
            this.btnDOReadPort = new System.Windows.Forms.Button();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.Ctr0Pol = new System.Windows.Forms.CheckBox();
            this.Ctr0RstFC = new System.Windows.Forms.CheckBox();
            this.Ctr0RstREC = new System.Windows.Forms.CheckBox();
            this.Ctr0EnFilter = new System.Windows.Forms.CheckBox();
            this.groupBox2 = new System.Windows.Forms.GroupBox();
            this.Ctr1Pol = new System.Windows.Forms.CheckBox();
            this.Ctr1RstFC = new System.Windows.Forms.CheckBox();
            this.Ctr1RstREC = new System.Windows.Forms.CheckBox();
            this.Ctr1EnFilter = new System.Windows.Forms.CheckBox();
            this.btnCtr0 = new System.Windows.Forms.Button();
            this.btnCtr1 = new System.Windows.Forms.Button();
            this.tbFreq0 = new System.Windows.Forms.TextBox();
            this.btnCtrData0 = new System.Windows.Forms.Button();
            this.groupBox3 = new System.Windows.Forms.GroupBox();
            this.label18 = new System.Windows.Forms.Label();
            this.label3 = new System.Windows.Forms.Label();
            this.tbRisnum0 = new System.Windows.Forms.TextBox();
            this.label4 = new System.Windows.Forms.Label();
            this.tbFreq1 = new System.Windows.Forms.TextBox();
            this.groupBox4 = new System.Windows.Forms.GroupBox();
            this.label17 = new System.Windows.Forms.Label();
            this.tbRisnum1 = new System.Windows.Forms.TextBox();
            this.btnCtrData1 = new System.Windows.Forms.Button();
            this.tbCtr0MinPW = new System.Windows.Forms.TextBox();
            this.btnCtr0MinPW = new System.Windows.Forms.Button();
            this.label5 = new System.Windows.Forms.Label();
            this.label6 = new System.Windows.Forms.Label();
            this.label7 = new System.Windows.Forms.Label();
            this.label8 = new System.Windows.Forms.Label();
            this.btnCtr1MinPW = new System.Windows.Forms.Button();
            this.tbCtr1MinPW = new System.Windows.Forms.TextBox();
            this.btnDOGetInitPtn = new System.Windows.Forms.Button();
            this.btnDOSetInitPtn = new System.Windows.Forms.Button();
            this.label9 = new System.Windows.Forms.Label();
            this.DOGetInitPtn7 = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtn6 = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtn5 = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtn4 = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtn3 = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtn2 = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtn1 = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtn0 = new System.Windows.Forms.CheckBox();
            this.label10 = new System.Windows.Forms.Label();
            this.DOSetInitPtn7 = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtn6 = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtn5 = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtn4 = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtn3 = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtn2 = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtn1 = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtn0 = new System.Windows.Forms.CheckBox();
            this.btnDIReadLine = new System.Windows.Forms.Button();
            this.btnDIReadPort = new System.Windows.Forms.Button();
            this.label11 = new System.Windows.Forms.Label();
            this.DI7 = new System.Windows.Forms.CheckBox();
            this.DI6 = new System.Windows.Forms.CheckBox();
            this.DI5 = new System.Windows.Forms.CheckBox();
            this.DI4 = new System.Windows.Forms.CheckBox();
            this.DI3 = new System.Windows.Forms.CheckBox();
            this.DI2 = new System.Windows.Forms.CheckBox();
            this.DI1 = new System.Windows.Forms.CheckBox();
            this.DI0 = new System.Windows.Forms.CheckBox();
            this.label12 = new System.Windows.Forms.Label();
            this.label13 = new System.Windows.Forms.Label();
            this.btnDIMinPW = new System.Windows.Forms.Button();
            this.tbDIMinPW = new System.Windows.Forms.TextBox();
            this.btnDISetFilterEn = new System.Windows.Forms.Button();
            this.label14 = new System.Windows.Forms.Label();
            this.DIFtrEn7 = new System.Windows.Forms.CheckBox();
            this.DIFtrEn6 = new System.Windows.Forms.CheckBox();
            this.DIFtrEn5 = new System.Windows.Forms.CheckBox();
            this.DIFtrEn4 = new System.Windows.Forms.CheckBox();
            this.DIFtrEn3 = new System.Windows.Forms.CheckBox();
            this.DIFtrEn2 = new System.Windows.Forms.CheckBox();
            this.DIFtrEn1 = new System.Windows.Forms.CheckBox();
            this.DIFtrEn0 = new System.Windows.Forms.CheckBox();
            this.label15 = new System.Windows.Forms.Label();
            this.DIMsk7 = new System.Windows.Forms.CheckBox();
            this.DIMsk6 = new System.Windows.Forms.CheckBox();
            this.DIMsk5 = new System.Windows.Forms.CheckBox();
            this.DIMsk4 = new System.Windows.Forms.CheckBox();
            this.DIMsk3 = new System.Windows.Forms.CheckBox();
            this.DIMsk2 = new System.Windows.Forms.CheckBox();
            this.DIMsk1 = new System.Windows.Forms.CheckBox();
            this.DIMsk0 = new System.Windows.Forms.CheckBox();
            this.label16 = new System.Windows.Forms.Label();
            this.COSLatchData7 = new System.Windows.Forms.CheckBox();
            this.COSLatchData6 = new System.Windows.Forms.CheckBox();
            this.COSLatchData5 = new System.Windows.Forms.CheckBox();
            this.COSLatchData4 = new System.Windows.Forms.CheckBox();
            this.COSLatchData3 = new System.Windows.Forms.CheckBox();
            this.COSLatchData2 = new System.Windows.Forms.CheckBox();
            this.COSLatchData1 = new System.Windows.Forms.CheckBox();
            this.COSLatchData0 = new System.Windows.Forms.CheckBox();
            this.btnCheckCOS = new System.Windows.Forms.Button();
            this.panel1 = new System.Windows.Forms.Panel();
            this.btnCOSCallback = new System.Windows.Forms.Button();
            this.label22 = new System.Windows.Forms.Label();
            this.lbCOSLatchCount = new System.Windows.Forms.Label();
            this.COSLatchDataF = new System.Windows.Forms.CheckBox();
            this.COSLatchDataE = new System.Windows.Forms.CheckBox();
            this.COSLatchDataD = new System.Windows.Forms.CheckBox();
            this.COSLatchDataC = new System.Windows.Forms.CheckBox();
            this.COSLatchDataB = new System.Windows.Forms.CheckBox();
            this.COSLatchDataA = new System.Windows.Forms.CheckBox();
            this.COSLatchData9 = new System.Windows.Forms.CheckBox();
            this.COSLatchData8 = new System.Windows.Forms.CheckBox();
            this.DIMskF = new System.Windows.Forms.CheckBox();
            this.DIMskE = new System.Windows.Forms.CheckBox();
            this.DIMskD = new System.Windows.Forms.CheckBox();
            this.DIMskC = new System.Windows.Forms.CheckBox();
            this.DIMskB = new System.Windows.Forms.CheckBox();
            this.DIMskA = new System.Windows.Forms.CheckBox();
            this.DIMsk9 = new System.Windows.Forms.CheckBox();
            this.DIMsk8 = new System.Windows.Forms.CheckBox();
            this.tmCOS = new System.Windows.Forms.Timer(this.components);
            this.DOWF = new System.Windows.Forms.CheckBox();
            this.DOWE = new System.Windows.Forms.CheckBox();
            this.DOWD = new System.Windows.Forms.CheckBox();
            this.DOWC = new System.Windows.Forms.CheckBox();
            this.DOWB = new System.Windows.Forms.CheckBox();
            this.DOWA = new System.Windows.Forms.CheckBox();
            this.DOW9 = new System.Windows.Forms.CheckBox();
            this.DOW8 = new System.Windows.Forms.CheckBox();
            this.DORF = new System.Windows.Forms.CheckBox();
            this.DORE = new System.Windows.Forms.CheckBox();
            this.DORD = new System.Windows.Forms.CheckBox();
            this.DORC = new System.Windows.Forms.CheckBox();
            this.DORB = new System.Windows.Forms.CheckBox();
            this.DORA = new System.Windows.Forms.CheckBox();
            this.DOR9 = new System.Windows.Forms.CheckBox();
            this.DOR8 = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtnF = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtnE = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtnD = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtnC = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtnB = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtnA = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtn9 = new System.Windows.Forms.CheckBox();
            this.DOSetInitPtn8 = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtnF = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtnE = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtnD = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtnC = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtnB = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtnA = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtn9 = new System.Windows.Forms.CheckBox();
            this.DOGetInitPtn8 = new System.Windows.Forms.CheckBox();
            this.DIF = new System.Windows.Forms.CheckBox();
            this.DIE = new System.Windows.Forms.CheckBox();
            this.DID = new System.Windows.Forms.CheckBox();
            this.DIC = new System.Windows.Forms.CheckBox();
            this.DIB = new System.Windows.Forms.CheckBox();
            this.DIA = new System.Windows.Forms.CheckBox();
            this.DI9 = new System.Windows.Forms.CheckBox();
            this.DI8 = new System.Windows.Forms.CheckBox();
            this.DIFtrEnF = new System.Windows.Forms.CheckBox();
            this.DIFtrEnE = new System.Windows.Forms.CheckBox();
            this.DIFtrEnD = new System.Windows.Forms.CheckBox();
            this.DIFtrEnC = new System.Windows.Forms.CheckBox();
            this.DIFtrEnB = new System.Windows.Forms.CheckBox();
            this.DIFtrEnA = new System.Windows.Forms.CheckBox();
            this.DIFtrEn9 = new System.Windows.Forms.CheckBox();
            this.DIFtrEn8 = new System.Windows.Forms.CheckBox();
            this.Label21 = new System.Windows.Forms.Label();
            this.label19 = new System.Windows.Forms.Label();
            this.label20 = new System.Windows.Forms.Label();
            this.groupBox1.SuspendLayout();
            this.groupBox2.SuspendLayout();
            this.groupBox3.SuspendLayout();
            this.groupBox4.SuspendLayout();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // DOW0
            // 
            this.DOW0.AutoSize = true;
            this.DOW0.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.DOW0.Location = new System.Drawing.Point(199, 39);
            this.DOW0.Name = "DOW0";
            this.DOW0.Size = new System.Drawing.Size(38, 16);
            this.DOW0.TabIndex = 0;
            this.DOW0.Text = "d0";
            this.DOW0.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DOW0.UseVisualStyleBackColor = true;
            // 
            // DOW1
            // 
            this.DOW1.AutoSize = true;
            this.DOW1.Location = new System.Drawing.Point(173, 40);
            this.DOW1.Name = "DOW1";
            this.DOW1.Size = new System.Drawing.Size(15, 14);
            this.DOW1.TabIndex = 1;
            this.DOW1.UseVisualStyleBackColor = true;
            // 
            // DOW2
            // 
            this.DOW2.AutoSize = true;
            this.DOW2.Location = new System.Drawing.Point(147, 40);
            this.DOW2.Name = "DOW2";
            this.DOW2.Size = new System.Drawing.Size(15, 14);
            this.DOW2.TabIndex = 2;
            this.DOW2.UseVisualStyleBackColor = true;
            // 
            // DOW3
            // 
            this.DOW3.AutoSize = true;
            this.DOW3.Location = new System.Drawing.Point(121, 40);
            this.DOW3.Name = "DOW3";
            this.DOW3.Size = new System.Drawing.Size(15, 14);
            this.DOW3.TabIndex = 3;
            this.DOW3.UseVisualStyleBackColor = true;
            // 
            // DOW4
            // 
            this.DOW4.AutoSize = true;
            this.DOW4.Location = new System.Drawing.Point(95, 40);
            this.DOW4.Name = "DOW4";
            this.DOW4.Size = new System.Drawing.Size(15, 14);
            this.DOW4.TabIndex = 4;
            this.DOW4.UseVisualStyleBackColor = true;
            // 
            // DOW5
            // 
            this.DOW5.AutoSize = true;
            this.DOW5.Location = new System.Drawing.Point(69, 40);
            this.DOW5.Name = "DOW5";
            this.DOW5.Size = new System.Drawing.Size(15, 14);
            this.DOW5.TabIndex = 5;
            this.DOW5.UseVisualStyleBackColor = true;
            // 
            // DOW6
            // 
            this.DOW6.AutoSize = true;
            this.DOW6.Location = new System.Drawing.Point(43, 40);
            this.DOW6.Name = "DOW6";
            this.DOW6.Size = new System.Drawing.Size(15, 14);
            this.DOW6.TabIndex = 6;
            this.DOW6.UseVisualStyleBackColor = true;
            // 
            // DOW7
            // 
            this.DOW7.AutoSize = true;
            this.DOW7.Location = new System.Drawing.Point(17, 40);
            this.DOW7.Name = "DOW7";
            this.DOW7.Size = new System.Drawing.Size(15, 14);
            this.DOW7.TabIndex = 7;
            this.DOW7.UseVisualStyleBackColor = true;
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.Location = new System.Drawing.Point(12, 9);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(70, 16);
            this.label1.TabIndex = 8;
            this.label1.Text = "DO Write";
            // 
            // label2
            // 
            this.label2.AutoSize = true;
            this.label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.Location = new System.Drawing.Point(12, 57);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(72, 16);
            this.label2.TabIndex = 17;
            this.label2.Text = "DO Read";
            // 
            // DOR7
            // 
            this.DOR7.AutoSize = true;
            this.DOR7.Location = new System.Drawing.Point(17, 88);
            this.DOR7.Name = "DOR7";
            this.DOR7.Size = new System.Drawing.Size(15, 14);
            this.DOR7.TabIndex = 16;
            this.DOR7.UseVisualStyleBackColor = true;
            // 
            // DOR6
            // 
            this.DOR6.AutoSize = true;
            this.DOR6.Location = new System.Drawing.Point(43, 88);
            this.DOR6.Name = "DOR6";
            this.DOR6.Size = new System.Drawing.Size(15, 14);
            this.DOR6.TabIndex = 15;
            this.DOR6.UseVisualStyleBackColor = true;
            // 
            // DOR5
            // 
            this.DOR5.AutoSize = true;
            this.DOR5.Location = new System.Drawing.Point(69, 88);
            this.DOR5.Name = "DOR5";
            this.DOR5.Size = new System.Drawing.Size(15, 14);
            this.DOR5.TabIndex = 14;
            this.DOR5.UseVisualStyleBackColor = true;
            // 
            // DOR4
            // 
            this.DOR4.AutoSize = true;
            this.DOR4.Location = new System.Drawing.Point(95, 88);
            this.DOR4.Name = "DOR4";
            this.DOR4.Size = new System.Drawing.Size(15, 14);
            this.DOR4.TabIndex = 13;
            this.DOR4.UseVisualStyleBackColor = true;
            // 
            // DOR3
            // 
            this.DOR3.AutoSize = true;
            this.DOR3.Location = new System.Drawing.Point(121, 88);
            this.DOR3.Name = "DOR3";
            this.DOR3.Size = new System.Drawing.Size(15, 14);
            this.DOR3.TabIndex = 12;
            this.DOR3.UseVisualStyleBackColor = true;
            // 
            // DOR2
            // 
            this.DOR2.AutoSize = true;
            this.DOR2.Location = new System.Drawing.Point(147, 88);
            this.DOR2.Name = "DOR2";
            this.DOR2.Size = new System.Drawing.Size(15, 14);
            this.DOR2.TabIndex = 11;
            this.DOR2.UseVisualStyleBackColor = true;
            // 
            // DOR1
            // 
            this.DOR1.AutoSize = true;
            this.DOR1.Location = new System.Drawing.Point(173, 88);
            this.DOR1.Name = "DOR1";
            this.DOR1.Size = new System.Drawing.Size(15, 14);
            this.DOR1.TabIndex = 10;
            this.DOR1.UseVisualStyleBackColor = true;
            // 
            // DOR0
            // 
            this.DOR0.AutoSize = true;
            this.DOR0.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.DOR0.Location = new System.Drawing.Point(199, 87);
            this.DOR0.Name = "DOR0";
            this.DOR0.Size = new System.Drawing.Size(38, 16);
            this.DOR0.TabIndex = 9;
            this.DOR0.Text = "d0";
            this.DOR0.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DOR0.UseVisualStyleBackColor = true;
            // 
            // btnDOWritePort
            // 
            this.btnDOWritePort.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnDOWritePort.Location = new System.Drawing.Point(244, 28);
            this.btnDOWritePort.Name = "btnDOWritePort";
            this.btnDOWritePort.Size = new System.Drawing.Size(80, 23);
            this.btnDOWritePort.TabIndex = 18;
            this.btnDOWritePort.Text = "Write Port";
            this.btnDOWritePort.UseVisualStyleBackColor = true;
            this.btnDOWritePort.Click += new System.EventHandler(this.btnWritePort_Click);
            // 
            // btnDOWriteLine
            // 
            this.btnDOWriteLine.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnDOWriteLine.Location = new System.Drawing.Point(330, 28);
            this.btnDOWriteLine.Name = "btnDOWriteLine";
            this.btnDOWriteLine.Size = new System.Drawing.Size(80, 23);
            this.btnDOWriteLine.TabIndex = 19;
            this.btnDOWriteLine.Text = "Write Line";
            this.btnDOWriteLine.UseVisualStyleBackColor = true;
            this.btnDOWriteLine.Click += new System.EventHandler(this.btnWriteLine_Click);
            // 
            // btnDOReadLine
            // 
            this.btnDOReadLine.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnDOReadLine.Location = new System.Drawing.Point(330, 76);
            this.btnDOReadLine.Name = "btnDOReadLine";
            this.btnDOReadLine.Size = new System.Drawing.Size(80, 23);
            this.btnDOReadLine.TabIndex = 21;
            this.btnDOReadLine.Text = "Read Line";
            this.btnDOReadLine.UseVisualStyleBackColor = true;
            this.btnDOReadLine.Click += new System.EventHandler(this.btnReadLine_Click);
            // 
            // btnDOReadPort
            // 
            this.btnDOReadPort.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnDOReadPort.Location = new System.Drawing.Point(244, 76);
            this.btnDOReadPort.Name = "btnDOReadPort";
            this.btnDOReadPort.Size = new System.Drawing.Size(80, 23);
            this.btnDOReadPort.TabIndex = 20;
            this.btnDOReadPort.Text = "Read Port";
            this.btnDOReadPort.UseVisualStyleBackColor = true;
            this.btnDOReadPort.Click += new System.EventHandler(this.btnReadPort_Click);
            // 
            // groupBox1
            // 
            this.groupBox1.Controls.Add(this.Ctr0Pol);
            this.groupBox1.Controls.Add(this.Ctr0RstFC);
            this.groupBox1.Controls.Add(this.Ctr0RstREC);
            this.groupBox1.Controls.Add(this.Ctr0EnFilter);
            this.groupBox1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.groupBox1.Location = new System.Drawing.Point(17, 210);
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.Size = new System.Drawing.Size(187, 100);
            this.groupBox1.TabIndex = 22;
            this.groupBox1.TabStop = false;
            this.groupBox1.Text = "Counter 0 Control";
            // 
            // Ctr0Pol
            // 
            this.Ctr0Pol.AutoSize = true;
            this.Ctr0Pol.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.Ctr0Pol.Location = new System.Drawing.Point(9, 78);
            this.Ctr0Pol.Name = "Ctr0Pol";
            this.Ctr0Pol.Size = new System.Drawing.Size(112, 19);
            this.Ctr0Pol.TabIndex = 3;
            this.Ctr0Pol.Text = "Counter Polarity";
            this.Ctr0Pol.UseVisualStyleBackColor = true;
            // 
            // Ctr0RstFC
            // 
            this.Ctr0RstFC.AutoSize = true;
            this.Ctr0RstFC.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.Ctr0RstFC.Location = new System.Drawing.Point(9, 59);
            this.Ctr0RstFC.Name = "Ctr0RstFC";
            this.Ctr0RstFC.Size = new System.Drawing.Size(164, 19);
            this.Ctr0RstFC.TabIndex = 2;
            this.Ctr0RstFC.Text = "Reset Frequency Counter";
            this.Ctr0RstFC.UseVisualStyleBackColor = true;
            // 
            // Ctr0RstREC
            // 
            this.Ctr0RstREC.AutoSize = true;
            this.Ctr0RstREC.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.Ctr0RstREC.Location = new System.Drawing.Point(9, 39);
            this.Ctr0RstREC.Name = "Ctr0RstREC";
            this.Ctr0RstREC.Size = new System.Drawing.Size(174, 19);
            this.Ctr0RstREC.TabIndex = 1;
            this.Ctr0RstREC.Text = "Reset Rising Edge Counter";
            this.Ctr0RstREC.UseVisualStyleBackColor = true;
            // 
            // Ctr0EnFilter
            // 
            this.Ctr0EnFilter.AutoSize = true;
            this.Ctr0EnFilter.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.Ctr0EnFilter.Location = new System.Drawing.Point(9, 19);
            this.Ctr0EnFilter.Name = "Ctr0EnFilter";
            this.Ctr0EnFilter.Size = new System.Drawing.Size(95, 19);
            this.Ctr0EnFilter.TabIndex = 0;
            this.Ctr0EnFilter.Text = "Filter Enable";
            this.Ctr0EnFilter.UseVisualStyleBackColor = true;
            // 
            // groupBox2
            // 
            this.groupBox2.Controls.Add(this.Ctr1Pol);
            this.groupBox2.Controls.Add(this.Ctr1RstFC);
            this.groupBox2.Controls.Add(this.Ctr1RstREC);
            this.groupBox2.Controls.Add(this.Ctr1EnFilter);
            this.groupBox2.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.groupBox2.Location = new System.Drawing.Point(225, 210);
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.Size = new System.Drawing.Size(188, 100);
            this.groupBox2.TabIndex = 23;
            this.groupBox2.TabStop = false;
            this.groupBox2.Text = "Counter 1 Control";
            // 
            // Ctr1Pol
            // 
            this.Ctr1Pol.AutoSize = true;
            this.Ctr1Pol.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.Ctr1Pol.Location = new System.Drawing.Point(9, 78);
            this.Ctr1Pol.Name = "Ctr1Pol";
            this.Ctr1Pol.Size = new System.Drawing.Size(112, 19);
            this.Ctr1Pol.TabIndex = 4;
            this.Ctr1Pol.Text = "Counter Polarity";
            this.Ctr1Pol.UseVisualStyleBackColor = true;
            // 
            // Ctr1RstFC
            // 
            this.Ctr1RstFC.AutoSize = true;
            this.Ctr1RstFC.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.Ctr1RstFC.Location = new System.Drawing.Point(9, 59);
            this.Ctr1RstFC.Name = "Ctr1RstFC";
            this.Ctr1RstFC.Size = new System.Drawing.Size(164, 19);
            this.Ctr1RstFC.TabIndex = 2;
            this.Ctr1RstFC.Text = "Reset Frequency Counter";
            this.Ctr1RstFC.UseVisualStyleBackColor = true;
            // 
            // Ctr1RstREC
            // 
            this.Ctr1RstREC.AutoSize = true;
            this.Ctr1RstREC.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.Ctr1RstREC.Location = new System.Drawing.Point(9, 39);
            this.Ctr1RstREC.Name = "Ctr1RstREC";
            this.Ctr1RstREC.Size = new System.Drawing.Size(174, 19);
            this.Ctr1RstREC.TabIndex = 1;
            this.Ctr1RstREC.Text = "Reset Rising Edge Counter";
            this.Ctr1RstREC.UseVisualStyleBackColor = true;
            // 
            // Ctr1EnFilter
            // 
            this.Ctr1EnFilter.AutoSize = true;
            this.Ctr1EnFilter.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.Ctr1EnFilter.Location = new System.Drawing.Point(9, 19);
            this.Ctr1EnFilter.Name = "Ctr1EnFilter";
            this.Ctr1EnFilter.Size = new System.Drawing.Size(95, 19);
            this.Ctr1EnFilter.TabIndex = 0;
            this.Ctr1EnFilter.Text = "Filter Enable";
            this.Ctr1EnFilter.UseVisualStyleBackColor = true;
            // 
            // btnCtr0
            // 
            this.btnCtr0.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnCtr0.Location = new System.Drawing.Point(151, 316);
            this.btnCtr0.Name = "btnCtr0";
            this.btnCtr0.Size = new System.Drawing.Size(49, 23);
            this.btnCtr0.TabIndex = 24;
            this.btnCtr0.Text = "Set";
            this.btnCtr0.UseVisualStyleBackColor = true;
            this.btnCtr0.Click += new System.EventHandler(this.btnCtr0_Click);
            // 
            // btnCtr1
            // 
            this.btnCtr1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnCtr1.Location = new System.Drawing.Point(361, 316);
            this.btnCtr1.Name = "btnCtr1";
            this.btnCtr1.Size = new System.Drawing.Size(49, 23);
            this.btnCtr1.TabIndex = 25;
            this.btnCtr1.Text = "Set";
            this.btnCtr1.UseVisualStyleBackColor = true;
            this.btnCtr1.Click += new System.EventHandler(this.btnCtr1_Click);
            // 
            // tbFreq0
            // 
            this.tbFreq0.Location = new System.Drawing.Point(23, 61);
            this.tbFreq0.Name = "tbFreq0";
            this.tbFreq0.Size = new System.Drawing.Size(100, 21);
            this.tbFreq0.TabIndex = 26;
            this.tbFreq0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // btnCtrData0
            // 
            this.btnCtrData0.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnCtrData0.Location = new System.Drawing.Point(151, 454);
            this.btnCtrData0.Name = "btnCtrData0";
            this.btnCtrData0.Size = new System.Drawing.Size(49, 23);
            this.btnCtrData0.TabIndex = 27;
            this.btnCtrData0.Text = "Get";
            this.btnCtrData0.UseVisualStyleBackColor = true;
            this.btnCtrData0.Click += new System.EventHandler(this.btnCtrData0_Click);
            // 
            // groupBox3
            // 
            this.groupBox3.Controls.Add(this.label18);
            this.groupBox3.Controls.Add(this.label3);
            this.groupBox3.Controls.Add(this.tbRisnum0);
            this.groupBox3.Controls.Add(this.tbFreq0);
            this.groupBox3.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.groupBox3.Location = new System.Drawing.Point(35, 348);
            this.groupBox3.Name = "groupBox3";
            this.groupBox3.Size = new System.Drawing.Size(169, 100);
            this.groupBox3.TabIndex = 28;
            this.groupBox3.TabStop = false;
            this.groupBox3.Text = "Counter 0 Data";
            // 
            // label18
            // 
            this.label18.AutoSize = true;
            this.label18.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.label18.Location = new System.Drawing.Point(128, 30);
            this.label18.Name = "label18";
            this.label18.Size = new System.Drawing.Size(39, 15);
            this.label18.TabIndex = 32;
            this.label18.Text = "0<->1";
            // 
            // label3
            // 
            this.label3.AutoSize = true;
            this.label3.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.label3.Location = new System.Drawing.Point(128, 64);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(22, 15);
            this.label3.TabIndex = 29;
            this.label3.Text = "Hz";
            // 
            // tbRisnum0
            // 
            this.tbRisnum0.Location = new System.Drawing.Point(23, 27);
            this.tbRisnum0.Name = "tbRisnum0";
            this.tbRisnum0.Size = new System.Drawing.Size(100, 21);
            this.tbRisnum0.TabIndex = 26;
            this.tbRisnum0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // label4
            // 
            this.label4.AutoSize = true;
            this.label4.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.label4.Location = new System.Drawing.Point(128, 64);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(22, 15);
            this.label4.TabIndex = 30;
            this.label4.Text = "Hz";
            // 
            // tbFreq1
            // 
            this.tbFreq1.Location = new System.Drawing.Point(23, 61);
            this.tbFreq1.Name = "tbFreq1";
            this.tbFreq1.Size = new System.Drawing.Size(100, 21);
            this.tbFreq1.TabIndex = 27;
            this.tbFreq1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // groupBox4
            // 
            this.groupBox4.Controls.Add(this.label17);
            this.groupBox4.Controls.Add(this.label4);
            this.groupBox4.Controls.Add(this.tbRisnum1);
            this.groupBox4.Controls.Add(this.tbFreq1);
            this.groupBox4.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.groupBox4.Location = new System.Drawing.Point(244, 348);
            this.groupBox4.Name = "groupBox4";
            this.groupBox4.Size = new System.Drawing.Size(169, 100);
            this.groupBox4.TabIndex = 32;
            this.groupBox4.TabStop = false;
            this.groupBox4.Text = "Counter 1 Data";
            // 
            // label17
            // 
            this.label17.AutoSize = true;
            this.label17.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.label17.Location = new System.Drawing.Point(128, 30);
            this.label17.Name = "label17";
            this.label17.Size = new System.Drawing.Size(39, 15);
            this.label17.TabIndex = 31;
            this.label17.Text = "0<->1";
            // 
            // tbRisnum1
            // 
            this.tbRisnum1.Location = new System.Drawing.Point(23, 27);
            this.tbRisnum1.Name = "tbRisnum1";
            this.tbRisnum1.Size = new System.Drawing.Size(100, 21);
            this.tbRisnum1.TabIndex = 27;
            this.tbRisnum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // btnCtrData1
            // 
            this.btnCtrData1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnCtrData1.Location = new System.Drawing.Point(361, 454);
            this.btnCtrData1.Name = "btnCtrData1";
            this.btnCtrData1.Size = new System.Drawing.Size(49, 23);
            this.btnCtrData1.TabIndex = 31;
            this.btnCtrData1.Text = "Get";
            this.btnCtrData1.UseVisualStyleBackColor = true;
            this.btnCtrData1.Click += new System.EventHandler(this.btnCtrData1_Click);
            // 
            // tbCtr0MinPW
            // 
            this.tbCtr0MinPW.Location = new System.Drawing.Point(42, 511);
            this.tbCtr0MinPW.Name = "tbCtr0MinPW";
            this.tbCtr0MinPW.Size = new System.Drawing.Size(123, 20);
            this.tbCtr0MinPW.TabIndex = 33;
            this.tbCtr0MinPW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // btnCtr0MinPW
            // 
            this.btnCtr0MinPW.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnCtr0MinPW.Location = new System.Drawing.Point(151, 537);
            this.btnCtr0MinPW.Name = "btnCtr0MinPW";
            this.btnCtr0MinPW.Size = new System.Drawing.Size(49, 23);
            this.btnCtr0MinPW.TabIndex = 34;
            this.btnCtr0MinPW.Text = "Set";
            this.btnCtr0MinPW.UseVisualStyleBackColor = true;
            this.btnCtr0MinPW.Click += new System.EventHandler(this.btnCtr0MinPW_Click);
            // 
            // label5
            // 
            this.label5.AutoSize = true;
            this.label5.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.label5.Location = new System.Drawing.Point(171, 514);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(65, 15);
            this.label5.TabIndex = 30;
            this.label5.Text = "1/(48MHz)";
            // 
            // label6
            // 
            this.label6.AutoSize = true;
            this.label6.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.label6.Location = new System.Drawing.Point(39, 495);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(196, 15);
            this.label6.TabIndex = 35;
            this.label6.Text = "Digital Filter Minimum Pulse Width";
            // 
            // label7
            // 
            this.label7.AutoSize = true;
            this.label7.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.label7.Location = new System.Drawing.Point(248, 495);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(196, 15);
            this.label7.TabIndex = 39;
            this.label7.Text = "Digital Filter Minimum Pulse Width";
            // 
            // label8
            // 
            this.label8.AutoSize = true;
            this.label8.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.label8.Location = new System.Drawing.Point(380, 514);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(65, 15);
            this.label8.TabIndex = 36;
            this.label8.Text = "1/(48MHz)";
            // 
            // btnCtr1MinPW
            // 
            this.btnCtr1MinPW.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnCtr1MinPW.Location = new System.Drawing.Point(361, 537);
            this.btnCtr1MinPW.Name = "btnCtr1MinPW";
            this.btnCtr1MinPW.Size = new System.Drawing.Size(49, 23);
            this.btnCtr1MinPW.TabIndex = 38;
            this.btnCtr1MinPW.Text = "Set";
            this.btnCtr1MinPW.UseVisualStyleBackColor = true;
            this.btnCtr1MinPW.Click += new System.EventHandler(this.btnCtr1MinPW_Click);
            // 
            // tbCtr1MinPW
            // 
            this.tbCtr1MinPW.Location = new System.Drawing.Point(251, 511);
            this.tbCtr1MinPW.Name = "tbCtr1MinPW";
            this.tbCtr1MinPW.Size = new System.Drawing.Size(123, 20);
            this.tbCtr1MinPW.TabIndex = 37;
            this.tbCtr1MinPW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // btnDOGetInitPtn
            // 
            this.btnDOGetInitPtn.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnDOGetInitPtn.Location = new System.Drawing.Point(244, 172);
            this.btnDOGetInitPtn.Name = "btnDOGetInitPtn";
            this.btnDOGetInitPtn.Size = new System.Drawing.Size(80, 23);
            this.btnDOGetInitPtn.TabIndex = 60;
            this.btnDOGetInitPtn.Text = "Get";
            this.btnDOGetInitPtn.UseVisualStyleBackColor = true;
            this.btnDOGetInitPtn.Click += new System.EventHandler(this.btnDOGetInitPtn_Click);
            // 
            // btnDOSetInitPtn
            // 
            this.btnDOSetInitPtn.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnDOSetInitPtn.Location = new System.Drawing.Point(244, 124);
            this.btnDOSetInitPtn.Name = "btnDOSetInitPtn";
            this.btnDOSetInitPtn.Size = new System.Drawing.Size(80, 23);
            this.btnDOSetInitPtn.TabIndex = 58;
            this.btnDOSetInitPtn.Text = "Set";
            this.btnDOSetInitPtn.UseVisualStyleBackColor = true;
            this.btnDOSetInitPtn.Click += new System.EventHandler(this.btnDOSetInitPtn_Click);
            // 
            // label9
            // 
            this.label9.AutoSize = true;
            this.label9.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label9.Location = new System.Drawing.Point(12, 153);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(124, 16);
            this.label9.TabIndex = 57;
            this.label9.Text = "DO Initial Pattern";
            // 
            // DOGetInitPtn7
            // 
            this.DOGetInitPtn7.AutoSize = true;
            this.DOGetInitPtn7.Location = new System.Drawing.Point(17, 185);
            this.DOGetInitPtn7.Name = "DOGetInitPtn7";
            this.DOGetInitPtn7.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn7.TabIndex = 56;
            this.DOGetInitPtn7.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn6
            // 
            this.DOGetInitPtn6.AutoSize = true;
            this.DOGetInitPtn6.Location = new System.Drawing.Point(43, 185);
            this.DOGetInitPtn6.Name = "DOGetInitPtn6";
            this.DOGetInitPtn6.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn6.TabIndex = 55;
            this.DOGetInitPtn6.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn5
            // 
            this.DOGetInitPtn5.AutoSize = true;
            this.DOGetInitPtn5.Location = new System.Drawing.Point(69, 185);
            this.DOGetInitPtn5.Name = "DOGetInitPtn5";
            this.DOGetInitPtn5.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn5.TabIndex = 54;
            this.DOGetInitPtn5.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn4
            // 
            this.DOGetInitPtn4.AutoSize = true;
            this.DOGetInitPtn4.Location = new System.Drawing.Point(95, 185);
            this.DOGetInitPtn4.Name = "DOGetInitPtn4";
            this.DOGetInitPtn4.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn4.TabIndex = 53;
            this.DOGetInitPtn4.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn3
            // 
            this.DOGetInitPtn3.AutoSize = true;
            this.DOGetInitPtn3.Location = new System.Drawing.Point(121, 185);
            this.DOGetInitPtn3.Name = "DOGetInitPtn3";
            this.DOGetInitPtn3.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn3.TabIndex = 52;
            this.DOGetInitPtn3.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn2
            // 
            this.DOGetInitPtn2.AutoSize = true;
            this.DOGetInitPtn2.Location = new System.Drawing.Point(147, 185);
            this.DOGetInitPtn2.Name = "DOGetInitPtn2";
            this.DOGetInitPtn2.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn2.TabIndex = 51;
            this.DOGetInitPtn2.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn1
            // 
            this.DOGetInitPtn1.AutoSize = true;
            this.DOGetInitPtn1.Location = new System.Drawing.Point(173, 185);
            this.DOGetInitPtn1.Name = "DOGetInitPtn1";
            this.DOGetInitPtn1.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn1.TabIndex = 50;
            this.DOGetInitPtn1.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn0
            // 
            this.DOGetInitPtn0.AutoSize = true;
            this.DOGetInitPtn0.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.DOGetInitPtn0.Location = new System.Drawing.Point(199, 184);
            this.DOGetInitPtn0.Name = "DOGetInitPtn0";
            this.DOGetInitPtn0.Size = new System.Drawing.Size(38, 16);
            this.DOGetInitPtn0.TabIndex = 49;
            this.DOGetInitPtn0.Text = "d0";
            this.DOGetInitPtn0.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DOGetInitPtn0.UseVisualStyleBackColor = true;
            // 
            // label10
            // 
            this.label10.AutoSize = true;
            this.label10.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label10.Location = new System.Drawing.Point(12, 105);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(124, 16);
            this.label10.TabIndex = 48;
            this.label10.Text = "DO Initial Pattern";
            // 
            // DOSetInitPtn7
            // 
            this.DOSetInitPtn7.AutoSize = true;
            this.DOSetInitPtn7.Location = new System.Drawing.Point(17, 136);
            this.DOSetInitPtn7.Name = "DOSetInitPtn7";
            this.DOSetInitPtn7.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn7.TabIndex = 47;
            this.DOSetInitPtn7.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn6
            // 
            this.DOSetInitPtn6.AutoSize = true;
            this.DOSetInitPtn6.Location = new System.Drawing.Point(43, 136);
            this.DOSetInitPtn6.Name = "DOSetInitPtn6";
            this.DOSetInitPtn6.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn6.TabIndex = 46;
            this.DOSetInitPtn6.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn5
            // 
            this.DOSetInitPtn5.AutoSize = true;
            this.DOSetInitPtn5.Location = new System.Drawing.Point(69, 136);
            this.DOSetInitPtn5.Name = "DOSetInitPtn5";
            this.DOSetInitPtn5.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn5.TabIndex = 45;
            this.DOSetInitPtn5.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn4
            // 
            this.DOSetInitPtn4.AutoSize = true;
            this.DOSetInitPtn4.Location = new System.Drawing.Point(95, 136);
            this.DOSetInitPtn4.Name = "DOSetInitPtn4";
            this.DOSetInitPtn4.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn4.TabIndex = 44;
            this.DOSetInitPtn4.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn3
            // 
            this.DOSetInitPtn3.AutoSize = true;
            this.DOSetInitPtn3.Location = new System.Drawing.Point(121, 136);
            this.DOSetInitPtn3.Name = "DOSetInitPtn3";
            this.DOSetInitPtn3.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn3.TabIndex = 43;
            this.DOSetInitPtn3.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn2
            // 
            this.DOSetInitPtn2.AutoSize = true;
            this.DOSetInitPtn2.Location = new System.Drawing.Point(147, 136);
            this.DOSetInitPtn2.Name = "DOSetInitPtn2";
            this.DOSetInitPtn2.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn2.TabIndex = 42;
            this.DOSetInitPtn2.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn1
            // 
            this.DOSetInitPtn1.AutoSize = true;
            this.DOSetInitPtn1.Location = new System.Drawing.Point(173, 136);
            this.DOSetInitPtn1.Name = "DOSetInitPtn1";
            this.DOSetInitPtn1.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn1.TabIndex = 41;
            this.DOSetInitPtn1.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn0
            // 
            this.DOSetInitPtn0.AutoSize = true;
            this.DOSetInitPtn0.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.DOSetInitPtn0.Location = new System.Drawing.Point(199, 135);
            this.DOSetInitPtn0.Name = "DOSetInitPtn0";
            this.DOSetInitPtn0.Size = new System.Drawing.Size(38, 16);
            this.DOSetInitPtn0.TabIndex = 40;
            this.DOSetInitPtn0.Text = "d0";
            this.DOSetInitPtn0.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DOSetInitPtn0.UseVisualStyleBackColor = true;
            // 
            // btnDIReadLine
            // 
            this.btnDIReadLine.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnDIReadLine.Location = new System.Drawing.Point(754, 27);
            this.btnDIReadLine.Name = "btnDIReadLine";
            this.btnDIReadLine.Size = new System.Drawing.Size(80, 23);
            this.btnDIReadLine.TabIndex = 71;
            this.btnDIReadLine.Text = "Read Line";
            this.btnDIReadLine.UseVisualStyleBackColor = true;
            this.btnDIReadLine.Click += new System.EventHandler(this.btnDIReadLine_Click);
            // 
            // btnDIReadPort
            // 
            this.btnDIReadPort.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnDIReadPort.Location = new System.Drawing.Point(667, 27);
            this.btnDIReadPort.Name = "btnDIReadPort";
            this.btnDIReadPort.Size = new System.Drawing.Size(80, 23);
            this.btnDIReadPort.TabIndex = 0;
            this.btnDIReadPort.Text = "Read Port";
            this.btnDIReadPort.UseVisualStyleBackColor = true;
            this.btnDIReadPort.Click += new System.EventHandler(this.btnDIReadPort_Click);
            // 
            // label11
            // 
            this.label11.AutoSize = true;
            this.label11.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label11.Location = new System.Drawing.Point(436, 8);
            this.label11.Name = "label11";
            this.label11.Size = new System.Drawing.Size(23, 16);
            this.label11.TabIndex = 69;
            this.label11.Text = "DI";
            // 
            // DI7
            // 
            this.DI7.AutoSize = true;
            this.DI7.Location = new System.Drawing.Point(441, 39);
            this.DI7.Name = "DI7";
            this.DI7.Size = new System.Drawing.Size(15, 14);
            this.DI7.TabIndex = 68;
            this.DI7.UseVisualStyleBackColor = true;
            // 
            // DI6
            // 
            this.DI6.AutoSize = true;
            this.DI6.Location = new System.Drawing.Point(467, 39);
            this.DI6.Name = "DI6";
            this.DI6.Size = new System.Drawing.Size(15, 14);
            this.DI6.TabIndex = 67;
            this.DI6.UseVisualStyleBackColor = true;
            // 
            // DI5
            // 
            this.DI5.AutoSize = true;
            this.DI5.Location = new System.Drawing.Point(493, 39);
            this.DI5.Name = "DI5";
            this.DI5.Size = new System.Drawing.Size(15, 14);
            this.DI5.TabIndex = 66;
            this.DI5.UseVisualStyleBackColor = true;
            // 
            // DI4
            // 
            this.DI4.AutoSize = true;
            this.DI4.Location = new System.Drawing.Point(519, 39);
            this.DI4.Name = "DI4";
            this.DI4.Size = new System.Drawing.Size(15, 14);
            this.DI4.TabIndex = 65;
            this.DI4.UseVisualStyleBackColor = true;
            // 
            // DI3
            // 
            this.DI3.AutoSize = true;
            this.DI3.Location = new System.Drawing.Point(545, 39);
            this.DI3.Name = "DI3";
            this.DI3.Size = new System.Drawing.Size(15, 14);
            this.DI3.TabIndex = 64;
            this.DI3.UseVisualStyleBackColor = true;
            // 
            // DI2
            // 
            this.DI2.AutoSize = true;
            this.DI2.Location = new System.Drawing.Point(571, 39);
            this.DI2.Name = "DI2";
            this.DI2.Size = new System.Drawing.Size(15, 14);
            this.DI2.TabIndex = 63;
            this.DI2.UseVisualStyleBackColor = true;
            // 
            // DI1
            // 
            this.DI1.AutoSize = true;
            this.DI1.Location = new System.Drawing.Point(597, 39);
            this.DI1.Name = "DI1";
            this.DI1.Size = new System.Drawing.Size(15, 14);
            this.DI1.TabIndex = 62;
            this.DI1.UseVisualStyleBackColor = true;
            // 
            // DI0
            // 
            this.DI0.AutoSize = true;
            this.DI0.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.DI0.Location = new System.Drawing.Point(623, 38);
            this.DI0.Name = "DI0";
            this.DI0.Size = new System.Drawing.Size(38, 16);
            this.DI0.TabIndex = 61;
            this.DI0.Text = "d0";
            this.DI0.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DI0.UseVisualStyleBackColor = true;
            // 
            // label12
            // 
            this.label12.AutoSize = true;
            this.label12.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.label12.Location = new System.Drawing.Point(656, 119);
            this.label12.Name = "label12";
            this.label12.Size = new System.Drawing.Size(196, 15);
            this.label12.TabIndex = 75;
            this.label12.Text = "Digital Filter Minimum Pulse Width";
            // 
            // label13
            // 
            this.label13.AutoSize = true;
            this.label13.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.label13.Location = new System.Drawing.Point(789, 140);
            this.label13.Name = "label13";
            this.label13.Size = new System.Drawing.Size(65, 15);
            this.label13.TabIndex = 72;
            this.label13.Text = "1/(48MHz)";
            // 
            // btnDIMinPW
            // 
            this.btnDIMinPW.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnDIMinPW.Location = new System.Drawing.Point(773, 164);
            this.btnDIMinPW.Name = "btnDIMinPW";
            this.btnDIMinPW.Size = new System.Drawing.Size(49, 23);
            this.btnDIMinPW.TabIndex = 74;
            this.btnDIMinPW.Text = "Set";
            this.btnDIMinPW.UseVisualStyleBackColor = true;
            this.btnDIMinPW.Click += new System.EventHandler(this.btnDIMinPW_Click);
            // 
            // tbDIMinPW
            // 
            this.tbDIMinPW.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.tbDIMinPW.Location = new System.Drawing.Point(659, 137);
            this.tbDIMinPW.Name = "tbDIMinPW";
            this.tbDIMinPW.Size = new System.Drawing.Size(125, 21);
            this.tbDIMinPW.TabIndex = 73;
            this.tbDIMinPW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // btnDISetFilterEn
            // 
            this.btnDISetFilterEn.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnDISetFilterEn.Location = new System.Drawing.Point(667, 81);
            this.btnDISetFilterEn.Name = "btnDISetFilterEn";
            this.btnDISetFilterEn.Size = new System.Drawing.Size(80, 23);
            this.btnDISetFilterEn.TabIndex = 85;
            this.btnDISetFilterEn.Text = "Set";
            this.btnDISetFilterEn.UseVisualStyleBackColor = true;
            this.btnDISetFilterEn.Click += new System.EventHandler(this.btnDISetFilterEn_Click);
            // 
            // label14
            // 
            this.label14.AutoSize = true;
            this.label14.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label14.Location = new System.Drawing.Point(435, 62);
            this.label14.Name = "label14";
            this.label14.Size = new System.Drawing.Size(115, 16);
            this.label14.TabIndex = 84;
            this.label14.Text = "DI Filter Enable";
            // 
            // DIFtrEn7
            // 
            this.DIFtrEn7.AutoSize = true;
            this.DIFtrEn7.Location = new System.Drawing.Point(440, 94);
            this.DIFtrEn7.Name = "DIFtrEn7";
            this.DIFtrEn7.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn7.TabIndex = 83;
            this.DIFtrEn7.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn6
            // 
            this.DIFtrEn6.AutoSize = true;
            this.DIFtrEn6.Location = new System.Drawing.Point(466, 94);
            this.DIFtrEn6.Name = "DIFtrEn6";
            this.DIFtrEn6.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn6.TabIndex = 82;
            this.DIFtrEn6.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn5
            // 
            this.DIFtrEn5.AutoSize = true;
            this.DIFtrEn5.Location = new System.Drawing.Point(492, 94);
            this.DIFtrEn5.Name = "DIFtrEn5";
            this.DIFtrEn5.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn5.TabIndex = 81;
            this.DIFtrEn5.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn4
            // 
            this.DIFtrEn4.AutoSize = true;
            this.DIFtrEn4.Location = new System.Drawing.Point(518, 94);
            this.DIFtrEn4.Name = "DIFtrEn4";
            this.DIFtrEn4.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn4.TabIndex = 80;
            this.DIFtrEn4.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn3
            // 
            this.DIFtrEn3.AutoSize = true;
            this.DIFtrEn3.Location = new System.Drawing.Point(544, 94);
            this.DIFtrEn3.Name = "DIFtrEn3";
            this.DIFtrEn3.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn3.TabIndex = 79;
            this.DIFtrEn3.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn2
            // 
            this.DIFtrEn2.AutoSize = true;
            this.DIFtrEn2.Location = new System.Drawing.Point(570, 94);
            this.DIFtrEn2.Name = "DIFtrEn2";
            this.DIFtrEn2.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn2.TabIndex = 78;
            this.DIFtrEn2.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn1
            // 
            this.DIFtrEn1.AutoSize = true;
            this.DIFtrEn1.Location = new System.Drawing.Point(596, 94);
            this.DIFtrEn1.Name = "DIFtrEn1";
            this.DIFtrEn1.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn1.TabIndex = 77;
            this.DIFtrEn1.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn0
            // 
            this.DIFtrEn0.AutoSize = true;
            this.DIFtrEn0.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.DIFtrEn0.Location = new System.Drawing.Point(622, 93);
            this.DIFtrEn0.Name = "DIFtrEn0";
            this.DIFtrEn0.Size = new System.Drawing.Size(38, 16);
            this.DIFtrEn0.TabIndex = 76;
            this.DIFtrEn0.Text = "d0";
            this.DIFtrEn0.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DIFtrEn0.UseVisualStyleBackColor = true;
            // 
            // label15
            // 
            this.label15.AutoSize = true;
            this.label15.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label15.Location = new System.Drawing.Point(10, 21);
            this.label15.Name = "label15";
            this.label15.Size = new System.Drawing.Size(92, 16);
            this.label15.TabIndex = 94;
            this.label15.Text = "COS Enable";
            // 
            // DIMsk7
            // 
            this.DIMsk7.AutoSize = true;
            this.DIMsk7.Location = new System.Drawing.Point(15, 53);
            this.DIMsk7.Name = "DIMsk7";
            this.DIMsk7.Size = new System.Drawing.Size(15, 14);
            this.DIMsk7.TabIndex = 93;
            this.DIMsk7.UseVisualStyleBackColor = true;
            // 
            // DIMsk6
            // 
            this.DIMsk6.AutoSize = true;
            this.DIMsk6.Location = new System.Drawing.Point(41, 53);
            this.DIMsk6.Name = "DIMsk6";
            this.DIMsk6.Size = new System.Drawing.Size(15, 14);
            this.DIMsk6.TabIndex = 92;
            this.DIMsk6.UseVisualStyleBackColor = true;
            // 
            // DIMsk5
            // 
            this.DIMsk5.AutoSize = true;
            this.DIMsk5.Location = new System.Drawing.Point(67, 53);
            this.DIMsk5.Name = "DIMsk5";
            this.DIMsk5.Size = new System.Drawing.Size(15, 14);
            this.DIMsk5.TabIndex = 91;
            this.DIMsk5.UseVisualStyleBackColor = true;
            // 
            // DIMsk4
            // 
            this.DIMsk4.AutoSize = true;
            this.DIMsk4.Location = new System.Drawing.Point(93, 53);
            this.DIMsk4.Name = "DIMsk4";
            this.DIMsk4.Size = new System.Drawing.Size(15, 14);
            this.DIMsk4.TabIndex = 90;
            this.DIMsk4.UseVisualStyleBackColor = true;
            // 
            // DIMsk3
            // 
            this.DIMsk3.AutoSize = true;
            this.DIMsk3.Location = new System.Drawing.Point(119, 53);
            this.DIMsk3.Name = "DIMsk3";
            this.DIMsk3.Size = new System.Drawing.Size(15, 14);
            this.DIMsk3.TabIndex = 89;
            this.DIMsk3.UseVisualStyleBackColor = true;
            // 
            // DIMsk2
            // 
            this.DIMsk2.AutoSize = true;
            this.DIMsk2.Location = new System.Drawing.Point(145, 53);
            this.DIMsk2.Name = "DIMsk2";
            this.DIMsk2.Size = new System.Drawing.Size(15, 14);
            this.DIMsk2.TabIndex = 88;
            this.DIMsk2.UseVisualStyleBackColor = true;
            // 
            // DIMsk1
            // 
            this.DIMsk1.AutoSize = true;
            this.DIMsk1.Location = new System.Drawing.Point(171, 53);
            this.DIMsk1.Name = "DIMsk1";
            this.DIMsk1.Size = new System.Drawing.Size(15, 14);
            this.DIMsk1.TabIndex = 87;
            this.DIMsk1.UseVisualStyleBackColor = true;
            // 
            // DIMsk0
            // 
            this.DIMsk0.AutoSize = true;
            this.DIMsk0.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.DIMsk0.Location = new System.Drawing.Point(197, 52);
            this.DIMsk0.Name = "DIMsk0";
            this.DIMsk0.Size = new System.Drawing.Size(38, 16);
            this.DIMsk0.TabIndex = 86;
            this.DIMsk0.Text = "d0";
            this.DIMsk0.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DIMsk0.UseVisualStyleBackColor = true;
            // 
            // label16
            // 
            this.label16.AutoSize = true;
            this.label16.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label16.Location = new System.Drawing.Point(10, 80);
            this.label16.Name = "label16";
            this.label16.Size = new System.Drawing.Size(76, 16);
            this.label16.TabIndex = 103;
            this.label16.Text = "COS Data";
            // 
            // COSLatchData7
            // 
            this.COSLatchData7.AutoSize = true;
            this.COSLatchData7.Location = new System.Drawing.Point(15, 113);
            this.COSLatchData7.Name = "COSLatchData7";
            this.COSLatchData7.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData7.TabIndex = 102;
            this.COSLatchData7.UseVisualStyleBackColor = true;
            // 
            // COSLatchData6
            // 
            this.COSLatchData6.AutoSize = true;
            this.COSLatchData6.Location = new System.Drawing.Point(41, 113);
            this.COSLatchData6.Name = "COSLatchData6";
            this.COSLatchData6.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData6.TabIndex = 101;
            this.COSLatchData6.UseVisualStyleBackColor = true;
            // 
            // COSLatchData5
            // 
            this.COSLatchData5.AutoSize = true;
            this.COSLatchData5.Location = new System.Drawing.Point(67, 113);
            this.COSLatchData5.Name = "COSLatchData5";
            this.COSLatchData5.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData5.TabIndex = 100;
            this.COSLatchData5.UseVisualStyleBackColor = true;
            // 
            // COSLatchData4
            // 
            this.COSLatchData4.AutoSize = true;
            this.COSLatchData4.Location = new System.Drawing.Point(93, 113);
            this.COSLatchData4.Name = "COSLatchData4";
            this.COSLatchData4.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData4.TabIndex = 99;
            this.COSLatchData4.UseVisualStyleBackColor = true;
            // 
            // COSLatchData3
            // 
            this.COSLatchData3.AutoSize = true;
            this.COSLatchData3.Location = new System.Drawing.Point(119, 113);
            this.COSLatchData3.Name = "COSLatchData3";
            this.COSLatchData3.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData3.TabIndex = 98;
            this.COSLatchData3.UseVisualStyleBackColor = true;
            // 
            // COSLatchData2
            // 
            this.COSLatchData2.AutoSize = true;
            this.COSLatchData2.Location = new System.Drawing.Point(145, 113);
            this.COSLatchData2.Name = "COSLatchData2";
            this.COSLatchData2.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData2.TabIndex = 97;
            this.COSLatchData2.UseVisualStyleBackColor = true;
            // 
            // COSLatchData1
            // 
            this.COSLatchData1.AutoSize = true;
            this.COSLatchData1.Location = new System.Drawing.Point(171, 113);
            this.COSLatchData1.Name = "COSLatchData1";
            this.COSLatchData1.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData1.TabIndex = 96;
            this.COSLatchData1.UseVisualStyleBackColor = true;
            // 
            // COSLatchData0
            // 
            this.COSLatchData0.AutoSize = true;
            this.COSLatchData0.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.COSLatchData0.Location = new System.Drawing.Point(197, 112);
            this.COSLatchData0.Name = "COSLatchData0";
            this.COSLatchData0.Size = new System.Drawing.Size(38, 16);
            this.COSLatchData0.TabIndex = 95;
            this.COSLatchData0.Text = "d0";
            this.COSLatchData0.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.COSLatchData0.UseVisualStyleBackColor = true;
            // 
            // btnCheckCOS
            // 
            this.btnCheckCOS.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnCheckCOS.Location = new System.Drawing.Point(242, 96);
            this.btnCheckCOS.Name = "btnCheckCOS";
            this.btnCheckCOS.Size = new System.Drawing.Size(149, 31);
            this.btnCheckCOS.TabIndex = 104;
            this.btnCheckCOS.Text = "Check COS w/ Timer";
            this.btnCheckCOS.UseVisualStyleBackColor = true;
            this.btnCheckCOS.Click += new System.EventHandler(this.btnCheckCOS_Click);
            // 
            // panel1
            // 
            this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel1.Controls.Add(this.btnCOSCallback);
            this.panel1.Controls.Add(this.label22);
            this.panel1.Controls.Add(this.lbCOSLatchCount);
            this.panel1.Controls.Add(this.COSLatchDataF);
            this.panel1.Controls.Add(this.COSLatchDataE);
            this.panel1.Controls.Add(this.COSLatchDataD);
            this.panel1.Controls.Add(this.COSLatchDataC);
            this.panel1.Controls.Add(this.COSLatchDataB);
            this.panel1.Controls.Add(this.COSLatchDataA);
            this.panel1.Controls.Add(this.COSLatchData9);
            this.panel1.Controls.Add(this.COSLatchData8);
            this.panel1.Controls.Add(this.DIMskF);
            this.panel1.Controls.Add(this.btnCheckCOS);
            this.panel1.Controls.Add(this.DIMskE);
            this.panel1.Controls.Add(this.label16);
            this.panel1.Controls.Add(this.DIMskD);
            this.panel1.Controls.Add(this.COSLatchData7);
            this.panel1.Controls.Add(this.DIMskC);
            this.panel1.Controls.Add(this.COSLatchData6);
            this.panel1.Controls.Add(this.DIMskB);
            this.panel1.Controls.Add(this.COSLatchData5);
            this.panel1.Controls.Add(this.DIMskA);
            this.panel1.Controls.Add(this.COSLatchData4);
            this.panel1.Controls.Add(this.DIMsk9);
            this.panel1.Controls.Add(this.DIMsk8);
            this.panel1.Controls.Add(this.COSLatchData3);
            this.panel1.Controls.Add(this.COSLatchData2);
            this.panel1.Controls.Add(this.COSLatchData1);
            this.panel1.Controls.Add(this.COSLatchData0);
            this.panel1.Controls.Add(this.label15);
            this.panel1.Controls.Add(this.DIMsk7);
            this.panel1.Controls.Add(this.DIMsk6);
            this.panel1.Controls.Add(this.DIMsk5);
            this.panel1.Controls.Add(this.DIMsk4);
            this.panel1.Controls.Add(this.DIMsk3);
            this.panel1.Controls.Add(this.DIMsk2);
            this.panel1.Controls.Add(this.DIMsk1);
            this.panel1.Controls.Add(this.DIMsk0);
            this.panel1.Location = new System.Drawing.Point(438, 210);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(403, 146);
            this.panel1.TabIndex = 105;
            // 
            // btnCOSCallback
            // 
            this.btnCOSCallback.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.btnCOSCallback.Location = new System.Drawing.Point(242, 59);
            this.btnCOSCallback.Name = "btnCOSCallback";
            this.btnCOSCallback.Size = new System.Drawing.Size(149, 31);
            this.btnCOSCallback.TabIndex = 171;
            this.btnCOSCallback.Text = "Check COS w/ Callback";
            this.btnCOSCallback.UseVisualStyleBackColor = true;
            this.btnCOSCallback.Click += new System.EventHandler(this.btnCOSCallback_Click);
            // 
            // label22
            // 
            this.label22.AutoSize = true;
            this.label22.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label22.Location = new System.Drawing.Point(239, 19);
            this.label22.Name = "label22";
            this.label22.Size = new System.Drawing.Size(82, 16);
            this.label22.TabIndex = 170;
            this.label22.Text = "COS Count";
            // 
            // lbCOSLatchCount
            // 
            this.lbCOSLatchCount.AutoSize = true;
            this.lbCOSLatchCount.BackColor = System.Drawing.SystemColors.Control;
            this.lbCOSLatchCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.lbCOSLatchCount.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.lbCOSLatchCount.Font = new System.Drawing.Font("Lucida Sans Unicode", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lbCOSLatchCount.Location = new System.Drawing.Point(241, 36);
            this.lbCOSLatchCount.Name = "lbCOSLatchCount";
            this.lbCOSLatchCount.Size = new System.Drawing.Size(19, 18);
            this.lbCOSLatchCount.TabIndex = 0;
            this.lbCOSLatchCount.Text = "0";
            // 
            // COSLatchDataF
            // 
            this.COSLatchDataF.AutoSize = true;
            this.COSLatchDataF.Location = new System.Drawing.Point(15, 97);
            this.COSLatchDataF.Name = "COSLatchDataF";
            this.COSLatchDataF.Size = new System.Drawing.Size(15, 14);
            this.COSLatchDataF.TabIndex = 169;
            this.COSLatchDataF.UseVisualStyleBackColor = true;
            // 
            // COSLatchDataE
            // 
            this.COSLatchDataE.AutoSize = true;
            this.COSLatchDataE.Location = new System.Drawing.Point(41, 97);
            this.COSLatchDataE.Name = "COSLatchDataE";
            this.COSLatchDataE.Size = new System.Drawing.Size(15, 14);
            this.COSLatchDataE.TabIndex = 168;
            this.COSLatchDataE.UseVisualStyleBackColor = true;
            // 
            // COSLatchDataD
            // 
            this.COSLatchDataD.AutoSize = true;
            this.COSLatchDataD.Location = new System.Drawing.Point(67, 97);
            this.COSLatchDataD.Name = "COSLatchDataD";
            this.COSLatchDataD.Size = new System.Drawing.Size(15, 14);
            this.COSLatchDataD.TabIndex = 167;
            this.COSLatchDataD.UseVisualStyleBackColor = true;
            // 
            // COSLatchDataC
            // 
            this.COSLatchDataC.AutoSize = true;
            this.COSLatchDataC.Location = new System.Drawing.Point(93, 97);
            this.COSLatchDataC.Name = "COSLatchDataC";
            this.COSLatchDataC.Size = new System.Drawing.Size(15, 14);
            this.COSLatchDataC.TabIndex = 166;
            this.COSLatchDataC.UseVisualStyleBackColor = true;
            // 
            // COSLatchDataB
            // 
            this.COSLatchDataB.AutoSize = true;
            this.COSLatchDataB.Location = new System.Drawing.Point(119, 97);
            this.COSLatchDataB.Name = "COSLatchDataB";
            this.COSLatchDataB.Size = new System.Drawing.Size(15, 14);
            this.COSLatchDataB.TabIndex = 165;
            this.COSLatchDataB.UseVisualStyleBackColor = true;
            // 
            // COSLatchDataA
            // 
            this.COSLatchDataA.AutoSize = true;
            this.COSLatchDataA.Location = new System.Drawing.Point(145, 97);
            this.COSLatchDataA.Name = "COSLatchDataA";
            this.COSLatchDataA.Size = new System.Drawing.Size(15, 14);
            this.COSLatchDataA.TabIndex = 164;
            this.COSLatchDataA.UseVisualStyleBackColor = true;
            // 
            // COSLatchData9
            // 
            this.COSLatchData9.AutoSize = true;
            this.COSLatchData9.Location = new System.Drawing.Point(171, 97);
            this.COSLatchData9.Name = "COSLatchData9";
            this.COSLatchData9.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData9.TabIndex = 163;
            this.COSLatchData9.UseVisualStyleBackColor = true;
            // 
            // COSLatchData8
            // 
            this.COSLatchData8.AutoSize = true;
            this.COSLatchData8.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.COSLatchData8.Location = new System.Drawing.Point(197, 96);
            this.COSLatchData8.Name = "COSLatchData8";
            this.COSLatchData8.Size = new System.Drawing.Size(38, 16);
            this.COSLatchData8.TabIndex = 162;
            this.COSLatchData8.Text = "d8";
            this.COSLatchData8.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.COSLatchData8.UseVisualStyleBackColor = true;
            // 
            // DIMskF
            // 
            this.DIMskF.AutoSize = true;
            this.DIMskF.Location = new System.Drawing.Point(15, 38);
            this.DIMskF.Name = "DIMskF";
            this.DIMskF.Size = new System.Drawing.Size(15, 14);
            this.DIMskF.TabIndex = 161;
            this.DIMskF.UseVisualStyleBackColor = true;
            // 
            // DIMskE
            // 
            this.DIMskE.AutoSize = true;
            this.DIMskE.Location = new System.Drawing.Point(41, 38);
            this.DIMskE.Name = "DIMskE";
            this.DIMskE.Size = new System.Drawing.Size(15, 14);
            this.DIMskE.TabIndex = 160;
            this.DIMskE.UseVisualStyleBackColor = true;
            // 
            // DIMskD
            // 
            this.DIMskD.AutoSize = true;
            this.DIMskD.Location = new System.Drawing.Point(67, 38);
            this.DIMskD.Name = "DIMskD";
            this.DIMskD.Size = new System.Drawing.Size(15, 14);
            this.DIMskD.TabIndex = 159;
            this.DIMskD.UseVisualStyleBackColor = true;
            // 
            // DIMskC
            // 
            this.DIMskC.AutoSize = true;
            this.DIMskC.Location = new System.Drawing.Point(93, 38);
            this.DIMskC.Name = "DIMskC";
            this.DIMskC.Size = new System.Drawing.Size(15, 14);
            this.DIMskC.TabIndex = 158;
            this.DIMskC.UseVisualStyleBackColor = true;
            // 
            // DIMskB
            // 
            this.DIMskB.AutoSize = true;
            this.DIMskB.Location = new System.Drawing.Point(119, 38);
            this.DIMskB.Name = "DIMskB";
            this.DIMskB.Size = new System.Drawing.Size(15, 14);
            this.DIMskB.TabIndex = 157;
            this.DIMskB.UseVisualStyleBackColor = true;
            // 
            // DIMskA
            // 
            this.DIMskA.AutoSize = true;
            this.DIMskA.Location = new System.Drawing.Point(145, 38);
            this.DIMskA.Name = "DIMskA";
            this.DIMskA.Size = new System.Drawing.Size(15, 14);
            this.DIMskA.TabIndex = 156;
            this.DIMskA.UseVisualStyleBackColor = true;
            // 
            // DIMsk9
            // 
            this.DIMsk9.AutoSize = true;
            this.DIMsk9.Location = new System.Drawing.Point(171, 38);
            this.DIMsk9.Name = "DIMsk9";
            this.DIMsk9.Size = new System.Drawing.Size(15, 14);
            this.DIMsk9.TabIndex = 155;
            this.DIMsk9.UseVisualStyleBackColor = true;
            // 
            // DIMsk8
            // 
            this.DIMsk8.AutoSize = true;
            this.DIMsk8.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.DIMsk8.Location = new System.Drawing.Point(197, 37);
            this.DIMsk8.Name = "DIMsk8";
            this.DIMsk8.Size = new System.Drawing.Size(38, 16);
            this.DIMsk8.TabIndex = 154;
            this.DIMsk8.Text = "d8";
            this.DIMsk8.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DIMsk8.UseVisualStyleBackColor = true;
            // 
            // tmCOS
            // 
            this.tmCOS.Tick += new System.EventHandler(this.tmCOS_Tick);
            // 
            // DOWF
            // 
            this.DOWF.AutoSize = true;
            this.DOWF.Location = new System.Drawing.Point(17, 25);
            this.DOWF.Name = "DOWF";
            this.DOWF.Size = new System.Drawing.Size(15, 14);
            this.DOWF.TabIndex = 113;
            this.DOWF.UseVisualStyleBackColor = true;
            // 
            // DOWE
            // 
            this.DOWE.AutoSize = true;
            this.DOWE.Location = new System.Drawing.Point(43, 25);
            this.DOWE.Name = "DOWE";
            this.DOWE.Size = new System.Drawing.Size(15, 14);
            this.DOWE.TabIndex = 112;
            this.DOWE.UseVisualStyleBackColor = true;
            // 
            // DOWD
            // 
            this.DOWD.AutoSize = true;
            this.DOWD.Location = new System.Drawing.Point(69, 25);
            this.DOWD.Name = "DOWD";
            this.DOWD.Size = new System.Drawing.Size(15, 14);
            this.DOWD.TabIndex = 111;
            this.DOWD.UseVisualStyleBackColor = true;
            // 
            // DOWC
            // 
            this.DOWC.AutoSize = true;
            this.DOWC.Location = new System.Drawing.Point(95, 25);
            this.DOWC.Name = "DOWC";
            this.DOWC.Size = new System.Drawing.Size(15, 14);
            this.DOWC.TabIndex = 110;
            this.DOWC.UseVisualStyleBackColor = true;
            // 
            // DOWB
            // 
            this.DOWB.AutoSize = true;
            this.DOWB.Location = new System.Drawing.Point(121, 25);
            this.DOWB.Name = "DOWB";
            this.DOWB.Size = new System.Drawing.Size(15, 14);
            this.DOWB.TabIndex = 109;
            this.DOWB.UseVisualStyleBackColor = true;
            // 
            // DOWA
            // 
            this.DOWA.AutoSize = true;
            this.DOWA.Location = new System.Drawing.Point(147, 25);
            this.DOWA.Name = "DOWA";
            this.DOWA.Size = new System.Drawing.Size(15, 14);
            this.DOWA.TabIndex = 108;
            this.DOWA.UseVisualStyleBackColor = true;
            // 
            // DOW9
            // 
            this.DOW9.AutoSize = true;
            this.DOW9.Location = new System.Drawing.Point(173, 25);
            this.DOW9.Name = "DOW9";
            this.DOW9.Size = new System.Drawing.Size(15, 14);
            this.DOW9.TabIndex = 107;
            this.DOW9.UseVisualStyleBackColor = true;
            // 
            // DOW8
            // 
            this.DOW8.AutoSize = true;
            this.DOW8.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.DOW8.Location = new System.Drawing.Point(199, 24);
            this.DOW8.Name = "DOW8";
            this.DOW8.Size = new System.Drawing.Size(38, 16);
            this.DOW8.TabIndex = 106;
            this.DOW8.Text = "d8";
            this.DOW8.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DOW8.UseVisualStyleBackColor = true;
            // 
            // DORF
            // 
            this.DORF.AutoSize = true;
            this.DORF.Location = new System.Drawing.Point(17, 73);
            this.DORF.Name = "DORF";
            this.DORF.Size = new System.Drawing.Size(15, 14);
            this.DORF.TabIndex = 121;
            this.DORF.UseVisualStyleBackColor = true;
            // 
            // DORE
            // 
            this.DORE.AutoSize = true;
            this.DORE.Location = new System.Drawing.Point(43, 73);
            this.DORE.Name = "DORE";
            this.DORE.Size = new System.Drawing.Size(15, 14);
            this.DORE.TabIndex = 120;
            this.DORE.UseVisualStyleBackColor = true;
            // 
            // DORD
            // 
            this.DORD.AutoSize = true;
            this.DORD.Location = new System.Drawing.Point(69, 73);
            this.DORD.Name = "DORD";
            this.DORD.Size = new System.Drawing.Size(15, 14);
            this.DORD.TabIndex = 119;
            this.DORD.UseVisualStyleBackColor = true;
            // 
            // DORC
            // 
            this.DORC.AutoSize = true;
            this.DORC.Location = new System.Drawing.Point(95, 73);
            this.DORC.Name = "DORC";
            this.DORC.Size = new System.Drawing.Size(15, 14);
            this.DORC.TabIndex = 118;
            this.DORC.UseVisualStyleBackColor = true;
            // 
            // DORB
            // 
            this.DORB.AutoSize = true;
            this.DORB.Location = new System.Drawing.Point(121, 73);
            this.DORB.Name = "DORB";
            this.DORB.Size = new System.Drawing.Size(15, 14);
            this.DORB.TabIndex = 117;
            this.DORB.UseVisualStyleBackColor = true;
            // 
            // DORA
            // 
            this.DORA.AutoSize = true;
            this.DORA.Location = new System.Drawing.Point(147, 73);
            this.DORA.Name = "DORA";
            this.DORA.Size = new System.Drawing.Size(15, 14);
            this.DORA.TabIndex = 116;
            this.DORA.UseVisualStyleBackColor = true;
            // 
            // DOR9
            // 
            this.DOR9.AutoSize = true;
            this.DOR9.Location = new System.Drawing.Point(173, 73);
            this.DOR9.Name = "DOR9";
            this.DOR9.Size = new System.Drawing.Size(15, 14);
            this.DOR9.TabIndex = 115;
            this.DOR9.UseVisualStyleBackColor = true;
            // 
            // DOR8
            // 
            this.DOR8.AutoSize = true;
            this.DOR8.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.DOR8.Location = new System.Drawing.Point(199, 72);
            this.DOR8.Name = "DOR8";
            this.DOR8.Size = new System.Drawing.Size(38, 16);
            this.DOR8.TabIndex = 114;
            this.DOR8.Text = "d8";
            this.DOR8.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DOR8.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtnF
            // 
            this.DOSetInitPtnF.AutoSize = true;
            this.DOSetInitPtnF.Location = new System.Drawing.Point(17, 121);
            this.DOSetInitPtnF.Name = "DOSetInitPtnF";
            this.DOSetInitPtnF.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtnF.TabIndex = 129;
            this.DOSetInitPtnF.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtnE
            // 
            this.DOSetInitPtnE.AutoSize = true;
            this.DOSetInitPtnE.Location = new System.Drawing.Point(43, 121);
            this.DOSetInitPtnE.Name = "DOSetInitPtnE";
            this.DOSetInitPtnE.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtnE.TabIndex = 128;
            this.DOSetInitPtnE.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtnD
            // 
            this.DOSetInitPtnD.AutoSize = true;
            this.DOSetInitPtnD.Location = new System.Drawing.Point(69, 121);
            this.DOSetInitPtnD.Name = "DOSetInitPtnD";
            this.DOSetInitPtnD.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtnD.TabIndex = 127;
            this.DOSetInitPtnD.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtnC
            // 
            this.DOSetInitPtnC.AutoSize = true;
            this.DOSetInitPtnC.Location = new System.Drawing.Point(95, 121);
            this.DOSetInitPtnC.Name = "DOSetInitPtnC";
            this.DOSetInitPtnC.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtnC.TabIndex = 126;
            this.DOSetInitPtnC.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtnB
            // 
            this.DOSetInitPtnB.AutoSize = true;
            this.DOSetInitPtnB.Location = new System.Drawing.Point(121, 121);
            this.DOSetInitPtnB.Name = "DOSetInitPtnB";
            this.DOSetInitPtnB.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtnB.TabIndex = 125;
            this.DOSetInitPtnB.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtnA
            // 
            this.DOSetInitPtnA.AutoSize = true;
            this.DOSetInitPtnA.Location = new System.Drawing.Point(147, 121);
            this.DOSetInitPtnA.Name = "DOSetInitPtnA";
            this.DOSetInitPtnA.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtnA.TabIndex = 124;
            this.DOSetInitPtnA.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn9
            // 
            this.DOSetInitPtn9.AutoSize = true;
            this.DOSetInitPtn9.Location = new System.Drawing.Point(173, 121);
            this.DOSetInitPtn9.Name = "DOSetInitPtn9";
            this.DOSetInitPtn9.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn9.TabIndex = 123;
            this.DOSetInitPtn9.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn8
            // 
            this.DOSetInitPtn8.AutoSize = true;
            this.DOSetInitPtn8.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.DOSetInitPtn8.Location = new System.Drawing.Point(199, 120);
            this.DOSetInitPtn8.Name = "DOSetInitPtn8";
            this.DOSetInitPtn8.Size = new System.Drawing.Size(38, 16);
            this.DOSetInitPtn8.TabIndex = 122;
            this.DOSetInitPtn8.Text = "d8";
            this.DOSetInitPtn8.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DOSetInitPtn8.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtnF
            // 
            this.DOGetInitPtnF.AutoSize = true;
            this.DOGetInitPtnF.Location = new System.Drawing.Point(17, 170);
            this.DOGetInitPtnF.Name = "DOGetInitPtnF";
            this.DOGetInitPtnF.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtnF.TabIndex = 137;
            this.DOGetInitPtnF.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtnE
            // 
            this.DOGetInitPtnE.AutoSize = true;
            this.DOGetInitPtnE.Location = new System.Drawing.Point(43, 170);
            this.DOGetInitPtnE.Name = "DOGetInitPtnE";
            this.DOGetInitPtnE.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtnE.TabIndex = 136;
            this.DOGetInitPtnE.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtnD
            // 
            this.DOGetInitPtnD.AutoSize = true;
            this.DOGetInitPtnD.Location = new System.Drawing.Point(69, 170);
            this.DOGetInitPtnD.Name = "DOGetInitPtnD";
            this.DOGetInitPtnD.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtnD.TabIndex = 135;
            this.DOGetInitPtnD.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtnC
            // 
            this.DOGetInitPtnC.AutoSize = true;
            this.DOGetInitPtnC.Location = new System.Drawing.Point(95, 170);
            this.DOGetInitPtnC.Name = "DOGetInitPtnC";
            this.DOGetInitPtnC.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtnC.TabIndex = 134;
            this.DOGetInitPtnC.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtnB
            // 
            this.DOGetInitPtnB.AutoSize = true;
            this.DOGetInitPtnB.Location = new System.Drawing.Point(121, 170);
            this.DOGetInitPtnB.Name = "DOGetInitPtnB";
            this.DOGetInitPtnB.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtnB.TabIndex = 133;
            this.DOGetInitPtnB.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtnA
            // 
            this.DOGetInitPtnA.AutoSize = true;
            this.DOGetInitPtnA.Location = new System.Drawing.Point(147, 170);
            this.DOGetInitPtnA.Name = "DOGetInitPtnA";
            this.DOGetInitPtnA.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtnA.TabIndex = 132;
            this.DOGetInitPtnA.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn9
            // 
            this.DOGetInitPtn9.AutoSize = true;
            this.DOGetInitPtn9.Location = new System.Drawing.Point(173, 170);
            this.DOGetInitPtn9.Name = "DOGetInitPtn9";
            this.DOGetInitPtn9.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn9.TabIndex = 131;
            this.DOGetInitPtn9.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn8
            // 
            this.DOGetInitPtn8.AutoSize = true;
            this.DOGetInitPtn8.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.DOGetInitPtn8.Location = new System.Drawing.Point(199, 169);
            this.DOGetInitPtn8.Name = "DOGetInitPtn8";
            this.DOGetInitPtn8.Size = new System.Drawing.Size(38, 16);
            this.DOGetInitPtn8.TabIndex = 130;
            this.DOGetInitPtn8.Text = "d8";
            this.DOGetInitPtn8.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DOGetInitPtn8.UseVisualStyleBackColor = true;
            // 
            // DIF
            // 
            this.DIF.AutoSize = true;
            this.DIF.Location = new System.Drawing.Point(441, 24);
            this.DIF.Name = "DIF";
            this.DIF.Size = new System.Drawing.Size(15, 14);
            this.DIF.TabIndex = 145;
            this.DIF.UseVisualStyleBackColor = true;
            // 
            // DIE
            // 
            this.DIE.AutoSize = true;
            this.DIE.Location = new System.Drawing.Point(467, 24);
            this.DIE.Name = "DIE";
            this.DIE.Size = new System.Drawing.Size(15, 14);
            this.DIE.TabIndex = 144;
            this.DIE.UseVisualStyleBackColor = true;
            // 
            // DID
            // 
            this.DID.AutoSize = true;
            this.DID.Location = new System.Drawing.Point(493, 24);
            this.DID.Name = "DID";
            this.DID.Size = new System.Drawing.Size(15, 14);
            this.DID.TabIndex = 143;
            this.DID.UseVisualStyleBackColor = true;
            // 
            // DIC
            // 
            this.DIC.AutoSize = true;
            this.DIC.Location = new System.Drawing.Point(519, 24);
            this.DIC.Name = "DIC";
            this.DIC.Size = new System.Drawing.Size(15, 14);
            this.DIC.TabIndex = 142;
            this.DIC.UseVisualStyleBackColor = true;
            // 
            // DIB
            // 
            this.DIB.AutoSize = true;
            this.DIB.Location = new System.Drawing.Point(545, 24);
            this.DIB.Name = "DIB";
            this.DIB.Size = new System.Drawing.Size(15, 14);
            this.DIB.TabIndex = 141;
            this.DIB.UseVisualStyleBackColor = true;
            // 
            // DIA
            // 
            this.DIA.AutoSize = true;
            this.DIA.Location = new System.Drawing.Point(571, 24);
            this.DIA.Name = "DIA";
            this.DIA.Size = new System.Drawing.Size(15, 14);
            this.DIA.TabIndex = 140;
            this.DIA.UseVisualStyleBackColor = true;
            // 
            // DI9
            // 
            this.DI9.AutoSize = true;
            this.DI9.Location = new System.Drawing.Point(597, 24);
            this.DI9.Name = "DI9";
            this.DI9.Size = new System.Drawing.Size(15, 14);
            this.DI9.TabIndex = 139;
            this.DI9.UseVisualStyleBackColor = true;
            // 
            // DI8
            // 
            this.DI8.AutoSize = true;
            this.DI8.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.DI8.Location = new System.Drawing.Point(623, 23);
            this.DI8.Name = "DI8";
            this.DI8.Size = new System.Drawing.Size(38, 16);
            this.DI8.TabIndex = 138;
            this.DI8.Text = "d8";
            this.DI8.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DI8.UseVisualStyleBackColor = true;
            // 
            // DIFtrEnF
            // 
            this.DIFtrEnF.AutoSize = true;
            this.DIFtrEnF.Location = new System.Drawing.Point(440, 79);
            this.DIFtrEnF.Name = "DIFtrEnF";
            this.DIFtrEnF.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEnF.TabIndex = 153;
            this.DIFtrEnF.UseVisualStyleBackColor = true;
            // 
            // DIFtrEnE
            // 
            this.DIFtrEnE.AutoSize = true;
            this.DIFtrEnE.Location = new System.Drawing.Point(466, 79);
            this.DIFtrEnE.Name = "DIFtrEnE";
            this.DIFtrEnE.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEnE.TabIndex = 152;
            this.DIFtrEnE.UseVisualStyleBackColor = true;
            // 
            // DIFtrEnD
            // 
            this.DIFtrEnD.AutoSize = true;
            this.DIFtrEnD.Location = new System.Drawing.Point(492, 79);
            this.DIFtrEnD.Name = "DIFtrEnD";
            this.DIFtrEnD.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEnD.TabIndex = 151;
            this.DIFtrEnD.UseVisualStyleBackColor = true;
            // 
            // DIFtrEnC
            // 
            this.DIFtrEnC.AutoSize = true;
            this.DIFtrEnC.Location = new System.Drawing.Point(518, 79);
            this.DIFtrEnC.Name = "DIFtrEnC";
            this.DIFtrEnC.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEnC.TabIndex = 150;
            this.DIFtrEnC.UseVisualStyleBackColor = true;
            // 
            // DIFtrEnB
            // 
            this.DIFtrEnB.AutoSize = true;
            this.DIFtrEnB.Location = new System.Drawing.Point(544, 79);
            this.DIFtrEnB.Name = "DIFtrEnB";
            this.DIFtrEnB.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEnB.TabIndex = 149;
            this.DIFtrEnB.UseVisualStyleBackColor = true;
            // 
            // DIFtrEnA
            // 
            this.DIFtrEnA.AutoSize = true;
            this.DIFtrEnA.Location = new System.Drawing.Point(570, 79);
            this.DIFtrEnA.Name = "DIFtrEnA";
            this.DIFtrEnA.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEnA.TabIndex = 148;
            this.DIFtrEnA.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn9
            // 
            this.DIFtrEn9.AutoSize = true;
            this.DIFtrEn9.Location = new System.Drawing.Point(596, 79);
            this.DIFtrEn9.Name = "DIFtrEn9";
            this.DIFtrEn9.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn9.TabIndex = 147;
            this.DIFtrEn9.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn8
            // 
            this.DIFtrEn8.AutoSize = true;
            this.DIFtrEn8.Font = new System.Drawing.Font("Lucida Console", 9F);
            this.DIFtrEn8.Location = new System.Drawing.Point(622, 78);
            this.DIFtrEn8.Name = "DIFtrEn8";
            this.DIFtrEn8.Size = new System.Drawing.Size(38, 16);
            this.DIFtrEn8.TabIndex = 146;
            this.DIFtrEn8.Text = "d8";
            this.DIFtrEn8.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DIFtrEn8.UseVisualStyleBackColor = true;
            // 
            // Label21
            // 
            this.Label21.AutoSize = true;
            this.Label21.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.Label21.Location = new System.Drawing.Point(656, 168);
            this.Label21.Name = "Label21";
            this.Label21.Size = new System.Drawing.Size(74, 15);
            this.Label21.TabIndex = 422;
            this.Label21.Text = "    1 ~ 65535";
            // 
            // label19
            // 
            this.label19.AutoSize = true;
            this.label19.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.label19.Location = new System.Drawing.Point(248, 541);
            this.label19.Name = "label19";
            this.label19.Size = new System.Drawing.Size(74, 15);
            this.label19.TabIndex = 423;
            this.label19.Text = "    1 ~ 65535";
            // 
            // label20
            // 
            this.label20.AutoSize = true;
            this.label20.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F);
            this.label20.Location = new System.Drawing.Point(39, 541);
            this.label20.Name = "label20";
            this.label20.Size = new System.Drawing.Size(74, 15);
            this.label20.TabIndex = 424;
            this.label20.Text = "    1 ~ 65535";
            // 
            // MainDlg
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(853, 580);
            this.Controls.Add(this.label20);
            this.Controls.Add(this.label19);
            this.Controls.Add(this.Label21);
            this.Controls.Add(this.DIFtrEnF);
            this.Controls.Add(this.DIFtrEnE);
            this.Controls.Add(this.DIFtrEnD);
            this.Controls.Add(this.DIFtrEnC);
            this.Controls.Add(this.DIFtrEnB);
            this.Controls.Add(this.DIFtrEnA);
            this.Controls.Add(this.DIFtrEn9);
            this.Controls.Add(this.DIFtrEn8);
            this.Controls.Add(this.DIF);
            this.Controls.Add(this.DIE);
            this.Controls.Add(this.DID);
            this.Controls.Add(this.DIC);
            this.Controls.Add(this.DIB);
            this.Controls.Add(this.DIA);
            this.Controls.Add(this.DI9);
            this.Controls.Add(this.DI8);
            this.Controls.Add(this.DOGetInitPtnF);
            this.Controls.Add(this.DOGetInitPtnE);
            this.Controls.Add(this.DOGetInitPtnD);
            this.Controls.Add(this.DOGetInitPtnC);
            this.Controls.Add(this.DOGetInitPtnB);
            this.Controls.Add(this.DOGetInitPtnA);
            this.Controls.Add(this.DOGetInitPtn9);
            this.Controls.Add(this.DOGetInitPtn8);
            this.Controls.Add(this.DOSetInitPtnF);
            this.Controls.Add(this.DOSetInitPtnE);
            this.Controls.Add(this.DOSetInitPtnD);
            this.Controls.Add(this.DOSetInitPtnC);
            this.Controls.Add(this.DOSetInitPtnB);
            this.Controls.Add(this.DOSetInitPtnA);
            this.Controls.Add(this.DOSetInitPtn9);
            this.Controls.Add(this.DOSetInitPtn8);
            this.Controls.Add(this.DORF);
            this.Controls.Add(this.DORE);
            this.Controls.Add(this.DORD);
            this.Controls.Add(this.DORC);
            this.Controls.Add(this.DORB);
            this.Controls.Add(this.DORA);
            this.Controls.Add(this.DOR9);
            this.Controls.Add(this.DOR8);
            this.Controls.Add(this.DOWF);
            this.Controls.Add(this.DOWE);
            this.Controls.Add(this.DOWD);
            this.Controls.Add(this.DOWC);
            this.Controls.Add(this.DOWB);
            this.Controls.Add(this.DOWA);
            this.Controls.Add(this.DOW9);
            this.Controls.Add(this.DOW8);
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.btnDISetFilterEn);
            this.Controls.Add(this.label14);
            this.Controls.Add(this.DIFtrEn7);
            this.Controls.Add(this.DIFtrEn6);
            this.Controls.Add(this.DIFtrEn5);
            this.Controls.Add(this.DIFtrEn4);
            this.Controls.Add(this.DIFtrEn3);
            this.Controls.Add(this.DIFtrEn2);
            this.Controls.Add(this.DIFtrEn1);
            this.Controls.Add(this.DIFtrEn0);
            this.Controls.Add(this.label12);
            this.Controls.Add(this.label13);
            this.Controls.Add(this.btnDIMinPW);
            this.Controls.Add(this.tbDIMinPW);
            this.Controls.Add(this.btnDIReadLine);
            this.Controls.Add(this.btnDIReadPort);
            this.Controls.Add(this.label11);
            this.Controls.Add(this.DI7);
            this.Controls.Add(this.DI6);
            this.Controls.Add(this.DI5);
            this.Controls.Add(this.DI4);
            this.Controls.Add(this.DI3);
            this.Controls.Add(this.DI2);
            this.Controls.Add(this.DI1);
            this.Controls.Add(this.DI0);
            this.Controls.Add(this.btnDOGetInitPtn);
            this.Controls.Add(this.btnDOSetInitPtn);
            this.Controls.Add(this.label9);
            this.Controls.Add(this.DOGetInitPtn7);
            this.Controls.Add(this.DOGetInitPtn6);
            this.Controls.Add(this.DOGetInitPtn5);
            this.Controls.Add(this.DOGetInitPtn4);
            this.Controls.Add(this.DOGetInitPtn3);
            this.Controls.Add(this.DOGetInitPtn2);
            this.Controls.Add(this.DOGetInitPtn1);
            this.Controls.Add(this.DOGetInitPtn0);
            this.Controls.Add(this.label10);
            this.Controls.Add(this.DOSetInitPtn7);
            this.Controls.Add(this.DOSetInitPtn6);
            this.Controls.Add(this.DOSetInitPtn5);
            this.Controls.Add(this.DOSetInitPtn4);
            this.Controls.Add(this.DOSetInitPtn3);
            this.Controls.Add(this.DOSetInitPtn2);
            this.Controls.Add(this.DOSetInitPtn1);
            this.Controls.Add(this.DOSetInitPtn0);
            this.Controls.Add(this.label7);
            this.Controls.Add(this.label8);
            this.Controls.Add(this.btnCtr1MinPW);
            this.Controls.Add(this.tbCtr1MinPW);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.btnCtr0MinPW);
            this.Controls.Add(this.tbCtr0MinPW);
            this.Controls.Add(this.groupBox4);
            this.Controls.Add(this.btnCtrData1);
            this.Controls.Add(this.groupBox3);
            this.Controls.Add(this.btnCtrData0);
            this.Controls.Add(this.btnCtr1);
            this.Controls.Add(this.btnCtr0);
            this.Controls.Add(this.groupBox2);
            this.Controls.Add(this.groupBox1);
            this.Controls.Add(this.btnDOReadLine);
            this.Controls.Add(this.btnDOReadPort);
            this.Controls.Add(this.btnDOWriteLine);
            this.Controls.Add(this.btnDOWritePort);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.DOR7);
            this.Controls.Add(this.DOR6);
            this.Controls.Add(this.DOR5);
            this.Controls.Add(this.DOR4);
            this.Controls.Add(this.DOR3);
            this.Controls.Add(this.DOR2);
            this.Controls.Add(this.DOR1);
            this.Controls.Add(this.DOR0);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.DOW7);
            this.Controls.Add(this.DOW6);
            this.Controls.Add(this.DOW5);
            this.Controls.Add(this.DOW4);
            this.Controls.Add(this.DOW3);
            this.Controls.Add(this.DOW2);
            this.Controls.Add(this.DOW1);
            this.Controls.Add(this.DOW0);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "MainDlg";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "FENVEVIA U7230";
            this.groupBox1.ResumeLayout(false);
            this.groupBox1.PerformLayout();
            this.groupBox2.ResumeLayout(false);
            this.groupBox2.PerformLayout();
            this.groupBox3.ResumeLayout(false);
            this.groupBox3.PerformLayout();
            this.groupBox4.ResumeLayout(false);
            this.groupBox4.PerformLayout();
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

		}

		/// <summary>
		/// Sends all 16 write checkboxes as one word in a single call. The second argument is 0 in
		/// every hardware call in this form.
		/// </summary>
		private void btnWritePort_Click(object sender, System.EventArgs e)
		{
            // Each ternary yields 0 or 1 before the cast and shift, so only that one bit can be
            // set. For example, DOWF and DOW0 checked gives 32768 | 1 = 32769.
            uint nValue = (uint)(DOWF.Checked ? 1 : 0) << 15;
            nValue |= (uint)(DOWE.Checked ? 1 : 0) << 14;
            nValue |= (uint)(DOWD.Checked ? 1 : 0) << 13;
            nValue |= (uint)(DOWC.Checked ? 1 : 0) << 12;
            nValue |= (uint)(DOWB.Checked ? 1 : 0) << 11;
            nValue |= (uint)(DOWA.Checked ? 1 : 0) << 10;
            nValue |= (uint)(DOW9.Checked ? 1 : 0) << 9;
            nValue |= (uint)(DOW8.Checked ? 1 : 0) << 8;
            nValue |= (uint)(DOW7.Checked ? 1 : 0) << 7;
            nValue |= (uint)(DOW6.Checked ? 1 : 0) << 6;
            nValue |= (uint)(DOW5.Checked ? 1 : 0) << 5;
            nValue |= (uint)(DOW4.Checked ? 1 : 0) << 4;
            nValue |= (uint)(DOW3.Checked ? 1 : 0) << 3;
            nValue |= (uint)(DOW2.Checked ? 1 : 0) << 2;
            nValue |= (uint)(DOW1.Checked ? 1 : 0) << 1;
            nValue |= (uint)(DOW0.Checked ? 1 : 0);

            // One call updates all 16 lines together, unlike btnWriteLine_Click, which issues one
            // call per line.
            Module1.UD_DO_WritePort(Module1.hCard, 0, nValue);
		}

        /// <summary>
        /// Writes the same 16 checkbox states as btnWritePort_Click, but line by line in order 0 to
        /// 15, passing each state as 0 or 1.
        /// </summary>
        private void btnWriteLine_Click(object sender, System.EventArgs e)
		{
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 0, (ushort)(DOW0.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 1, (ushort)(DOW1.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 2, (ushort)(DOW2.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 3, (ushort)(DOW3.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 4, (ushort)(DOW4.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 5, (ushort)(DOW5.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 6, (ushort)(DOW6.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 7, (ushort)(DOW7.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 8, (ushort)(DOW8.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 9, (ushort)(DOW9.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 10, (ushort)(DOWA.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 11, (ushort)(DOWB.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 12, (ushort)(DOWC.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 13, (ushort)(DOWD.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 14, (ushort)(DOWE.Checked ? 1 : 0));
            Module1.UD_DO_WriteLine(Module1.hCard, 0, 15, (ushort)(DOWF.Checked ? 1 : 0));
		}

		/// <summary>
		/// Builds the counter 0 control word: bit 0 is filter enable, bit 1 Ctr0RstREC, bit 2
		/// Ctr0RstFC and bit 3 Ctr0Pol. With filter and polarity checked, the word is 1 | 8 = 9.
		/// </summary>
		private void btnCtr0_Click(object sender, System.EventArgs e)
		{
            uint nValue = 0;
            // This assignment replaces the 0 above and sets bit 0; the later ors add the other
            // flags on top.
            nValue = Ctr0EnFilter.Checked ? 1 : (uint)0;
            if (Ctr0RstREC.Checked)
                nValue |= 2;
            if (Ctr0RstFC.Checked)
                nValue |= 4;
            if( Ctr0Pol.Checked )
                nValue |= 8;

            // Counter index 0 selects the first counter. btnCtr1_Click sends the same layout with
            // index 1.
            Module1.UD_CTR_Control(Module1.hCard, 0, nValue);
        }

        /// <summary>
        /// Same bit layout as btnCtr0_Click, read from the Ctr1 checkboxes.
        /// </summary>
        private void btnCtr1_Click(object sender, System.EventArgs e)
        {
            uint nValue = 0;
            nValue = Ctr1EnFilter.Checked ? 1 : (uint)0;
            if (Ctr1RstREC.Checked)
                nValue |= 2;
            if (Ctr1RstFC.Checked)
                nValue |= 4;
            if (Ctr1Pol.Checked)
                nValue |= 8;

            Module1.UD_CTR_Control(Module1.hCard, 1, nValue);
        }

        /// <summary>
        /// Sends counter 0's minimum pulse width only when the text parses as a ushort.
        /// </summary>
        private void btnCtr0MinPW_Click(object sender, System.EventArgs e)
        {
            ushort nValue;
            // NumberStyles.None accepts digits only, with no sign, spaces or separators, so " 12"
            // or "-5" fail. Values above 65535 also fail, while 0 passes.
            if (UInt16.TryParse(tbCtr0MinPW.Text, System.Globalization.NumberStyles.None, null, out nValue))
            {
                Module1.UD_CTR_SetupMinPulseWidth(Module1.hCard, 0, nValue);
            }
            else
            {
                // On a failed parse nothing is sent, and the box is emptied to show the input was
                // rejected.
                tbCtr0MinPW.Text = "";
            }
        }

        /// <summary>
        /// Counter 1 twin of btnCtr0MinPW_Click, with the same parse and clear rules.
        /// </summary>
        private void btnCtr1MinPW_Click(object sender, System.EventArgs e)
        {
            ushort nValue;
            if (UInt16.TryParse(tbCtr1MinPW.Text, System.Globalization.NumberStyles.None, null, out nValue))
            {
                Module1.UD_CTR_SetupMinPulseWidth(Module1.hCard, 1, nValue);
            }
            else
            {
                tbCtr1MinPW.Text = "";
            }
        }

        /// <summary>
        /// Same parse and clear rules, but this call takes no counter or port index.
        /// </summary>
        private void btnDIMinPW_Click(object sender, System.EventArgs e)
        {
            ushort nValue;
            if (UInt16.TryParse(tbDIMinPW.Text, System.Globalization.NumberStyles.None, null, out nValue))
            {
                Module1.UD_DI_SetupMinPulseWidth(Module1.hCard, nValue);
            }
            else
            {
                tbDIMinPW.Text = "";
            }
        }

        /// <summary>
        /// Packs the 16 DIFtrEn boxes into one word, bit n from suffix n, and sends it with a
        /// second argument of 0. For example, only DIFtrEn3 checked gives 8.
        /// </summary>
        private void btnDISetFilterEn_Click(object sender, System.EventArgs e)
        {
            uint nValue = (uint)(DIFtrEnF.Checked ? 1 : 0) << 15;
            nValue |= (uint)(DIFtrEnE.Checked ? 1 : 0) << 14;
            nValue |= (uint)(DIFtrEnD.Checked ? 1 : 0) << 13;
            nValue |= (uint)(DIFtrEnC.Checked ? 1 : 0) << 12;
            nValue |= (uint)(DIFtrEnB.Checked ? 1 : 0) << 11;
            nValue |= (uint)(DIFtrEnA.Checked ? 1 : 0) << 10;
            nValue |= (uint)(DIFtrEn9.Checked ? 1 : 0) << 9;
            nValue |= (uint)(DIFtrEn8.Checked ? 1 : 0) << 8;
            nValue |= (uint)(DIFtrEn7.Checked ? 1 : 0) << 7;
            nValue |= (uint)(DIFtrEn6.Checked ? 1 : 0) << 6;
            nValue |= (uint)(DIFtrEn5.Checked ? 1 : 0) << 5;
            nValue |= (uint)(DIFtrEn4.Checked ? 1 : 0) << 4;
            nValue |= (uint)(DIFtrEn3.Checked ? 1 : 0) << 3;
            nValue |= (uint)(DIFtrEn2.Checked ? 1 : 0) << 2;
            nValue |= (uint)(DIFtrEn1.Checked ? 1 : 0) << 1;
            nValue |= (uint)(DIFtrEn0.Checked ? 1 : 0);
            Module1.UD_DI_Control(Module1.hCard, 0, nValue);
        }

        /// <summary>
        /// Reads the output port back as one word and spreads it over the DOR row.
        /// </summary>
        private void btnReadPort_Click(object sender, System.EventArgs e)
        {
            uint nValue;
            Module1.UD_DO_ReadPort(Module1.hCard, 0, out nValue);
            // Shifting and masking with 1 isolates one bit. For example, 32769 checks DORF and
            // DOR0 only; bits above 15 are never shown.
            DORF.Checked = ((nValue >> 15) & 1) != 0;
            DORE.Checked = ((nValue >> 14) & 1) != 0;
            DORD.Checked = ((nValue >> 13) & 1) != 0;
            DORC.Checked = ((nValue >> 12) & 1) != 0;
            DORB.Checked = ((nValue >> 11) & 1) != 0;
            DORA.Checked = ((nValue >> 10) & 1) != 0;
            DOR9.Checked = ((nValue >> 9) & 1) != 0;
            DOR8.Checked = ((nValue >> 8) & 1) != 0;
            DOR7.Checked = ((nValue >> 7) & 1) != 0;
            DOR6.Checked = ((nValue >> 6) & 1) != 0;
            DOR5.Checked = ((nValue >> 5) & 1) != 0;
            DOR4.Checked = ((nValue >> 4) & 1) != 0;
            DOR3.Checked = ((nValue >> 3) & 1) != 0;
            DOR2.Checked = ((nValue >> 2) & 1) != 0;
            DOR1.Checked = ((nValue >> 1) & 1) != 0;
            DOR0.Checked = ((nValue >> 0) & 1) != 0;
        }

        /// <summary>
        /// Reads the output lines with one call each into an array indexed by line, then maps
        /// element n to DOR n.
        /// </summary>
        private void btnReadLine_Click(object sender, System.EventArgs e)
        {
            // Each call fills its array slot through an out argument, so DOBit[n] holds line n.
            ushort[] DOBit = new ushort[16];
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 0, out DOBit[0]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 1, out DOBit[1]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 2, out DOBit[2]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 3, out DOBit[3]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 4, out DOBit[4]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 5, out DOBit[5]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 6, out DOBit[6]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 7, out DOBit[7]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 8, out DOBit[8]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 9, out DOBit[9]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 10, out DOBit[10]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 11, out DOBit[11]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 12, out DOBit[12]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 13, out DOBit[13]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 14, out DOBit[14]);
            Module1.UD_DO_ReadLine(Module1.hCard, 0, 15, out DOBit[15]);
            // Any nonzero value counts as set, not only 1.
            DORF.Checked = DOBit[15] != 0;
            DORE.Checked = DOBit[14] != 0;
            DORD.Checked = DOBit[13] != 0;
            DORC.Checked = DOBit[12] != 0;
            DORB.Checked = DOBit[11] != 0;
            DORA.Checked = DOBit[10] != 0;
            DOR9.Checked = DOBit[9] != 0;
            DOR8.Checked = DOBit[8] != 0;
            DOR7.Checked = DOBit[7] != 0;
            DOR6.Checked = DOBit[6] != 0;
            DOR5.Checked = DOBit[5] != 0;
            DOR4.Checked = DOBit[4] != 0;
            DOR3.Checked = DOBit[3] != 0;
            DOR2.Checked = DOBit[2] != 0;
            DOR1.Checked = DOBit[1] != 0;
            DOR0.Checked = DOBit[0] != 0;
        }

        /// <summary>
        /// Reads counter 0's rising-edge count and frequency in two separate calls, then shows both
        /// as text.
        /// </summary>
        private void btnCtrData0_Click(object sender, System.EventArgs e)
        {
            uint RisingEdgeCount;
            double Freq;
            Module1.UD_CTR_ReadRisingEdgeCounter(Module1.hCard, 0, out RisingEdgeCount);
            Module1.UD_CTR_ReadFrequency(Module1.hCard, 0, out Freq);
            tbRisnum0.Text = RisingEdgeCount.ToString();
            // double.ToString uses the current culture's default format, so the decimal separator
            // follows system settings.
            tbFreq0.Text = Freq.ToString();
        }

        /// <summary>
        /// Counter 1 twin of btnCtrData0_Click, writing into tbRisnum1 and tbFreq1.
        /// </summary>
        private void btnCtrData1_Click(object sender, System.EventArgs e)
        {
            uint RisingEdgeCount;
            double Freq;
            Module1.UD_CTR_ReadRisingEdgeCounter(Module1.hCard, 1, out RisingEdgeCount);
            Module1.UD_CTR_ReadFrequency(Module1.hCard, 1, out Freq);
            tbRisnum1.Text = RisingEdgeCount.ToString();
            tbFreq1.Text = Freq.ToString();
        }

        /// <summary>
        /// Packs the DOSetInitPtn row into a word, bit n from suffix n, and sends it. The Get row
        /// is not refreshed here.
        /// </summary>
        private void btnDOSetInitPtn_Click(object sender, System.EventArgs e)
        {
            uint nValue = (uint)(DOSetInitPtnF.Checked ? 1 : 0) << 15;
            nValue |= (uint)(DOSetInitPtnE.Checked ? 1 : 0) << 14;
            nValue |= (uint)(DOSetInitPtnD.Checked ? 1 : 0) << 13;
            nValue |= (uint)(DOSetInitPtnC.Checked ? 1 : 0) << 12;
            nValue |= (uint)(DOSetInitPtnB.Checked ? 1 : 0) << 11;
            nValue |= (uint)(DOSetInitPtnA.Checked ? 1 : 0) << 10;
            nValue |= (uint)(DOSetInitPtn9.Checked ? 1 : 0) << 9;
            nValue |= (uint)(DOSetInitPtn8.Checked ? 1 : 0) << 8;
            nValue |= (uint)(DOSetInitPtn7.Checked ? 1 : 0) << 7;
            nValue |= (uint)(DOSetInitPtn6.Checked ? 1 : 0) << 6;
            nValue |= (uint)(DOSetInitPtn5.Checked ? 1 : 0) << 5;
            nValue |= (uint)(DOSetInitPtn4.Checked ? 1 : 0) << 4;
            nValue |= (uint)(DOSetInitPtn3.Checked ? 1 : 0) << 3;
            nValue |= (uint)(DOSetInitPtn2.Checked ? 1 : 0) << 2;
            nValue |= (uint)(DOSetInitPtn1.Checked ? 1 : 0) << 1;
            nValue |= (uint)(DOSetInitPtn0.Checked ? 1 : 0);
            Module1.UD_DO_SetInitPattern(Module1.hCard, 0, nValue);
        }

        /// <summary>
        /// Reads the stored pattern and spreads bit n into the DOGetInitPtn box with suffix n.
        /// </summary>
        private void btnDOGetInitPtn_Click(object sender, System.EventArgs e)
        {
            uint nValue;
            Module1.UD_DO_GetInitPattern(Module1.hCard, 0, out nValue);
            DOGetInitPtnF.Checked = ((nValue >> 15) & 1) != 0;
            DOGetInitPtnE.Checked = ((nValue >> 14) & 1) != 0;
            DOGetInitPtnD.Checked = ((nValue >> 13) & 1) != 0;
            DOGetInitPtnC.Checked = ((nValue >> 12) & 1) != 0;
            DOGetInitPtnB.Checked = ((nValue >> 11) & 1) != 0;
            DOGetInitPtnA.Checked = ((nValue >> 10) & 1) != 0;
            DOGetInitPtn9.Checked = ((nValue >> 9) & 1) != 0;
            DOGetInitPtn8.Checked = ((nValue >> 8) & 1) != 0;
            DOGetInitPtn7.Checked = ((nValue >> 7) & 1) != 0;
            DOGetInitPtn6.Checked = ((nValue >> 6) & 1) != 0;
            DOGetInitPtn5.Checked = ((nValue >> 5) & 1) != 0;
            DOGetInitPtn4.Checked = ((nValue >> 4) & 1) != 0;
            DOGetInitPtn3.Checked = ((nValue >> 3) & 1) != 0;
            DOGetInitPtn2.Checked = ((nValue >> 2) & 1) != 0;
            DOGetInitPtn1.Checked = ((nValue >> 1) & 1) != 0;
            DOGetInitPtn0.Checked = ((nValue >> 0) & 1) != 0;
        }

        /// <summary>
        /// Reads the input port as one word and sets DI n from bit n. For example, a value of 5
        /// checks DI2 and DI0.
        /// </summary>
        private void btnDIReadPort_Click(object sender, System.EventArgs e)
        {
            uint nValue;
            Module1.UD_DI_ReadPort(Module1.hCard, 0, out nValue);
            DIF.Checked = ((nValue >> 15) & 1) != 0;
            DIE.Checked = ((nValue >> 14) & 1) != 0;
            DID.Checked = ((nValue >> 13) & 1) != 0;
            DIC.Checked = ((nValue >> 12) & 1) != 0;
            DIB.Checked = ((nValue >> 11) & 1) != 0;
            DIA.Checked = ((nValue >> 10) & 1) != 0;
            DI9.Checked = ((nValue >> 9) & 1) != 0;
            DI8.Checked = ((nValue >> 8) & 1) != 0;
            DI7.Checked = ((nValue >> 7) & 1) != 0;
            DI6.Checked = ((nValue >> 6) & 1) != 0;
            DI5.Checked = ((nValue >> 5) & 1) != 0;
            DI4.Checked = ((nValue >> 4) & 1) != 0;
            DI3.Checked = ((nValue >> 3) & 1) != 0;
            DI2.Checked = ((nValue >> 2) & 1) != 0;
            DI1.Checked = ((nValue >> 1) & 1) != 0;
            DI0.Checked = ((nValue >> 0) & 1) != 0;
        }

        /// <summary>
        /// Per-line variant of btnDIReadPort_Click, with one call per line from 0 to 15. Any
        /// nonzero element is shown as checked.
        /// </summary>
        private void btnDIReadLine_Click(object sender, System.EventArgs e)
        {
            ushort[] DIBit = new ushort[16];
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 0, out DIBit[0]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 1, out DIBit[1]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 2, out DIBit[2]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 3, out DIBit[3]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 4, out DIBit[4]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 5, out DIBit[5]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 6, out DIBit[6]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 7, out DIBit[7]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 8, out DIBit[8]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 9, out DIBit[9]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 10, out DIBit[10]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 11, out DIBit[11]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 12, out DIBit[12]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 13, out DIBit[13]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 14, out DIBit[14]);
            Module1.UD_DI_ReadLine(Module1.hCard, 0, 15, out DIBit[15]);
            DIF.Checked = DIBit[15] != 0;
            DIE.Checked = DIBit[14] != 0;
            DID.Checked = DIBit[13] != 0;
            DIC.Checked = DIBit[12] != 0;
            DIB.Checked = DIBit[11] != 0;
            DIA.Checked = DIBit[10] != 0;
            DI9.Checked = DIBit[9] != 0;
            DI8.Checked = DIBit[8] != 0;
            DI7.Checked = DIBit[7] != 0;
            DI6.Checked = DIBit[6] != 0;
            DI5.Checked = DIBit[5] != 0;
            DI4.Checked = DIBit[4] != 0;
            DI3.Checked = DIBit[3] != 0;
            DI2.Checked = DIBit[2] != 0;
            DI1.Checked = DIBit[1] != 0;
            DI0.Checked = DIBit[0] != 0;
        }

        /// <summary>
        /// Toggles timer-polled change-of-state watching, using tmCOS.Enabled as the on/off state.
        /// </summary>
        private void btnCheckCOS_Click(object sender, System.EventArgs e)
        {
            if (!tmCOS.Enabled)
            {
                // Arms change-of-state with the mask from the DIMsk boxes and receives the event
                // handle into hEvent, which tmCOS_Tick then polls.
                Module1.UD_DI_SetCOSInterrupt32(Module1.hCard, 0, COSMask(), out hEvent, false);
                tmCOS.Enabled = true;
                // The count restarts from 0 on every start, because DisplayCOSData increments
                // whatever this label holds.
                lbCOSLatchCount.Text = "0";
                btnCheckCOS.Text = "Checking...";
                btnCheckCOS.FlatStyle = FlatStyle.Flat;
                // Locking out the callback button keeps the two modes from both writing hEvent
                // while one is running.
                btnCOSCallback.Enabled = false;
            }
            else
            {
                // Stopping the timer ends polling of hEvent before watching is switched off.
                tmCOS.Enabled = false;
                btnCheckCOS.Text = "Check COS w/ Timer";
                btnCheckCOS.FlatStyle = FlatStyle.Standard;
                btnCOSCallback.Enabled = true;
                IntPtr HandleZero;
                // Passing a mask of 0 ends watching. The returned handle goes to a local, so
                // hEvent keeps its value.
                Module1.UD_DI_SetCOSInterrupt32(Module1.hCard, 0, 0, out HandleZero, false);
            }
        }

        /// <summary>
        /// With a timeout of 0, the wait returns at once. A result of 0 means the event was set,
        /// and only then is the latched data read; a tick with no change does nothing.
        /// </summary>
        private void tmCOS_Tick(object sender, System.EventArgs e)
        {
            // DoCOSCallback is false while the timer is armed, so DisplayCOSData registers no callback.
            if (Module1.WaitForSingleObject(hEvent, 0) == 0)
                DisplayCOSData();
        }

        // Bit n comes from DIMsk n.
        private uint COSMask()
        {
            // Only bits 0 to 15 can be set, so the upper half of the 32-bit mask is always 0. For
            // example, DIMsk0 and DIMsk8 checked gives 1 | 256 = 257.
            uint nValue = (uint)(DIMskF.Checked ? 1 : 0) << 15;
            nValue |= (uint)(DIMskE.Checked ? 1 : 0) << 14;
            nValue |= (uint)(DIMskD.Checked ? 1 : 0) << 13;
            nValue |= (uint)(DIMskC.Checked ? 1 : 0) << 12;
            nValue |= (uint)(DIMskB.Checked ? 1 : 0) << 11;
            nValue |= (uint)(DIMskA.Checked ? 1 : 0) << 10;
            nValue |= (uint)(DIMsk9.Checked ? 1 : 0) << 9;
            nValue |= (uint)(DIMsk8.Checked ? 1 : 0) << 8;
            nValue |= (uint)(DIMsk7.Checked ? 1 : 0) << 7;
            nValue |= (uint)(DIMsk6.Checked ? 1 : 0) << 6;
            nValue |= (uint)(DIMsk5.Checked ? 1 : 0) << 5;
            nValue |= (uint)(DIMsk4.Checked ? 1 : 0) << 4;
            nValue |= (uint)(DIMsk3.Checked ? 1 : 0) << 3;
            nValue |= (uint)(DIMsk2.Checked ? 1 : 0) << 2;
            nValue |= (uint)(DIMsk1.Checked ? 1 : 0) << 1;
            nValue |= (uint)(DIMsk0.Checked ? 1 : 0);
            return nValue;
        }

        /// <summary>
        /// Toggles callback-driven watching, with DoCOSCallback holding the on/off state.
        /// </summary>
        private void btnCOSCallback_Click(object sender, System.EventArgs e)
        {
            if (!DoCOSCallback)
            {
                // Arms change-of-state with the current mask and stores the event handle in hEvent
                // before the notification call below receives it.
                Module1.UD_DI_SetCOSInterrupt32(Module1.hCard, 0, COSMask(), out hEvent, false);
                // Passes 1 together with hEvent and COSEvent. The stop branch passes 0 and
                // IntPtr.Zero with the same delegate.
                Module1.UD_DIO_INT_EventMessage(Module1.hCard, 1, hEvent, IntPtr.Zero, 0, COSEvent);
                lbCOSLatchCount.Text = "0";
                btnCOSCallback.Text = "Checking...";
                btnCOSCallback.FlatStyle = FlatStyle.Flat;
                btnCheckCOS.Enabled = false;
                // Setting the flag after registering is enough even if the event fires at once.
                // COSCallback goes through Invoke, which cannot run DisplayCOSData until this
                // handler returns, and only then is the flag checked.
                DoCOSCallback = true;
            }
            else
            {
                IntPtr HandleZero;
                // The notification is cancelled before the mask is cleared, the reverse of the
                // start order.
                Module1.UD_DIO_INT_EventMessage(Module1.hCard, 0, IntPtr.Zero, IntPtr.Zero, 0, COSEvent);
                // The returned handle goes to a local, leaving hEvent as it was.
                Module1.UD_DI_SetCOSInterrupt32(Module1.hCard, 0, 0, out HandleZero, false);
                btnCOSCallback.Text = "Check COS w/ Callback";
                btnCOSCallback.FlatStyle = FlatStyle.Standard;
                btnCheckCOS.Enabled = true;
                // Cleared last. Once DisplayCOSData sees false, it stops re-registering.
                DoCOSCallback = false;
            }
        }
        
        //COS Event CallBack function.
        private void COSCallback()
        {
            // Invoke runs DisplayCOSData on the form's UI thread and blocks until it finishes,
            // because the checkboxes and label may only be touched from that thread. It throws if
            // the window handle no longer exists.
            Invoke(new MethodInvoker(DisplayCOSData));
        }

        /// <summary>
        /// Shared by both modes. It reads the latched data, shows bits 0 to 15, increments the
        /// count, and in callback mode re-registers for the next change.
        /// </summary>
        private void DisplayCOSData()
        {
            uint COSData;
            // Only the low 16 bits of COSData are displayed; higher bits are ignored.
            Module1.UD_DI_GetCOSLatchData32(Module1.hCard, 0, out COSData);
            COSLatchDataF.Checked = ((COSData >> 15) & 1) != 0;
            COSLatchDataE.Checked = ((COSData >> 14) & 1) != 0;
            COSLatchDataD.Checked = ((COSData >> 13) & 1) != 0;
            COSLatchDataC.Checked = ((COSData >> 12) & 1) != 0;
            COSLatchDataB.Checked = ((COSData >> 11) & 1) != 0;
            COSLatchDataA.Checked = ((COSData >> 10) & 1) != 0;
            COSLatchData9.Checked = ((COSData >> 9) & 1) != 0;
            COSLatchData8.Checked = ((COSData >> 8) & 1) != 0;
            COSLatchData7.Checked = ((COSData >> 7) & 1) != 0;
            COSLatchData6.Checked = ((COSData >> 6) & 1) != 0;
            COSLatchData5.Checked = ((COSData >> 5) & 1) != 0;
            COSLatchData4.Checked = ((COSData >> 4) & 1) != 0;
            COSLatchData3.Checked = ((COSData >> 3) & 1) != 0;
            COSLatchData2.Checked = ((COSData >> 2) & 1) != 0;
            COSLatchData1.Checked = ((COSData >> 1) & 1) != 0;
            COSLatchData0.Checked = ((COSData >> 0) & 1) != 0;
            // The count lives only in the label text, so "4" is parsed as 4 and written back as
            // "5". NumberStyles.None suits the plain digits that this line and the start handlers
            // write.
            lbCOSLatchCount.Text = (UInt32.Parse(lbCOSLatchCount.Text, System.Globalization.NumberStyles.None) + 1).ToString();
            // Registered again for the next change while callback mode is on.
            if (DoCOSCallback)
                Module1.UD_DIO_INT_EventMessage(Module1.hCard, 1, hEvent, IntPtr.Zero, 0, COSEvent);
        }
    }
}

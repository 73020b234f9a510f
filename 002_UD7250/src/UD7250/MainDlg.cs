/*
 * Drives one card through Module1 calls on Module1.hCard, covering eight relay outputs on port 0,
 * eight digital inputs, two counters and change-of-state (COS) watching on the inputs. Each button
 * handler packs a row of eight check boxes into a bit mask, with box n as bit n, or splits a value
 * read back into such a row. COS has two modes, and arming one disables the other's button. The
 * timer mode polls hEvent on each tick. The callback mode registers COSEvent and registers it
 * again after every change. Both modes end in DisplayCOSData, which shares hEvent, DoCOSCallback
 * and the count label with the arm and disarm handlers.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace UD7250
{
    public partial class MainDlg : Form
    {
        /// <summary>
        /// Built once in the constructor from COSCallback and held for the life of the form. The
        /// same instance is passed to every register and unregister call.
        /// </summary>
        COSCallbackDelegate COSEvent;
        /// <summary>
        /// The change-of-state event that UD_DI_SetCOSInterrupt32 hands back.
        /// </summary>
        IntPtr hEvent;

        /// <summary>
        /// Every row of eight check boxes below is laid out with bit 7 on the left and bit 0 on the
        /// right. Only bit 0 carries the "d0" caption. The handlers address each box by its digit,
        /// so renaming or reordering a box changes which bit it maps to.
        /// </summary>
        private CheckBox RelayControl0;
        private CheckBox RelayControl1;
        private CheckBox RelayControl2;
        private CheckBox RelayControl3;
        private CheckBox RelayControl4;
        private CheckBox RelayControl5;
        private CheckBox RelayControl6;
        private CheckBox RelayControl7;
        private Label label1;
        private Label label2;
        private CheckBox RelayStatus7;
        private CheckBox RelayStatus6;
        private CheckBox RelayStatus5;
        private CheckBox RelayStatus4;
        private CheckBox RelayStatus3;
        private CheckBox RelayStatus2;
        private CheckBox RelayStatus1;
        private CheckBox RelayStatus0;
        private Button btnDOWritePort;
        private Button btnDOWriteLine;
        private Button btnDOReadLine;
        private Button btnDOReadPort;
        private GroupBox groupBox1;
        private CheckBox Ctr0RstFC;
        private CheckBox Ctr0RstREC;
        private CheckBox Ctr0EnFilter;
        private GroupBox groupBox2;
        private CheckBox Ctr1RstFC;
        private CheckBox Ctr1RstREC;
        private CheckBox Ctr1EnFilter;
        private Button btnCtr0;
        private Button btnCtr1;
        private TextBox tbFreq0;
        private Button btnCtrData0;
        private GroupBox groupBox3;
        private Label label4;
        private Label label3;
        private TextBox tbFreq1;
        private GroupBox groupBox4;
        private TextBox tbRisnum1;
        private TextBox tbRisnum0;
        private Button btnCtrData1;
        private TextBox tbCtr0MinPW;
        private Button btnCtr0MinPW;
        private Label label5;
        private Label label6;
        private Label label7;
        private Label label8;
        private Button btnCtr1MinPW;
        private TextBox tbCtr1MinPW;
        private Button btnDOGetInitPtn;
        private Button btnDOSetInitPtn;
        private Label label9;
        private CheckBox DOGetInitPtn7;
        private CheckBox DOGetInitPtn6;
        private CheckBox DOGetInitPtn5;
        private CheckBox DOGetInitPtn4;
        private CheckBox DOGetInitPtn3;
        private CheckBox DOGetInitPtn2;
        private CheckBox DOGetInitPtn1;
        private CheckBox DOGetInitPtn0;
        private Label label10;
        private CheckBox DOSetInitPtn7;
        private CheckBox DOSetInitPtn6;
        private CheckBox DOSetInitPtn5;
        private CheckBox DOSetInitPtn4;
        private CheckBox DOSetInitPtn3;
        private CheckBox DOSetInitPtn2;
        private CheckBox DOSetInitPtn1;
        private CheckBox DOSetInitPtn0;
        private Button btnDIReadLine;
        private Button btnDIReadPort;
        private Label label11;
        private CheckBox DI7;
        private CheckBox DI6;
        private CheckBox DI5;
        private CheckBox DI4;
        private CheckBox DI3;
        private CheckBox DI2;
        private CheckBox DI1;
        private CheckBox DI0;
        private Label label12;
        private Label label13;
        private Button btnDIMinPW;
        private TextBox tbDIMinPW;
        private Button btnDISetFilterEn;
        private Label label14;
        private CheckBox DIFtrEn7;
        private CheckBox DIFtrEn6;
        private CheckBox DIFtrEn5;
        private CheckBox DIFtrEn4;
        private CheckBox DIFtrEn3;
        private CheckBox DIFtrEn2;
        private CheckBox DIFtrEn1;
        private CheckBox DIFtrEn0;
        private Label label15;
        private CheckBox DIMsk7;
        private CheckBox DIMsk6;
        private CheckBox DIMsk5;
        private CheckBox DIMsk4;
        private CheckBox DIMsk3;
        private CheckBox DIMsk2;
        private CheckBox DIMsk1;
        private CheckBox DIMsk0;
        private Label label16;
        private CheckBox COSLatchData7;
        private CheckBox COSLatchData6;
        private CheckBox COSLatchData5;
        private CheckBox COSLatchData4;
        private CheckBox COSLatchData3;
        private CheckBox COSLatchData2;
        private CheckBox COSLatchData1;
        private CheckBox COSLatchData0;
        private Button btnCheckCOS;
        private Panel panel1;
        private Timer tmCOS;
        private Label label18;
        private Label label17;
        private Label lbCOSLatchCount;
        private CheckBox Ctr0Pol;
        private CheckBox Ctr1Pol;
        private Label Label21;
        private Label label19;
        private Label label20;
        private Label label22;
        private Button btnCOSCallback;
        /// <summary>
        /// Owns tmCOS, which InitializeComponent creates with this container, so Dispose(true) also
        /// disposes the timer.
        /// </summary>
        private System.ComponentModel.IContainer components;
        /// <summary>
        /// True only while the callback mode is armed. btnCOSCallback_Click toggles it, and
        /// DisplayCOSData reads it to decide whether to register the callback again.
        /// </summary>
        private bool DoCOSCallback;

        public MainDlg()
        {
            // Must run before any handler can fire, since every handler reads controls created
            // here.
            InitializeComponent();
            COSEvent = new COSCallbackDelegate(COSCallback);
        }

        /// <summary>
        /// Components are disposed only on an explicit dispose, and base.Dispose runs in finally
        /// even if that throws.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            try
            {
                if(disposing && components != null){
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
        /// <summary>
        /// Besides position and text, this sets the only wiring in the form: the Click handler of
        /// each button and the Tick handler of tmCOS. No Interval is set, and the timer starts
        /// disabled. The rows keep a 26-pixel pitch, for example x = 17, 43, ... 199 for relay bits
        /// 7 down to 0.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.RelayControl0 = new System.Windows.Forms.CheckBox();
            this.RelayControl1 = new System.Windows.Forms.CheckBox();
            this.RelayControl2 = new System.Windows.Forms.CheckBox();
            this.RelayControl3 = new System.Windows.Forms.CheckBox();
            this.RelayControl4 = new System.Windows.Forms.CheckBox();
            this.RelayControl5 = new System.Windows.Forms.CheckBox();
            this.RelayControl6 = new System.Windows.Forms.CheckBox();
            this.RelayControl7 = new System.Windows.Forms.CheckBox();
            this.label1 = new System.Windows.Forms.Label();
            this.label2 = new System.Windows.Forms.Label();
            this.RelayStatus7 = new System.Windows.Forms.CheckBox();
            this.RelayStatus6 = new System.Windows.Forms.CheckBox();
            this.RelayStatus5 = new System.Windows.Forms.CheckBox();
            this.RelayStatus4 = new System.Windows.Forms.CheckBox();
            this.RelayStatus3 = new System.Windows.Forms.CheckBox();
            this.RelayStatus2 = new System.Windows.Forms.CheckBox();
            this.RelayStatus1 = new System.Windows.Forms.CheckBox();
            this.RelayStatus0 = new System.Windows.Forms.CheckBox();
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
            this.label22 = new System.Windows.Forms.Label();
            this.lbCOSLatchCount = new System.Windows.Forms.Label();
            this.tmCOS = new System.Windows.Forms.Timer(this.components);
            this.Label21 = new System.Windows.Forms.Label();
            this.label19 = new System.Windows.Forms.Label();
            this.label20 = new System.Windows.Forms.Label();
            this.btnCOSCallback = new System.Windows.Forms.Button();
            this.groupBox1.SuspendLayout();
            this.groupBox2.SuspendLayout();
            this.groupBox3.SuspendLayout();
            this.groupBox4.SuspendLayout();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // RelayControl0
            // 
            this.RelayControl0.AutoSize = true;
            this.RelayControl0.Font = new System.Drawing.Font("Lucida Console", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.RelayControl0.Location = new System.Drawing.Point(199, 26);
            this.RelayControl0.Name = "RelayControl0";
            this.RelayControl0.Size = new System.Drawing.Size(38, 16);
            this.RelayControl0.TabIndex = 0;
            this.RelayControl0.Text = "d0";
            this.RelayControl0.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.RelayControl0.UseVisualStyleBackColor = true;
            // 
            // RelayControl1
            // 
            this.RelayControl1.AutoSize = true;
            this.RelayControl1.Location = new System.Drawing.Point(173, 27);
            this.RelayControl1.Name = "RelayControl1";
            this.RelayControl1.Size = new System.Drawing.Size(15, 14);
            this.RelayControl1.TabIndex = 1;
            this.RelayControl1.UseVisualStyleBackColor = true;
            // 
            // RelayControl2
            // 
            this.RelayControl2.AutoSize = true;
            this.RelayControl2.Location = new System.Drawing.Point(147, 27);
            this.RelayControl2.Name = "RelayControl2";
            this.RelayControl2.Size = new System.Drawing.Size(15, 14);
            this.RelayControl2.TabIndex = 2;
            this.RelayControl2.UseVisualStyleBackColor = true;
            // 
            // RelayControl3
            // 
            this.RelayControl3.AutoSize = true;
            this.RelayControl3.Location = new System.Drawing.Point(121, 27);
            this.RelayControl3.Name = "RelayControl3";
            this.RelayControl3.Size = new System.Drawing.Size(15, 14);
            this.RelayControl3.TabIndex = 3;
            this.RelayControl3.UseVisualStyleBackColor = true;
            // 
            // RelayControl4
            // 
            this.RelayControl4.AutoSize = true;
            this.RelayControl4.Location = new System.Drawing.Point(95, 27);
            this.RelayControl4.Name = "RelayControl4";
            this.RelayControl4.Size = new System.Drawing.Size(15, 14);
            this.RelayControl4.TabIndex = 4;
            this.RelayControl4.UseVisualStyleBackColor = true;
            // 
            // RelayControl5
            // 
            this.RelayControl5.AutoSize = true;
            this.RelayControl5.Location = new System.Drawing.Point(69, 27);
            this.RelayControl5.Name = "RelayControl5";
            this.RelayControl5.Size = new System.Drawing.Size(15, 14);
            this.RelayControl5.TabIndex = 5;
            this.RelayControl5.UseVisualStyleBackColor = true;
            // 
            // RelayControl6
            // 
            this.RelayControl6.AutoSize = true;
            this.RelayControl6.Location = new System.Drawing.Point(43, 27);
            this.RelayControl6.Name = "RelayControl6";
            this.RelayControl6.Size = new System.Drawing.Size(15, 14);
            this.RelayControl6.TabIndex = 6;
            this.RelayControl6.UseVisualStyleBackColor = true;
            // 
            // RelayControl7
            // 
            this.RelayControl7.AutoSize = true;
            this.RelayControl7.Location = new System.Drawing.Point(17, 27);
            this.RelayControl7.Name = "RelayControl7";
            this.RelayControl7.Size = new System.Drawing.Size(15, 14);
            this.RelayControl7.TabIndex = 7;
            this.RelayControl7.UseVisualStyleBackColor = true;
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.Location = new System.Drawing.Point(12, 9);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(102, 16);
            this.label1.TabIndex = 8;
            this.label1.Text = "Relay Control";
            // 
            // label2
            // 
            this.label2.AutoSize = true;
            this.label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.Location = new System.Drawing.Point(12, 57);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(96, 16);
            this.label2.TabIndex = 17;
            this.label2.Text = "Relay Status";
            // 
            // RelayStatus7
            // 
            this.RelayStatus7.AutoSize = true;
            this.RelayStatus7.Location = new System.Drawing.Point(17, 75);
            this.RelayStatus7.Name = "RelayStatus7";
            this.RelayStatus7.Size = new System.Drawing.Size(15, 14);
            this.RelayStatus7.TabIndex = 16;
            this.RelayStatus7.UseVisualStyleBackColor = true;
            // 
            // RelayStatus6
            // 
            this.RelayStatus6.AutoSize = true;
            this.RelayStatus6.Location = new System.Drawing.Point(43, 75);
            this.RelayStatus6.Name = "RelayStatus6";
            this.RelayStatus6.Size = new System.Drawing.Size(15, 14);
            this.RelayStatus6.TabIndex = 15;
            this.RelayStatus6.UseVisualStyleBackColor = true;
            // 
            // RelayStatus5
            // 
            this.RelayStatus5.AutoSize = true;
            this.RelayStatus5.Location = new System.Drawing.Point(69, 75);
            this.RelayStatus5.Name = "RelayStatus5";
            this.RelayStatus5.Size = new System.Drawing.Size(15, 14);
            this.RelayStatus5.TabIndex = 14;
            this.RelayStatus5.UseVisualStyleBackColor = true;
            // 
            // RelayStatus4
            // 
            this.RelayStatus4.AutoSize = true;
            this.RelayStatus4.Location = new System.Drawing.Point(95, 75);
            this.RelayStatus4.Name = "RelayStatus4";
            this.RelayStatus4.Size = new System.Drawing.Size(15, 14);
            this.RelayStatus4.TabIndex = 13;
            this.RelayStatus4.UseVisualStyleBackColor = true;
            // 
            // RelayStatus3
            // 
            this.RelayStatus3.AutoSize = true;
            this.RelayStatus3.Location = new System.Drawing.Point(121, 75);
            this.RelayStatus3.Name = "RelayStatus3";
            this.RelayStatus3.Size = new System.Drawing.Size(15, 14);
            this.RelayStatus3.TabIndex = 12;
            this.RelayStatus3.UseVisualStyleBackColor = true;
            // 
            // RelayStatus2
            // 
            this.RelayStatus2.AutoSize = true;
            this.RelayStatus2.Location = new System.Drawing.Point(147, 75);
            this.RelayStatus2.Name = "RelayStatus2";
            this.RelayStatus2.Size = new System.Drawing.Size(15, 14);
            this.RelayStatus2.TabIndex = 11;
            this.RelayStatus2.UseVisualStyleBackColor = true;
            // 
            // RelayStatus1
            // 
            this.RelayStatus1.AutoSize = true;
            this.RelayStatus1.Location = new System.Drawing.Point(173, 75);
            this.RelayStatus1.Name = "RelayStatus1";
            this.RelayStatus1.Size = new System.Drawing.Size(15, 14);
            this.RelayStatus1.TabIndex = 10;
            this.RelayStatus1.UseVisualStyleBackColor = true;
            // 
            // RelayStatus0
            // 
            this.RelayStatus0.AutoSize = true;
            this.RelayStatus0.Font = new System.Drawing.Font("Lucida Console", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.RelayStatus0.Location = new System.Drawing.Point(199, 74);
            this.RelayStatus0.Name = "RelayStatus0";
            this.RelayStatus0.Size = new System.Drawing.Size(38, 16);
            this.RelayStatus0.TabIndex = 9;
            this.RelayStatus0.Text = "d0";
            this.RelayStatus0.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.RelayStatus0.UseVisualStyleBackColor = true;
            // 
            // btnDOWritePort
            // 
            this.btnDOWritePort.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnDOWritePort.Location = new System.Drawing.Point(244, 22);
            this.btnDOWritePort.Name = "btnDOWritePort";
            this.btnDOWritePort.Size = new System.Drawing.Size(80, 23);
            this.btnDOWritePort.TabIndex = 0;
            this.btnDOWritePort.Text = "Write Port";
            this.btnDOWritePort.UseVisualStyleBackColor = true;
            this.btnDOWritePort.Click += new System.EventHandler(this.btnWritePort_Click);
            // 
            // btnDOWriteLine
            // 
            this.btnDOWriteLine.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnDOWriteLine.Location = new System.Drawing.Point(330, 22);
            this.btnDOWriteLine.Name = "btnDOWriteLine";
            this.btnDOWriteLine.Size = new System.Drawing.Size(80, 23);
            this.btnDOWriteLine.TabIndex = 19;
            this.btnDOWriteLine.Text = "Write Line";
            this.btnDOWriteLine.UseVisualStyleBackColor = true;
            this.btnDOWriteLine.Click += new System.EventHandler(this.btnWriteLine_Click);
            // 
            // btnDOReadLine
            // 
            this.btnDOReadLine.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnDOReadLine.Location = new System.Drawing.Point(330, 70);
            this.btnDOReadLine.Name = "btnDOReadLine";
            this.btnDOReadLine.Size = new System.Drawing.Size(80, 23);
            this.btnDOReadLine.TabIndex = 21;
            this.btnDOReadLine.Text = "Read Line";
            this.btnDOReadLine.UseVisualStyleBackColor = true;
            this.btnDOReadLine.Click += new System.EventHandler(this.btnReadLine_Click);
            // 
            // btnDOReadPort
            // 
            this.btnDOReadPort.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnDOReadPort.Location = new System.Drawing.Point(244, 70);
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
            this.Ctr0Pol.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Ctr0Pol.Location = new System.Drawing.Point(9, 78);
            this.Ctr0Pol.Name = "Ctr0Pol";
            this.Ctr0Pol.Size = new System.Drawing.Size(112, 19);
            this.Ctr0Pol.TabIndex = 4;
            this.Ctr0Pol.Text = "Counter Polarity";
            this.Ctr0Pol.UseVisualStyleBackColor = true;
            // 
            // Ctr0RstFC
            // 
            this.Ctr0RstFC.AutoSize = true;
            this.Ctr0RstFC.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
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
            this.Ctr0RstREC.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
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
            this.Ctr0EnFilter.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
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
            this.Ctr1Pol.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Ctr1Pol.Location = new System.Drawing.Point(9, 78);
            this.Ctr1Pol.Name = "Ctr1Pol";
            this.Ctr1Pol.Size = new System.Drawing.Size(112, 19);
            this.Ctr1Pol.TabIndex = 106;
            this.Ctr1Pol.Text = "Counter Polarity";
            this.Ctr1Pol.UseVisualStyleBackColor = true;
            // 
            // Ctr1RstFC
            // 
            this.Ctr1RstFC.AutoSize = true;
            this.Ctr1RstFC.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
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
            this.Ctr1RstREC.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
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
            this.Ctr1EnFilter.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Ctr1EnFilter.Location = new System.Drawing.Point(9, 19);
            this.Ctr1EnFilter.Name = "Ctr1EnFilter";
            this.Ctr1EnFilter.Size = new System.Drawing.Size(95, 19);
            this.Ctr1EnFilter.TabIndex = 0;
            this.Ctr1EnFilter.Text = "Filter Enable";
            this.Ctr1EnFilter.UseVisualStyleBackColor = true;
            // 
            // btnCtr0
            // 
            this.btnCtr0.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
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
            this.btnCtr1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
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
            this.label18.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label18.Location = new System.Drawing.Point(128, 30);
            this.label18.Name = "label18";
            this.label18.Size = new System.Drawing.Size(39, 15);
            this.label18.TabIndex = 32;
            this.label18.Text = "0<->1";
            // 
            // label3
            // 
            this.label3.AutoSize = true;
            this.label3.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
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
            this.label4.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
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
            this.label17.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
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
            this.btnCtr0MinPW.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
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
            this.label5.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.Location = new System.Drawing.Point(171, 514);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(65, 15);
            this.label5.TabIndex = 30;
            this.label5.Text = "1/(48MHz)";
            // 
            // label6
            // 
            this.label6.AutoSize = true;
            this.label6.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.Location = new System.Drawing.Point(37, 495);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(196, 15);
            this.label6.TabIndex = 35;
            this.label6.Text = "Digital Filter Minimum Pulse Width";
            // 
            // label7
            // 
            this.label7.AutoSize = true;
            this.label7.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label7.Location = new System.Drawing.Point(246, 495);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(196, 15);
            this.label7.TabIndex = 39;
            this.label7.Text = "Digital Filter Minimum Pulse Width";
            // 
            // label8
            // 
            this.label8.AutoSize = true;
            this.label8.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label8.Location = new System.Drawing.Point(380, 514);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(65, 15);
            this.label8.TabIndex = 36;
            this.label8.Text = "1/(48MHz)";
            // 
            // btnCtr1MinPW
            // 
            this.btnCtr1MinPW.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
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
            this.btnDOGetInitPtn.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnDOGetInitPtn.Location = new System.Drawing.Point(244, 166);
            this.btnDOGetInitPtn.Name = "btnDOGetInitPtn";
            this.btnDOGetInitPtn.Size = new System.Drawing.Size(80, 23);
            this.btnDOGetInitPtn.TabIndex = 60;
            this.btnDOGetInitPtn.Text = "Get";
            this.btnDOGetInitPtn.UseVisualStyleBackColor = true;
            this.btnDOGetInitPtn.Click += new System.EventHandler(this.btnDOGetInitPtn_Click);
            // 
            // btnDOSetInitPtn
            // 
            this.btnDOSetInitPtn.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnDOSetInitPtn.Location = new System.Drawing.Point(244, 118);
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
            this.label9.Size = new System.Drawing.Size(137, 16);
            this.label9.TabIndex = 57;
            this.label9.Text = "Relay Initial Status";
            // 
            // DOGetInitPtn7
            // 
            this.DOGetInitPtn7.AutoSize = true;
            this.DOGetInitPtn7.Location = new System.Drawing.Point(17, 171);
            this.DOGetInitPtn7.Name = "DOGetInitPtn7";
            this.DOGetInitPtn7.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn7.TabIndex = 56;
            this.DOGetInitPtn7.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn6
            // 
            this.DOGetInitPtn6.AutoSize = true;
            this.DOGetInitPtn6.Location = new System.Drawing.Point(43, 171);
            this.DOGetInitPtn6.Name = "DOGetInitPtn6";
            this.DOGetInitPtn6.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn6.TabIndex = 55;
            this.DOGetInitPtn6.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn5
            // 
            this.DOGetInitPtn5.AutoSize = true;
            this.DOGetInitPtn5.Location = new System.Drawing.Point(69, 171);
            this.DOGetInitPtn5.Name = "DOGetInitPtn5";
            this.DOGetInitPtn5.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn5.TabIndex = 54;
            this.DOGetInitPtn5.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn4
            // 
            this.DOGetInitPtn4.AutoSize = true;
            this.DOGetInitPtn4.Location = new System.Drawing.Point(95, 171);
            this.DOGetInitPtn4.Name = "DOGetInitPtn4";
            this.DOGetInitPtn4.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn4.TabIndex = 53;
            this.DOGetInitPtn4.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn3
            // 
            this.DOGetInitPtn3.AutoSize = true;
            this.DOGetInitPtn3.Location = new System.Drawing.Point(121, 171);
            this.DOGetInitPtn3.Name = "DOGetInitPtn3";
            this.DOGetInitPtn3.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn3.TabIndex = 52;
            this.DOGetInitPtn3.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn2
            // 
            this.DOGetInitPtn2.AutoSize = true;
            this.DOGetInitPtn2.Location = new System.Drawing.Point(147, 171);
            this.DOGetInitPtn2.Name = "DOGetInitPtn2";
            this.DOGetInitPtn2.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn2.TabIndex = 51;
            this.DOGetInitPtn2.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn1
            // 
            this.DOGetInitPtn1.AutoSize = true;
            this.DOGetInitPtn1.Location = new System.Drawing.Point(173, 171);
            this.DOGetInitPtn1.Name = "DOGetInitPtn1";
            this.DOGetInitPtn1.Size = new System.Drawing.Size(15, 14);
            this.DOGetInitPtn1.TabIndex = 50;
            this.DOGetInitPtn1.UseVisualStyleBackColor = true;
            // 
            // DOGetInitPtn0
            // 
            this.DOGetInitPtn0.AutoSize = true;
            this.DOGetInitPtn0.Font = new System.Drawing.Font("Lucida Console", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.DOGetInitPtn0.Location = new System.Drawing.Point(199, 170);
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
            this.label10.Size = new System.Drawing.Size(137, 16);
            this.label10.TabIndex = 48;
            this.label10.Text = "Relay Initial Status";
            // 
            // DOSetInitPtn7
            // 
            this.DOSetInitPtn7.AutoSize = true;
            this.DOSetInitPtn7.Location = new System.Drawing.Point(17, 123);
            this.DOSetInitPtn7.Name = "DOSetInitPtn7";
            this.DOSetInitPtn7.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn7.TabIndex = 47;
            this.DOSetInitPtn7.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn6
            // 
            this.DOSetInitPtn6.AutoSize = true;
            this.DOSetInitPtn6.Location = new System.Drawing.Point(43, 123);
            this.DOSetInitPtn6.Name = "DOSetInitPtn6";
            this.DOSetInitPtn6.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn6.TabIndex = 46;
            this.DOSetInitPtn6.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn5
            // 
            this.DOSetInitPtn5.AutoSize = true;
            this.DOSetInitPtn5.Location = new System.Drawing.Point(69, 123);
            this.DOSetInitPtn5.Name = "DOSetInitPtn5";
            this.DOSetInitPtn5.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn5.TabIndex = 45;
            this.DOSetInitPtn5.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn4
            // 
            this.DOSetInitPtn4.AutoSize = true;
            this.DOSetInitPtn4.Location = new System.Drawing.Point(95, 123);
            this.DOSetInitPtn4.Name = "DOSetInitPtn4";
            this.DOSetInitPtn4.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn4.TabIndex = 44;
            this.DOSetInitPtn4.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn3
            // 
            this.DOSetInitPtn3.AutoSize = true;
            this.DOSetInitPtn3.Location = new System.Drawing.Point(121, 123);
            this.DOSetInitPtn3.Name = "DOSetInitPtn3";
            this.DOSetInitPtn3.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn3.TabIndex = 43;
            this.DOSetInitPtn3.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn2
            // 
            this.DOSetInitPtn2.AutoSize = true;
            this.DOSetInitPtn2.Location = new System.Drawing.Point(147, 123);
            this.DOSetInitPtn2.Name = "DOSetInitPtn2";
            this.DOSetInitPtn2.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn2.TabIndex = 42;
            this.DOSetInitPtn2.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn1
            // 
            this.DOSetInitPtn1.AutoSize = true;
            this.DOSetInitPtn1.Location = new System.Drawing.Point(173, 123);
            this.DOSetInitPtn1.Name = "DOSetInitPtn1";
            this.DOSetInitPtn1.Size = new System.Drawing.Size(15, 14);
            this.DOSetInitPtn1.TabIndex = 41;
            this.DOSetInitPtn1.UseVisualStyleBackColor = true;
            // 
            // DOSetInitPtn0
            // 
            this.DOSetInitPtn0.AutoSize = true;
            this.DOSetInitPtn0.Font = new System.Drawing.Font("Lucida Console", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.DOSetInitPtn0.Location = new System.Drawing.Point(199, 122);
            this.DOSetInitPtn0.Name = "DOSetInitPtn0";
            this.DOSetInitPtn0.Size = new System.Drawing.Size(38, 16);
            this.DOSetInitPtn0.TabIndex = 40;
            this.DOSetInitPtn0.Text = "d0";
            this.DOSetInitPtn0.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.DOSetInitPtn0.UseVisualStyleBackColor = true;
            // 
            // btnDIReadLine
            // 
            this.btnDIReadLine.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnDIReadLine.Location = new System.Drawing.Point(754, 21);
            this.btnDIReadLine.Name = "btnDIReadLine";
            this.btnDIReadLine.Size = new System.Drawing.Size(80, 23);
            this.btnDIReadLine.TabIndex = 71;
            this.btnDIReadLine.Text = "Read Line";
            this.btnDIReadLine.UseVisualStyleBackColor = true;
            this.btnDIReadLine.Click += new System.EventHandler(this.btnDIReadLine_Click);
            // 
            // btnDIReadPort
            // 
            this.btnDIReadPort.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnDIReadPort.Location = new System.Drawing.Point(667, 21);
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
            this.DI7.Location = new System.Drawing.Point(441, 26);
            this.DI7.Name = "DI7";
            this.DI7.Size = new System.Drawing.Size(15, 14);
            this.DI7.TabIndex = 68;
            this.DI7.UseVisualStyleBackColor = true;
            // 
            // DI6
            // 
            this.DI6.AutoSize = true;
            this.DI6.Location = new System.Drawing.Point(467, 26);
            this.DI6.Name = "DI6";
            this.DI6.Size = new System.Drawing.Size(15, 14);
            this.DI6.TabIndex = 67;
            this.DI6.UseVisualStyleBackColor = true;
            // 
            // DI5
            // 
            this.DI5.AutoSize = true;
            this.DI5.Location = new System.Drawing.Point(493, 26);
            this.DI5.Name = "DI5";
            this.DI5.Size = new System.Drawing.Size(15, 14);
            this.DI5.TabIndex = 66;
            this.DI5.UseVisualStyleBackColor = true;
            // 
            // DI4
            // 
            this.DI4.AutoSize = true;
            this.DI4.Location = new System.Drawing.Point(519, 26);
            this.DI4.Name = "DI4";
            this.DI4.Size = new System.Drawing.Size(15, 14);
            this.DI4.TabIndex = 65;
            this.DI4.UseVisualStyleBackColor = true;
            // 
            // DI3
            // 
            this.DI3.AutoSize = true;
            this.DI3.Location = new System.Drawing.Point(545, 26);
            this.DI3.Name = "DI3";
            this.DI3.Size = new System.Drawing.Size(15, 14);
            this.DI3.TabIndex = 64;
            this.DI3.UseVisualStyleBackColor = true;
            // 
            // DI2
            // 
            this.DI2.AutoSize = true;
            this.DI2.Location = new System.Drawing.Point(571, 26);
            this.DI2.Name = "DI2";
            this.DI2.Size = new System.Drawing.Size(15, 14);
            this.DI2.TabIndex = 63;
            this.DI2.UseVisualStyleBackColor = true;
            // 
            // DI1
            // 
            this.DI1.AutoSize = true;
            this.DI1.Location = new System.Drawing.Point(597, 26);
            this.DI1.Name = "DI1";
            this.DI1.Size = new System.Drawing.Size(15, 14);
            this.DI1.TabIndex = 62;
            this.DI1.UseVisualStyleBackColor = true;
            // 
            // DI0
            // 
            this.DI0.AutoSize = true;
            this.DI0.Font = new System.Drawing.Font("Lucida Console", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.DI0.Location = new System.Drawing.Point(623, 25);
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
            this.label12.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label12.Location = new System.Drawing.Point(655, 117);
            this.label12.Name = "label12";
            this.label12.Size = new System.Drawing.Size(196, 15);
            this.label12.TabIndex = 75;
            this.label12.Text = "Digital Filter Minimum Pulse Width";
            // 
            // label13
            // 
            this.label13.AutoSize = true;
            this.label13.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label13.Location = new System.Drawing.Point(789, 138);
            this.label13.Name = "label13";
            this.label13.Size = new System.Drawing.Size(65, 15);
            this.label13.TabIndex = 72;
            this.label13.Text = "1/(48MHz)";
            // 
            // btnDIMinPW
            // 
            this.btnDIMinPW.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnDIMinPW.Location = new System.Drawing.Point(773, 162);
            this.btnDIMinPW.Name = "btnDIMinPW";
            this.btnDIMinPW.Size = new System.Drawing.Size(49, 23);
            this.btnDIMinPW.TabIndex = 74;
            this.btnDIMinPW.Text = "Set";
            this.btnDIMinPW.UseVisualStyleBackColor = true;
            this.btnDIMinPW.Click += new System.EventHandler(this.btnDIMinPW_Click);
            // 
            // tbDIMinPW
            // 
            this.tbDIMinPW.Location = new System.Drawing.Point(660, 135);
            this.tbDIMinPW.Name = "tbDIMinPW";
            this.tbDIMinPW.Size = new System.Drawing.Size(123, 20);
            this.tbDIMinPW.TabIndex = 73;
            this.tbDIMinPW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // btnDISetFilterEn
            // 
            this.btnDISetFilterEn.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnDISetFilterEn.Location = new System.Drawing.Point(667, 75);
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
            this.DIFtrEn7.Location = new System.Drawing.Point(440, 80);
            this.DIFtrEn7.Name = "DIFtrEn7";
            this.DIFtrEn7.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn7.TabIndex = 83;
            this.DIFtrEn7.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn6
            // 
            this.DIFtrEn6.AutoSize = true;
            this.DIFtrEn6.Location = new System.Drawing.Point(466, 80);
            this.DIFtrEn6.Name = "DIFtrEn6";
            this.DIFtrEn6.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn6.TabIndex = 82;
            this.DIFtrEn6.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn5
            // 
            this.DIFtrEn5.AutoSize = true;
            this.DIFtrEn5.Location = new System.Drawing.Point(492, 80);
            this.DIFtrEn5.Name = "DIFtrEn5";
            this.DIFtrEn5.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn5.TabIndex = 81;
            this.DIFtrEn5.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn4
            // 
            this.DIFtrEn4.AutoSize = true;
            this.DIFtrEn4.Location = new System.Drawing.Point(518, 80);
            this.DIFtrEn4.Name = "DIFtrEn4";
            this.DIFtrEn4.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn4.TabIndex = 80;
            this.DIFtrEn4.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn3
            // 
            this.DIFtrEn3.AutoSize = true;
            this.DIFtrEn3.Location = new System.Drawing.Point(544, 80);
            this.DIFtrEn3.Name = "DIFtrEn3";
            this.DIFtrEn3.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn3.TabIndex = 79;
            this.DIFtrEn3.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn2
            // 
            this.DIFtrEn2.AutoSize = true;
            this.DIFtrEn2.Location = new System.Drawing.Point(570, 80);
            this.DIFtrEn2.Name = "DIFtrEn2";
            this.DIFtrEn2.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn2.TabIndex = 78;
            this.DIFtrEn2.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn1
            // 
            this.DIFtrEn1.AutoSize = true;
            this.DIFtrEn1.Location = new System.Drawing.Point(596, 80);
            this.DIFtrEn1.Name = "DIFtrEn1";
            this.DIFtrEn1.Size = new System.Drawing.Size(15, 14);
            this.DIFtrEn1.TabIndex = 77;
            this.DIFtrEn1.UseVisualStyleBackColor = true;
            // 
            // DIFtrEn0
            // 
            this.DIFtrEn0.AutoSize = true;
            this.DIFtrEn0.Font = new System.Drawing.Font("Lucida Console", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.DIFtrEn0.Location = new System.Drawing.Point(622, 79);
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
            this.DIMsk7.Location = new System.Drawing.Point(15, 39);
            this.DIMsk7.Name = "DIMsk7";
            this.DIMsk7.Size = new System.Drawing.Size(15, 14);
            this.DIMsk7.TabIndex = 93;
            this.DIMsk7.UseVisualStyleBackColor = true;
            // 
            // DIMsk6
            // 
            this.DIMsk6.AutoSize = true;
            this.DIMsk6.Location = new System.Drawing.Point(41, 39);
            this.DIMsk6.Name = "DIMsk6";
            this.DIMsk6.Size = new System.Drawing.Size(15, 14);
            this.DIMsk6.TabIndex = 92;
            this.DIMsk6.UseVisualStyleBackColor = true;
            // 
            // DIMsk5
            // 
            this.DIMsk5.AutoSize = true;
            this.DIMsk5.Location = new System.Drawing.Point(67, 39);
            this.DIMsk5.Name = "DIMsk5";
            this.DIMsk5.Size = new System.Drawing.Size(15, 14);
            this.DIMsk5.TabIndex = 91;
            this.DIMsk5.UseVisualStyleBackColor = true;
            // 
            // DIMsk4
            // 
            this.DIMsk4.AutoSize = true;
            this.DIMsk4.Location = new System.Drawing.Point(93, 39);
            this.DIMsk4.Name = "DIMsk4";
            this.DIMsk4.Size = new System.Drawing.Size(15, 14);
            this.DIMsk4.TabIndex = 90;
            this.DIMsk4.UseVisualStyleBackColor = true;
            // 
            // DIMsk3
            // 
            this.DIMsk3.AutoSize = true;
            this.DIMsk3.Location = new System.Drawing.Point(119, 39);
            this.DIMsk3.Name = "DIMsk3";
            this.DIMsk3.Size = new System.Drawing.Size(15, 14);
            this.DIMsk3.TabIndex = 89;
            this.DIMsk3.UseVisualStyleBackColor = true;
            // 
            // DIMsk2
            // 
            this.DIMsk2.AutoSize = true;
            this.DIMsk2.Location = new System.Drawing.Point(145, 39);
            this.DIMsk2.Name = "DIMsk2";
            this.DIMsk2.Size = new System.Drawing.Size(15, 14);
            this.DIMsk2.TabIndex = 88;
            this.DIMsk2.UseVisualStyleBackColor = true;
            // 
            // DIMsk1
            // 
            this.DIMsk1.AutoSize = true;
            this.DIMsk1.Location = new System.Drawing.Point(171, 39);
            this.DIMsk1.Name = "DIMsk1";
            this.DIMsk1.Size = new System.Drawing.Size(15, 14);
            this.DIMsk1.TabIndex = 87;
            this.DIMsk1.UseVisualStyleBackColor = true;
            // 
            // DIMsk0
            // 
            this.DIMsk0.AutoSize = true;
            this.DIMsk0.Font = new System.Drawing.Font("Lucida Console", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.DIMsk0.Location = new System.Drawing.Point(197, 38);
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
            this.COSLatchData7.Location = new System.Drawing.Point(15, 98);
            this.COSLatchData7.Name = "COSLatchData7";
            this.COSLatchData7.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData7.TabIndex = 102;
            this.COSLatchData7.UseVisualStyleBackColor = true;
            // 
            // COSLatchData6
            // 
            this.COSLatchData6.AutoSize = true;
            this.COSLatchData6.Location = new System.Drawing.Point(41, 98);
            this.COSLatchData6.Name = "COSLatchData6";
            this.COSLatchData6.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData6.TabIndex = 101;
            this.COSLatchData6.UseVisualStyleBackColor = true;
            // 
            // COSLatchData5
            // 
            this.COSLatchData5.AutoSize = true;
            this.COSLatchData5.Location = new System.Drawing.Point(67, 98);
            this.COSLatchData5.Name = "COSLatchData5";
            this.COSLatchData5.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData5.TabIndex = 100;
            this.COSLatchData5.UseVisualStyleBackColor = true;
            // 
            // COSLatchData4
            // 
            this.COSLatchData4.AutoSize = true;
            this.COSLatchData4.Location = new System.Drawing.Point(93, 98);
            this.COSLatchData4.Name = "COSLatchData4";
            this.COSLatchData4.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData4.TabIndex = 99;
            this.COSLatchData4.UseVisualStyleBackColor = true;
            // 
            // COSLatchData3
            // 
            this.COSLatchData3.AutoSize = true;
            this.COSLatchData3.Location = new System.Drawing.Point(119, 98);
            this.COSLatchData3.Name = "COSLatchData3";
            this.COSLatchData3.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData3.TabIndex = 98;
            this.COSLatchData3.UseVisualStyleBackColor = true;
            // 
            // COSLatchData2
            // 
            this.COSLatchData2.AutoSize = true;
            this.COSLatchData2.Location = new System.Drawing.Point(145, 98);
            this.COSLatchData2.Name = "COSLatchData2";
            this.COSLatchData2.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData2.TabIndex = 97;
            this.COSLatchData2.UseVisualStyleBackColor = true;
            // 
            // COSLatchData1
            // 
            this.COSLatchData1.AutoSize = true;
            this.COSLatchData1.Location = new System.Drawing.Point(171, 98);
            this.COSLatchData1.Name = "COSLatchData1";
            this.COSLatchData1.Size = new System.Drawing.Size(15, 14);
            this.COSLatchData1.TabIndex = 96;
            this.COSLatchData1.UseVisualStyleBackColor = true;
            // 
            // COSLatchData0
            // 
            this.COSLatchData0.AutoSize = true;
            this.COSLatchData0.Font = new System.Drawing.Font("Lucida Console", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.COSLatchData0.Location = new System.Drawing.Point(197, 97);
            this.COSLatchData0.Name = "COSLatchData0";
            this.COSLatchData0.Size = new System.Drawing.Size(38, 16);
            this.COSLatchData0.TabIndex = 95;
            this.COSLatchData0.Text = "d0";
            this.COSLatchData0.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.COSLatchData0.UseVisualStyleBackColor = true;
            // 
            // btnCheckCOS
            // 
            this.btnCheckCOS.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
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
            this.panel1.Controls.Add(this.btnCheckCOS);
            this.panel1.Controls.Add(this.label16);
            this.panel1.Controls.Add(this.COSLatchData7);
            this.panel1.Controls.Add(this.COSLatchData6);
            this.panel1.Controls.Add(this.COSLatchData5);
            this.panel1.Controls.Add(this.COSLatchData4);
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
            // label22
            // 
            this.label22.AutoSize = true;
            this.label22.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label22.Location = new System.Drawing.Point(239, 19);
            this.label22.Name = "label22";
            this.label22.Size = new System.Drawing.Size(82, 16);
            this.label22.TabIndex = 106;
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
            this.lbCOSLatchCount.TabIndex = 105;
            this.lbCOSLatchCount.Text = "0";
            // 
            // tmCOS
            // 
            this.tmCOS.Tick += new System.EventHandler(this.tmCOS_Tick);
            // 
            // Label21
            // 
            this.Label21.AutoSize = true;
            this.Label21.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Label21.Location = new System.Drawing.Point(39, 541);
            this.Label21.Name = "Label21";
            this.Label21.Size = new System.Drawing.Size(74, 15);
            this.Label21.TabIndex = 422;
            this.Label21.Text = "    1 ~ 65535";
            // 
            // label19
            // 
            this.label19.AutoSize = true;
            this.label19.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label19.Location = new System.Drawing.Point(248, 541);
            this.label19.Name = "label19";
            this.label19.Size = new System.Drawing.Size(74, 15);
            this.label19.TabIndex = 423;
            this.label19.Text = "    1 ~ 65535";
            // 
            // label20
            // 
            this.label20.AutoSize = true;
            this.label20.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label20.Location = new System.Drawing.Point(657, 166);
            this.label20.Name = "label20";
            this.label20.Size = new System.Drawing.Size(74, 15);
            this.label20.TabIndex = 424;
            this.label20.Text = "    1 ~ 65535";
            // 
            // btnCOSCallback
            // 
            this.btnCOSCallback.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnCOSCallback.Location = new System.Drawing.Point(242, 59);
            this.btnCOSCallback.Name = "btnCOSCallback";
            this.btnCOSCallback.Size = new System.Drawing.Size(149, 31);
            this.btnCOSCallback.TabIndex = 172;
            this.btnCOSCallback.Text = "Check COS w/ Callback";
            this.btnCOSCallback.UseVisualStyleBackColor = true;
            this.btnCOSCallback.Click += new System.EventHandler(this.btnCOSCallback_Click);
            // 
            // MainDlg
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(853, 580);
            this.Controls.Add(this.label20);
            this.Controls.Add(this.label19);
            this.Controls.Add(this.Label21);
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
            this.Controls.Add(this.RelayStatus7);
            this.Controls.Add(this.RelayStatus6);
            this.Controls.Add(this.RelayStatus5);
            this.Controls.Add(this.RelayStatus4);
            this.Controls.Add(this.RelayStatus3);
            this.Controls.Add(this.RelayStatus2);
            this.Controls.Add(this.RelayStatus1);
            this.Controls.Add(this.RelayStatus0);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.RelayControl7);
            this.Controls.Add(this.RelayControl6);
            this.Controls.Add(this.RelayControl5);
            this.Controls.Add(this.RelayControl4);
            this.Controls.Add(this.RelayControl3);
            this.Controls.Add(this.RelayControl2);
            this.Controls.Add(this.RelayControl1);
            this.Controls.Add(this.RelayControl0);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "MainDlg";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "FENVEVIA U7250";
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
        /// Builds the port value by OR-ing in each box from bit 7 down and shifting left after
        /// every box but the last. With only RelayControl7 and RelayControl0 checked, the value
        /// goes 2, 4, 8, 16, 32, 64, 128, and the final OR with 1 gives 0x81. All eight relays are
        /// then written in one call.
        /// </summary>
        private void btnWritePort_Click(object sender, System.EventArgs e)
        {
            uint writePortValue;
            UD_ERR udErr;
            writePortValue = Convert.ToUInt32(RelayControl7.Checked)<<1;
            writePortValue = (writePortValue | Convert.ToUInt32(RelayControl6.Checked))<<1;
            writePortValue = (writePortValue | Convert.ToUInt32(RelayControl5.Checked))<<1;
            writePortValue = (writePortValue | Convert.ToUInt32(RelayControl4.Checked))<<1;
            writePortValue = (writePortValue | Convert.ToUInt32(RelayControl3.Checked))<<1;
            writePortValue = (writePortValue | Convert.ToUInt32(RelayControl2.Checked))<<1;
            writePortValue = (writePortValue | Convert.ToUInt32(RelayControl1.Checked))<<1;
            writePortValue = writePortValue | Convert.ToUInt32(RelayControl0.Checked);

            // Port 0 is the only relay port this form addresses.
            udErr = Module1.UD_DO_WritePort(Module1.hCard, 0, writePortValue);
        }
        private void btnWriteLine_Click(object sender, System.EventArgs e)
        {
            ushort lineValue;
            UD_ERR udErr;

            lineValue = Convert.ToUInt16(RelayControl0.Checked);
            udErr = Module1.UD_DO_WriteLine(Module1.hCard, 0, 0, lineValue); 

            lineValue = Convert.ToUInt16(RelayControl1.Checked);
            udErr = Module1.UD_DO_WriteLine(Module1.hCard, 0, 1, lineValue); 

            lineValue = Convert.ToUInt16(RelayControl2.Checked);
            udErr = Module1.UD_DO_WriteLine(Module1.hCard, 0, 2, lineValue); 

            lineValue = Convert.ToUInt16(RelayControl3.Checked);
            udErr = Module1.UD_DO_WriteLine(Module1.hCard, 0, 3, lineValue); 

            lineValue = Convert.ToUInt16(RelayControl4.Checked);
            udErr = Module1.UD_DO_WriteLine(Module1.hCard, 0, 4, lineValue); 

            lineValue = Convert.ToUInt16(RelayControl5.Checked);
            udErr = Module1.UD_DO_WriteLine(Module1.hCard, 0, 5, lineValue); 

            lineValue = Convert.ToUInt16(RelayControl6.Checked);
            udErr = Module1.UD_DO_WriteLine(Module1.hCard, 0, 6, lineValue); 

            lineValue = Convert.ToUInt16(RelayControl7.Checked);
            udErr = Module1.UD_DO_WriteLine(Module1.hCard, 0, 7, lineValue); 
        }
        /// <summary>
        /// Builds the counter 0 mode word from four boxes: bit 0 is filter enable, bit 1 resets the
        /// rising-edge counter, bit 2 resets the frequency counter and bit 3 sets polarity. For
        /// example, filter plus polarity gives 0x9, and no boxes checked gives 0.
        /// </summary>
        private void btnCtr0_Click(object sender, System.EventArgs e)
        {
            uint Mode = 0;
            UD_ERR udErr;

            Mode = Ctr0EnFilter.Checked ? 1u : 0;
            if (Ctr0RstREC.Checked)
                Mode |= 0x2;
            if (Ctr0RstFC.Checked)
                Mode |= 0x4;
            if (Ctr0Pol.Checked)
                Mode |= 0x8;

            udErr = Module1.UD_CTR_Control(Module1.hCard, 0, Mode);
        }
        /// <summary>
        /// Same bit layout as btnCtr0_Click, sent for counter 1.
        /// </summary>
        private void btnCtr1_Click(object sender, System.EventArgs e)
        {
            uint Mode = 0;
            UD_ERR udErr;

            Mode = Ctr1EnFilter.Checked ? 1u : 0;
            if (Ctr1RstREC.Checked)
                Mode |= 0x2;
            if (Ctr1RstFC.Checked)
                Mode |= 0x4;
            if (Ctr1Pol.Checked)
                Mode |= 0x8;

            udErr = Module1.UD_CTR_Control(Module1.hCard, 1, Mode);
        }
        /// <summary>
        /// The value is a count of 1/(48 MHz) periods, as the label beside the box shows, so 48
        /// stands for one microsecond. NumberStyles.None accepts bare digits only, so a sign,
        /// spaces or separators fail the parse, and so does anything above 65535. On failure the
        /// box is cleared and nothing is sent to the card.
        /// </summary>
        private void btnCtr0MinPW_Click(object sender, System.EventArgs e)
        {
            ushort minPW;
            UD_ERR udErr;

            if ( ushort.TryParse( tbCtr0MinPW.Text, System.Globalization.NumberStyles.None, null, out minPW ) )
            {
                udErr = Module1.UD_CTR_SetupMinPulseWidth(Module1.hCard, 0, minPW);
            }
            else
            {
                tbCtr0MinPW.Text = "";
            }
        }
        /// <summary>
        /// Same parse and clear-on-failure rule as counter 0, applied to counter 1.
        /// </summary>
        private void btnCtr1MinPW_Click(object sender, System.EventArgs e)
        {
            ushort minPW;
            UD_ERR udErr;

            if ( ushort.TryParse( tbCtr1MinPW.Text, System.Globalization.NumberStyles.None, null, out minPW ) )
            {
                udErr = Module1.UD_CTR_SetupMinPulseWidth(Module1.hCard, 1, minPW);
            }
            else
            {
                tbCtr1MinPW.Text = "";
            }
        }
        /// <summary>
        /// Same parse rule as the counter boxes. The call takes no port or line argument, so one
        /// width is sent for the digital inputs as a whole.
        /// </summary>
        private void btnDIMinPW_Click(object sender, System.EventArgs e)
        {
            ushort minPW;
            UD_ERR udErr;

            if (ushort.TryParse(tbDIMinPW.Text, System.Globalization.NumberStyles.None, null, out minPW))
            {
                udErr = Module1.UD_DI_SetupMinPulseWidth(Module1.hCard, minPW);
            }
            else
            {
                tbDIMinPW.Text = "";
            }
        }
        private void btnDISetFilterEn_Click(object sender, System.EventArgs e)
        {
            uint mode = 0x0;
            UD_ERR udErr;

            if (DIFtrEn7.Checked) mode |= (1u << 7);
            if (DIFtrEn6.Checked) mode |= (1u << 6);
            if (DIFtrEn5.Checked) mode |= (1u << 5);
            if (DIFtrEn4.Checked) mode |= (1u << 4);
            if (DIFtrEn3.Checked) mode |= (1u << 3);
            if (DIFtrEn2.Checked) mode |= (1u << 2);
            if (DIFtrEn1.Checked) mode |= (1u << 1);
            if (DIFtrEn0.Checked) mode |= (1u << 0);

            udErr = Module1.UD_DI_Control(Module1.hCard, 0, mode);
        }
        /// <summary>
        /// Target of COSEvent. Control.Invoke runs DisplayCOSData on the thread that owns the form
        /// and waits for it to finish, because WinForms controls may be changed only from that
        /// thread.
        /// </summary>
        private void COSCallback()
		{
            this.Invoke((MethodInvoker) DisplayCOSData);				
		}
        private void btnReadPort_Click(object sender, System.EventArgs e)
        {
            uint readPortValue;
            UD_ERR udErr;

            // Bit n of the port value is shown in RelayStatus n.
            udErr = Module1.UD_DO_ReadPort(Module1.hCard, 0, out readPortValue);
            RelayStatus7.Checked = Convert.ToBoolean((readPortValue >> 7) & 0x1);
            RelayStatus6.Checked = Convert.ToBoolean((readPortValue >> 6) & 0x1);
            RelayStatus5.Checked = Convert.ToBoolean((readPortValue >> 5) & 0x1);
            RelayStatus4.Checked = Convert.ToBoolean((readPortValue >> 4) & 0x1);
            RelayStatus3.Checked = Convert.ToBoolean((readPortValue >> 3) & 0x1);
            RelayStatus2.Checked = Convert.ToBoolean((readPortValue >> 2) & 0x1);
            RelayStatus1.Checked = Convert.ToBoolean((readPortValue >> 1) & 0x1);
            RelayStatus0.Checked = Convert.ToBoolean((readPortValue >> 0) & 0x1);
        }
        private void btnReadLine_Click(object sender, System.EventArgs e)
        {
            ushort[] readLineValue = new ushort[8];
            UD_ERR udErr;

            // One relay per call; any nonzero line value shows as on.
            udErr = Module1.UD_DO_ReadLine(Module1.hCard, 0, 0, out readLineValue[0]);
            udErr = Module1.UD_DO_ReadLine(Module1.hCard, 0, 1, out readLineValue[1]);
            udErr = Module1.UD_DO_ReadLine(Module1.hCard, 0, 2, out readLineValue[2]);
            udErr = Module1.UD_DO_ReadLine(Module1.hCard, 0, 3, out readLineValue[3]);
            udErr = Module1.UD_DO_ReadLine(Module1.hCard, 0, 4, out readLineValue[4]);
            udErr = Module1.UD_DO_ReadLine(Module1.hCard, 0, 5, out readLineValue[5]);
            udErr = Module1.UD_DO_ReadLine(Module1.hCard, 0, 6, out readLineValue[6]);
            udErr = Module1.UD_DO_ReadLine(Module1.hCard, 0, 7, out readLineValue[7]);
            RelayStatus7.Checked = readLineValue[7] != 0;
            RelayStatus6.Checked = readLineValue[6] != 0;
            RelayStatus5.Checked = readLineValue[5] != 0;
            RelayStatus4.Checked = readLineValue[4] != 0;
            RelayStatus3.Checked = readLineValue[3] != 0;
            RelayStatus2.Checked = readLineValue[2] != 0;
            RelayStatus1.Checked = readLineValue[1] != 0;
            RelayStatus0.Checked = readLineValue[0] != 0;
        }
        /// <summary>
        /// Reads counter 0 twice, first the rising-edge count and then the frequency, so the two
        /// figures come from separate calls. The frequency is shown with double.ToString in the
        /// current culture.
        /// </summary>
        private void btnCtrData0_Click(object sender, System.EventArgs e)
        {
            uint risingEdgeCount;
            double frequency;
            UD_ERR udErr;

            udErr = Module1.UD_CTR_ReadRisingEdgeCounter(Module1.hCard, 0, out risingEdgeCount);
            udErr = Module1.UD_CTR_ReadFrequency(Module1.hCard, 0, out frequency);
            tbRisnum0.Text = risingEdgeCount.ToString();
            tbFreq0.Text = frequency.ToString();
        }
        /// <summary>
        /// Same two reads as btnCtrData0_Click, made on counter 1.
        /// </summary>
        private void btnCtrData1_Click(object sender, System.EventArgs e)
        {
            uint risingEdgeCount;
            double frequency;
            UD_ERR udErr;

            udErr = Module1.UD_CTR_ReadRisingEdgeCounter(Module1.hCard, 1, out risingEdgeCount);
            udErr = Module1.UD_CTR_ReadFrequency(Module1.hCard, 1, out frequency);
            tbRisnum1.Text = risingEdgeCount.ToString();
            tbFreq1.Text = frequency.ToString();
        }
        private void btnDOSetInitPtn_Click(object sender, System.EventArgs e)
        {
            uint initPattern = 0;
            UD_ERR udErr;

            // Bit n comes from DOSetInitPtn n, as in Write Port.
            initPattern |= Convert.ToUInt32(DOSetInitPtn7.Checked) << 7;
            initPattern |= Convert.ToUInt32(DOSetInitPtn6.Checked) << 6;
            initPattern |= Convert.ToUInt32(DOSetInitPtn5.Checked) << 5;
            initPattern |= Convert.ToUInt32(DOSetInitPtn4.Checked) << 4;
            initPattern |= Convert.ToUInt32(DOSetInitPtn3.Checked) << 3;
            initPattern |= Convert.ToUInt32(DOSetInitPtn2.Checked) << 2;
            initPattern |= Convert.ToUInt32(DOSetInitPtn1.Checked) << 1;
            initPattern |= Convert.ToUInt32(DOSetInitPtn0.Checked) << 0;
            udErr = Module1.UD_DO_SetInitPattern(Module1.hCard, 0, initPattern);
        }
        /// <summary>
        /// Reverse of btnDOSetInitPtn_Click: bit n of the pattern read from port 0 is shown in
        /// DOGetInitPtn n.
        /// </summary>
        private void btnDOGetInitPtn_Click(object sender, System.EventArgs e)
        {
            uint initPattern;
            UD_ERR udErr;

            udErr = Module1.UD_DO_GetInitPattern(Module1.hCard, 0, out initPattern);
            DOGetInitPtn7.Checked = Convert.ToBoolean((initPattern >> 7) & 0x1);
            DOGetInitPtn6.Checked = Convert.ToBoolean((initPattern >> 6) & 0x1);
            DOGetInitPtn5.Checked = Convert.ToBoolean((initPattern >> 5) & 0x1);
            DOGetInitPtn4.Checked = Convert.ToBoolean((initPattern >> 4) & 0x1);
            DOGetInitPtn3.Checked = Convert.ToBoolean((initPattern >> 3) & 0x1);
            DOGetInitPtn2.Checked = Convert.ToBoolean((initPattern >> 2) & 0x1);
            DOGetInitPtn1.Checked = Convert.ToBoolean((initPattern >> 1) & 0x1);
            DOGetInitPtn0.Checked = Convert.ToBoolean((initPattern >> 0) & 0x1);
        }
        /// <summary>
        /// Reads input port 0 once and shows bit n in DI n. Bits above 7 are ignored.
        /// </summary>
        private void btnDIReadPort_Click(object sender, System.EventArgs e)
        {
            uint readPortValue;
            UD_ERR udErr;

            udErr = Module1.UD_DI_ReadPort(Module1.hCard, 0, out readPortValue);
            DI7.Checked = Convert.ToBoolean((readPortValue >> 7) & 0x1);
            DI6.Checked = Convert.ToBoolean((readPortValue >> 6) & 0x1);
            DI5.Checked = Convert.ToBoolean((readPortValue >> 5) & 0x1);
            DI4.Checked = Convert.ToBoolean((readPortValue >> 4) & 0x1);
            DI3.Checked = Convert.ToBoolean((readPortValue >> 3) & 0x1);
            DI2.Checked = Convert.ToBoolean((readPortValue >> 2) & 0x1);
            DI1.Checked = Convert.ToBoolean((readPortValue >> 1) & 0x1);
            DI0.Checked = Convert.ToBoolean((readPortValue >> 0) & 0x1);
        }
        /// <summary>
        /// One call per input line, 0 through 7. Any nonzero value checks the matching DI box.
        /// </summary>
        private void btnDIReadLine_Click(object sender, System.EventArgs e)
        {
            ushort[] readLineValue = new ushort[8];
            UD_ERR udErr;

            udErr = Module1.UD_DI_ReadLine(Module1.hCard, 0, 0, out readLineValue[0]);
            udErr = Module1.UD_DI_ReadLine(Module1.hCard, 0, 1, out readLineValue[1]);
            udErr = Module1.UD_DI_ReadLine(Module1.hCard, 0, 2, out readLineValue[2]);
            udErr = Module1.UD_DI_ReadLine(Module1.hCard, 0, 3, out readLineValue[3]);
            udErr = Module1.UD_DI_ReadLine(Module1.hCard, 0, 4, out readLineValue[4]);
            udErr = Module1.UD_DI_ReadLine(Module1.hCard, 0, 5, out readLineValue[5]);
            udErr = Module1.UD_DI_ReadLine(Module1.hCard, 0, 6, out readLineValue[6]);
            udErr = Module1.UD_DI_ReadLine(Module1.hCard, 0, 7, out readLineValue[7]);
            DI7.Checked = readLineValue[7] != 0;
            DI6.Checked = readLineValue[6] != 0;
            DI5.Checked = readLineValue[5] != 0;
            DI4.Checked = readLineValue[4] != 0;
            DI3.Checked = readLineValue[3] != 0;
            DI2.Checked = readLineValue[2] != 0;
            DI1.Checked = readLineValue[1] != 0;
            DI0.Checked = readLineValue[0] != 0;
        }
        /// <summary>
        /// Returns a value from 0 to 0xFF, which is 0 when no DIMsk box is checked. Both arming
        /// handlers read it at the moment they arm, so later edits to the boxes take effect only on
        /// the next arming.
        /// </summary>
        private uint COSMask()
        {
            uint mask = 0;

            // Bit n comes from DIMsk n.
            mask |= Convert.ToUInt32(DIMsk7.Checked) << 7;
            mask |= Convert.ToUInt32(DIMsk6.Checked) << 6;
            mask |= Convert.ToUInt32(DIMsk5.Checked) << 5;
            mask |= Convert.ToUInt32(DIMsk4.Checked) << 4;
            mask |= Convert.ToUInt32(DIMsk3.Checked) << 3;
            mask |= Convert.ToUInt32(DIMsk2.Checked) << 2;
            mask |= Convert.ToUInt32(DIMsk1.Checked) << 1;
            mask |= Convert.ToUInt32(DIMsk0.Checked) << 0;
            return mask;
        }
        private void btnCheckCOS_Click(object sender, System.EventArgs e)
        {
            IntPtr nullHandle;
            UD_ERR udErr;

            // The first press arms timer polling and the second disarms it; the callback button is
            // disabled meanwhile. tmCOS ticks at the default 100 ms.
            if (!tmCOS.Enabled)
            {
                // The event handle returned here is stored in hEvent, and tmCOS_Tick waits on that
                // handle.
                udErr = Module1.UD_DI_SetCOSInterrupt32(Module1.hCard, 0, COSMask(), out hEvent, false);
                tmCOS.Enabled = true;
                // Resetting the count after enabling the timer is still safe, because Tick runs on
                // this same UI thread and cannot fire until this handler returns.
                lbCOSLatchCount.Text = "0";
                btnCheckCOS.Text = "Checking...";
                btnCheckCOS.FlatStyle = FlatStyle.Flat;
                btnCOSCallback.Enabled = false;
                return;
            }
            tmCOS.Enabled = false;
            btnCheckCOS.Text = "Check COS w/ Timer";
            btnCheckCOS.FlatStyle = FlatStyle.Standard;
            btnCOSCallback.Enabled = true;
            // Disarms by sending a zero mask. The handle that comes back goes to a local, so
            // hEvent keeps its old value.
            udErr = Module1.UD_DI_SetCOSInterrupt32(Module1.hCard, 0, 0, out nullHandle, false);
        }
        private void tmCOS_Tick(object sender, System.EventArgs e)
        {
            // A zero time-out never blocks; the latch is read only when the event is signaled.
            // DoCOSCallback is false here, so DisplayCOSData registers no callback.
            if (Module1.WaitForSingleObject(hEvent, 0) == Module1.WAIT_OBJECT_0)
            {
                DisplayCOSData();
            }
        }
        private void btnCOSCallback_Click(object sender, System.EventArgs e)
        {
            IntPtr nullHandle = IntPtr.Zero;
            UD_ERR udErr;

            // Arming sets the COS mask, then registers the callback (mode 1); disarming
            // unregisters it (mode 0), then clears the mask.
            if (!DoCOSCallback)
            {
                // The mask must be set first, because this call fills hEvent, and the registration
                // on the next line passes hEvent.
                udErr = Module1.UD_DI_SetCOSInterrupt32(Module1.hCard, 0, COSMask(), out hEvent, false);
                udErr = Module1.UD_DIO_INT_EventMessage(Module1.hCard, 1, hEvent, nullHandle, 0, COSEvent);
                lbCOSLatchCount.Text = "0";
                btnCOSCallback.Text = "Checking...";
                btnCOSCallback.FlatStyle = FlatStyle.Flat;
                btnCheckCOS.Enabled = false;
                // Set only after registration and UI updates. Until this handler returns, no
                // callback can reach DisplayCOSData, since Invoke waits on this UI thread.
                DoCOSCallback = true;
                return;
            }
            // Passes null handles with mode 0, along with the same delegate used to register.
            udErr = Module1.UD_DIO_INT_EventMessage(Module1.hCard, 0, nullHandle, nullHandle, 0, COSEvent);
            udErr = Module1.UD_DI_SetCOSInterrupt32(Module1.hCard, 0, 0, out nullHandle, false);
            btnCOSCallback.Text = "Check COS w/ Callback";
            btnCOSCallback.FlatStyle = FlatStyle.Standard;
            btnCheckCOS.Enabled = true;
            DoCOSCallback = false;
        }
        /// <summary>
        /// Reached from tmCOS_Tick directly and from COSCallback through Invoke, so it always runs
        /// on the UI thread. It reads the latched input value, shows bit n in COSLatchData n and
        /// increments the count.
        /// </summary>
        private void DisplayCOSData()
        {
            uint latchData;
            UD_ERR udErr;

            udErr = Module1.UD_DI_GetCOSLatchData32(Module1.hCard, 0, out latchData);
            COSLatchData7.Checked = Convert.ToBoolean((latchData >> 7) & 0x1);
            COSLatchData6.Checked = Convert.ToBoolean((latchData >> 6) & 0x1);
            COSLatchData5.Checked = Convert.ToBoolean((latchData >> 5) & 0x1);
            COSLatchData4.Checked = Convert.ToBoolean((latchData >> 4) & 0x1);
            COSLatchData3.Checked = Convert.ToBoolean((latchData >> 3) & 0x1);
            COSLatchData2.Checked = Convert.ToBoolean((latchData >> 2) & 0x1);
            COSLatchData1.Checked = Convert.ToBoolean((latchData >> 1) & 0x1);
            COSLatchData0.Checked = Convert.ToBoolean((latchData >> 0) & 0x1);
            // The count is kept only as the label text. Each call parses the text and adds one, so
            // "3" becomes "4". Both arming handlers reset it to "0".
            lbCOSLatchCount.Text = (uint.Parse(lbCOSLatchCount.Text) + 1).ToString();
            // The callback serves one change only, so it is registered again while armed.
            if (DoCOSCallback)
            {
                // Passes the hEvent stored by the latest arming in btnCOSCallback_Click.
                udErr = Module1.UD_DIO_INT_EventMessage(Module1.hCard, 1, hEvent, IntPtr.Zero, 0, COSEvent);
            }
        }
    }
}

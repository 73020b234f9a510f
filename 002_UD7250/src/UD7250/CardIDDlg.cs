/*
 * Lets the user pick a scanned module of type 5 by card ID and opens the main dialog on it. On
 * load it fills the combo box and enables OPEN only when a card is listed. OPEN stores the
 * registered handle in Module1.hCard, shows MainDlg, and then releases the card. EXIT only closes
 * the form.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using _2401Poll;

namespace UD7250
{
    public partial class CardIDDlg : Form
    {
        private ComboBox cbID;
        private Label label1;
        private Button btnOK;
        private Button btmCANCEL;
        private Container components;
        
        public CardIDDlg()
        {
            // If building the controls throws, the form is disposed before the exception is
            // rethrown, so partly created controls are not left alive.
            try
            {
                this.InitializeComponent();
            }
            catch
            {
                base.Dispose(true);
                throw;
            }
        }

        private void DisposeComponents()
        {
            if (this.components == null)
                return;
            this.components.Dispose();
        }

        private void InitializeComponent()
        {
            this.cbID = new ComboBox();
            this.label1 = new Label();
            this.btnOK = new Button();
            this.btmCANCEL = new Button();
            this.SuspendLayout();
            this.cbID.FormattingEnabled = true;
            this.cbID.Location = new Point(145, 36);
            this.cbID.Name = "cbID";
            this.cbID.Size = new Size(108, 21);
            this.cbID.TabIndex = 0;
            this.label1.AutoSize = true;
            this.label1.Font = new Font("Microsoft Sans Serif", 9.75f, FontStyle.Regular, GraphicsUnit.Point, (byte)0);
            this.label1.Location = new Point(41, 37);
            this.label1.Name = "label1";
            this.label1.Size = new Size(88, 16);
            this.label1.TabIndex = 1;
            this.label1.Text = "Card Number";
            this.btnOK.Enabled = false;
            this.btnOK.Location = new Point(44, 81);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new Size(75, 31);
            this.btnOK.TabIndex = 2;
            this.btnOK.Text = "OPEN";
            this.btnOK.UseVisualStyleBackColor = true;
            this.btnOK.Click += new EventHandler(this.btnOK_Click);
            this.btmCANCEL.DialogResult = DialogResult.Cancel;
            this.btmCANCEL.Location = new Point(163, 81);
            this.btmCANCEL.Name = "btmCANCEL";
            this.btmCANCEL.Size = new Size(75, 31);
            this.btmCANCEL.TabIndex = 3;
            this.btmCANCEL.Text = "EXIT";
            this.btmCANCEL.UseVisualStyleBackColor = true;
            this.btmCANCEL.Click += new EventHandler(this.btmCANCEL_Click);
            this.AcceptButton = this.btnOK;
            this.AutoScaleDimensions = new SizeF(6f, 13f);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.CancelButton = this.btmCANCEL;
            this.ClientSize = new Size(292, 136);
            this.Controls.Add(this.btmCANCEL);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.cbID);
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "CardIDDlg";
            this.ShowInTaskbar = false;
            this.StartPosition = FormStartPosition.CenterScreen;
            this.Text = "FENVEVIA U7250";
            this.TopMost = true;
            this.Load += new EventHandler(this.CardIDDlg_Load);
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private void btmCANCEL_Click(object sender, EventArgs e) => this.Close();

        /// <summary>
        /// Lists the card IDs of the USB-7250 modules (type 5) that the scan finds; OPEN is
        /// enabled once one is listed.
        /// </summary>
        private void CardIDDlg_Load(object sender, EventArgs e)
        {
            // The scan fills this 8-slot buffer, and ModuleNum reports how many leading entries
            // are valid.
            USBDAQ_DEVICE[] AvailModules = new USBDAQ_DEVICE[8];
            ushort ModuleNum;
            UD_ERR udErr;

            udErr = Module1.UD_Device_Scan(out ModuleNum, AvailModules);
            for (int i = 0; i < ModuleNum; i++)
            {
                // Modules of any other type are skipped and never offered.
                if (AvailModules[i].wModuleType == 5)
                    this.cbID.Items.Add(AvailModules[i].wCardID);
            }
            // With no matching module, OPEN stays disabled, so btnOK_Click cannot run without a
            // selection.
            if (this.cbID.Items.Count > 0)
            {
                this.cbID.SelectedIndex = 0;
                this.btnOK.Enabled = true;
            }
        }

        /// <summary>
        /// Registers the chosen card, runs MainDlg on it, then releases the card and closes.
        /// </summary>
        private void btnOK_Click(object sender, EventArgs e)
        {
            Module1.hCard = (ushort)Module1.UD_Register_Card(5, Convert.ToUInt16(this.cbID.SelectedItem));
            this.Hide();
            // ShowDialog blocks until MainDlg closes, so the card is released only after the main
            // dialog is done with it.
            new MainDlg().ShowDialog();
            Module1.UD_Release_Card(Module1.hCard);
            this.Close();
        }

        protected override void Dispose(bool disposing)
        {
            // From a finalizer only the base cleanup runs; on explicit disposal the finally still
            // reaches base.Dispose if component disposal throws.
            if (!disposing)
            {
                base.Dispose(false);
            }
            else
            {
                try
                {
                    this.DisposeComponents();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
        }
    }
}

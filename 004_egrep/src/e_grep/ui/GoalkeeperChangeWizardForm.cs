/*
 * Hosts the goalkeeper-change panel and relays between it and the owner. SetValues must run before
 * the form is shown. It localizes the buttons and hands the form itself to the panel. The panel
 * then calls RaiseFetchGoalkeeperDataPackage to get data through the owner's handler and
 * SetOkButtonEnabledState to unlock OK. The read-only properties pass the panel's results through
 * after the dialog closes.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using e_grep.Gamereport;
using e_grep.ui.Controls.Summary;

namespace e_grep.ui
{
    /// <summary>
    /// Dialog that hosts the GoalkeeperChangeWizardPanel. The panel asks the owner for the
    /// goalkeeper data at the entered time through FetchGoalkeeperDataPackage and enables OK once
    /// the time is confirmed; the owner reads the time, the new goalkeepers and the outgoing ones.
    /// </summary>
    public class GoalkeeperChangeWizardForm : Form
    {
        private Label lblHeader;
        private GoalkeeperChangeWizardPanel gkChangePanel;
        private Panel pButtons;
        private Button btnOK;
        private Button btnCancel;

        public event EventHandler<FetchGoalkeeperDataPackageEventArgs> FetchGoalkeeperDataPackage;

        public GoalkeeperChangeWizardForm()
        {
            InitializeComponent();
        }

        public void SetValues(string title, string gametimeMMSS, bool useTimeWizard)
        {
            this.Text = title;
            lblHeader.Text = title;
            btnOK.Text = Language.Current["459"];
            btnCancel.Text = Language.Current["248"];
            gkChangePanel.SetValues(gametimeMMSS, this, useTimeWizard);
        }

        /// <summary>
        /// Handlers fill the args in place and the same object is returned; with no handler
        /// attached it carries only the game time.
        /// </summary>
        public FetchGoalkeeperDataPackageEventArgs RaiseFetchGoalkeeperDataPackage(GameTime gametime)
        {
            FetchGoalkeeperDataPackageEventArgs args = new FetchGoalkeeperDataPackageEventArgs { Gametime = gametime };
            FetchGoalkeeperDataPackage?.Invoke(this, args);
            return args;
        }

        public void SetOkButtonEnabledState(bool enabled)
        {
            // OK starts disabled, so only this call lets the user confirm.
            btnOK.Enabled = enabled;
        }

        public string GametimeMMSS => gkChangePanel.GametimeMMSS;
        public string GoalkeeperHome => gkChangePanel.GoalkeeperHome;
        public string GoalkeeperAway => gkChangePanel.GoalkeeperAway;
        public GoalkeeperInfo LastGoalkeeperHome => gkChangePanel.LastGoalkeeperHome;
        public GoalkeeperInfo LastGoalkeeperAway => gkChangePanel.LastGoalkeeperAway;

        private void btnOK_Click(object sender, EventArgs e)
        {
            // OK also confirms a time that was typed but not yet taken.
            gkChangePanel.DoHandleGametimeWasEntered();
            DialogResult = DialogResult.OK;
            Close();
        }

        private void btnCancel_Click(object sender, EventArgs e)
        {
            DialogResult = DialogResult.Cancel;
            Close();
        }

        /// <summary>
        /// StartPosition is Manual, so the form opens at its Location instead of centered on its
        /// owner.
        /// </summary>
        private void InitializeComponent()
        {
            this.lblHeader = new Label();
            this.gkChangePanel = new GoalkeeperChangeWizardPanel();
            this.pButtons = new Panel();
            this.btnOK = new Button();
            this.btnCancel = new Button();
            this.pButtons.SuspendLayout();
            this.SuspendLayout();
            // 
            // lblHeader
            // 
            this.lblHeader.BackColor = Color.Silver;
            this.lblHeader.Dock = DockStyle.Top;
            this.lblHeader.Font = new Font("Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new Size(623, 26);
            this.lblHeader.TextAlign = ContentAlignment.MiddleLeft;
            // 
            // gkChangePanel
            // 
            this.gkChangePanel.Dock = DockStyle.Fill;
            this.gkChangePanel.Name = "gkChangePanel";
            this.gkChangePanel.TabIndex = 0;
            // 
            // pButtons
            // 
            this.pButtons.Controls.Add(this.btnOK);
            this.pButtons.Controls.Add(this.btnCancel);
            this.pButtons.Dock = DockStyle.Bottom;
            this.pButtons.Name = "pButtons";
            this.pButtons.Size = new Size(623, 36);
            // 
            // btnOK
            // 
            this.btnOK.Enabled = false;
            this.btnOK.Location = new Point(463, 5);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new Size(148, 25);
            this.btnOK.TabIndex = 1;
            this.btnOK.Text = "OK";
            this.btnOK.Click += new EventHandler(this.btnOK_Click);
            // 
            // btnCancel
            // 
            this.btnCancel.Location = new Point(12, 5);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new Size(148, 25);
            this.btnCancel.TabIndex = 2;
            this.btnCancel.Text = "Cancel";
            this.btnCancel.Click += new EventHandler(this.btnCancel_Click);
            // 
            // GoalkeeperChangeWizardForm
            // 
            this.AutoScaleDimensions = new SizeF(6F, 13F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.CancelButton = this.btnCancel;
            this.ClientSize = new Size(623, 288);
            this.Controls.Add(this.gkChangePanel);
            this.Controls.Add(this.pButtons);
            this.Controls.Add(this.lblHeader);
            this.FormBorderStyle = FormBorderStyle.FixedToolWindow;
            this.Name = "GoalkeeperChangeWizardForm";
            this.ShowInTaskbar = false;
            this.StartPosition = FormStartPosition.Manual;
            this.pButtons.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}

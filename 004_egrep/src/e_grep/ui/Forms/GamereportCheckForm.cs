using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace e_grep.ui.Forms
{
    /// <summary>
    /// What the form checked before an upload: the mandatory game data, the officials and the
    /// error log of the end-of-game check.
    /// </summary>
    public class GameReportCheckBundle
    {
        public bool IsGameNameOk { get; set; }
        public bool IsScheduledDateOk { get; set; }
        public bool IsEventOk { get; set; }
        public bool IsLocationOk { get; set; }
        public bool IsStartTimeOk { get; set; }
        public bool IsAttendanceOk { get; set; }
        public bool IsRefereeOk { get; set; }
        public bool IsScorekeeperOk { get; set; }
        public bool IsTimekeeperOk { get; set; }
        public bool IsManagerHomeOk { get; set; }
        public bool IsHeadCoachHomeOk { get; set; }
        public bool IsManagerAwayOk { get; set; }
        public bool IsHeadCoachAwayOk { get; set; }
        public bool IsMedicOk { get; set; }
        public List<string> ErrorList { get; set; } = new List<string>();
    }

    /// <summary>
    /// Shows a GameReportCheckBundle before the upload. OK uploads; when errors are listed, the
    /// user states with UserConfirmsErrors that they are known.
    /// </summary>
    public class GamereportCheckForm : Form
    {
        private FlowLayoutPanel flpChecks;
        private ListBox lisErrors;
        private CheckBox chkConfirmErrors;
        private Panel pButtons;
        private Button btnOk;
        private Button btnCancel;
        private bool hasErrors;

        public GamereportCheckForm()
        {
            InitializeComponent();
        }

        public bool UserConfirmsErrors => hasErrors && chkConfirmErrors.Checked;

        public void SetValues(GameReportCheckBundle bundle)
        {
            flpChecks.Controls.Clear();
            AddCheck("Game number", bundle.IsGameNameOk);
            AddCheck("Date", bundle.IsScheduledDateOk);
            AddCheck("Event", bundle.IsEventOk);
            AddCheck("Venue", bundle.IsLocationOk);
            AddCheck("Start time", bundle.IsStartTimeOk);
            AddCheck("Attendance", bundle.IsAttendanceOk);
            // Official roles are named as in the officials table.
            AddCheck(Language.Current["153"], bundle.IsRefereeOk);
            AddCheck(Language.Current["157"], bundle.IsScorekeeperOk);
            AddCheck(Language.Current["158"], bundle.IsTimekeeperOk);
            AddCheck(Language.Current["166"], bundle.IsManagerHomeOk);
            AddCheck(Language.Current["168"], bundle.IsHeadCoachHomeOk);
            AddCheck(Language.Current["167"], bundle.IsManagerAwayOk);
            AddCheck(Language.Current["169"], bundle.IsHeadCoachAwayOk);
            AddCheck(Language.Current["365"], bundle.IsMedicOk);

            lisErrors.Items.Clear();
            foreach (string error in bundle.ErrorList ?? new List<string>())
                lisErrors.Items.Add(error);
            hasErrors = lisErrors.Items.Count > 0;
            lisErrors.Visible = hasErrors;
            chkConfirmErrors.Visible = hasErrors;
            chkConfirmErrors.Checked = false;
        }

        private void AddCheck(string text, bool isOk)
        {
            flpChecks.Controls.Add(new Label()
            {
                AutoSize = false,
                BackColor = isOk ? Color.LightGreen : Color.LightCoral,
                Margin = new Padding(2),
                Size = new Size(220, 22),
                Text = (isOk ? "\u2714 " : "\u2718 ") + text,
                TextAlign = ContentAlignment.MiddleLeft,
            });
        }

        private void InitializeComponent()
        {
            this.flpChecks = new FlowLayoutPanel();
            this.lisErrors = new ListBox();
            this.chkConfirmErrors = new CheckBox();
            this.pButtons = new Panel();
            this.btnOk = new Button();
            this.btnCancel = new Button();
            this.pButtons.SuspendLayout();
            this.SuspendLayout();
            // 
            // flpChecks
            // 
            this.flpChecks.Dock = DockStyle.Top;
            this.flpChecks.FlowDirection = FlowDirection.TopDown;
            this.flpChecks.Name = "flpChecks";
            this.flpChecks.Padding = new Padding(6);
            this.flpChecks.Size = new Size(480, 192);
            // 
            // lisErrors
            // 
            this.lisErrors.Dock = DockStyle.Fill;
            this.lisErrors.HorizontalScrollbar = true;
            this.lisErrors.Name = "lisErrors";
            this.lisErrors.TabIndex = 0;
            // 
            // chkConfirmErrors
            // 
            this.chkConfirmErrors.Dock = DockStyle.Bottom;
            this.chkConfirmErrors.Name = "chkConfirmErrors";
            this.chkConfirmErrors.Padding = new Padding(6, 0, 0, 0);
            this.chkConfirmErrors.Size = new Size(480, 28);
            this.chkConfirmErrors.TabIndex = 1;
            this.chkConfirmErrors.Text = "I know about the errors listed above and upload the report with them.";
            // 
            // pButtons
            // 
            this.pButtons.Controls.Add(this.btnOk);
            this.pButtons.Controls.Add(this.btnCancel);
            this.pButtons.Dock = DockStyle.Bottom;
            this.pButtons.Name = "pButtons";
            this.pButtons.Size = new Size(480, 44);
            // 
            // btnOk
            // 
            this.btnOk.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.btnOk.DialogResult = DialogResult.OK;
            this.btnOk.Location = new Point(268, 8);
            this.btnOk.Name = "btnOk";
            this.btnOk.Size = new Size(100, 30);
            this.btnOk.TabIndex = 2;
            this.btnOk.Text = "OK";
            // 
            // btnCancel
            // 
            this.btnCancel.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.btnCancel.DialogResult = DialogResult.Cancel;
            this.btnCancel.Location = new Point(374, 8);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new Size(100, 30);
            this.btnCancel.TabIndex = 3;
            this.btnCancel.Text = "Cancel";
            // 
            // GamereportCheckForm
            // 
            this.AcceptButton = this.btnOk;
            this.CancelButton = this.btnCancel;
            this.ClientSize = new Size(700, 420);
            this.Controls.Add(this.lisErrors);
            this.Controls.Add(this.chkConfirmErrors);
            this.Controls.Add(this.flpChecks);
            this.Controls.Add(this.pButtons);
            this.Font = new Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.MinimizeBox = false;
            this.Name = "GamereportCheckForm";
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "Game report check";
            this.pButtons.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}

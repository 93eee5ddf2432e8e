using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace e_grep.ui.Controls
{
    /// <summary>
    /// One-line bar above a team's grids: the shortcode (e.g. "TEAM A:") and the team name, both in
    /// the team colours.
    /// </summary>
    public class TeamHeader : UserControl
    {
        private Label lblShortcode;
        private Label lblTeamname;

        public TeamHeader()
        {
            InitializeComponent();
        }

        [DefaultValue("")]
        public string Teamname
        {
            get => lblTeamname.Text;
            set => lblTeamname.Text = value ?? "";
        }

        [DefaultValue("")]
        public string TeamShortcode
        {
            get => lblShortcode.Text;
            set => lblShortcode.Text = value ?? "";
        }

        public Color TeamForeColor
        {
            get => lblTeamname.ForeColor;
            set
            {
                lblShortcode.ForeColor = value;
                lblTeamname.ForeColor = value;
            }
        }

        public Color TeamBackColor
        {
            get => lblTeamname.BackColor;
            set
            {
                this.BackColor = value;
                lblShortcode.BackColor = value;
                lblTeamname.BackColor = value;
            }
        }

        /// <summary>
        /// Nothing here needs a translation: the shortcode comes from the form and the name from the
        /// report.
        /// </summary>
        public void InitMultiLanguage(Language language)
        {
        }

        private void InitializeComponent()
        {
            this.lblShortcode = new Label();
            this.lblTeamname = new Label();
            this.SuspendLayout();
            // 
            // lblShortcode
            // 
            this.lblShortcode.AutoSize = true;
            this.lblShortcode.Dock = DockStyle.Left;
            this.lblShortcode.Font = new Font("Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.lblShortcode.Name = "lblShortcode";
            this.lblShortcode.Padding = new Padding(2, 0, 4, 0);
            // 
            // lblTeamname
            // 
            this.lblTeamname.Dock = DockStyle.Fill;
            this.lblTeamname.Font = new Font("Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.lblTeamname.Name = "lblTeamname";
            this.lblTeamname.TextAlign = ContentAlignment.MiddleLeft;
            // 
            // TeamHeader
            // 
            this.Controls.Add(this.lblTeamname);
            this.Controls.Add(this.lblShortcode);
            this.Name = "TeamHeader";
            this.Size = new Size(600, 17);
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}

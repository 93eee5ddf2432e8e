/*
 * Three-button modal question whose Yes, No and Cancel buttons each close it with the matching
 * DialogResult; Enter picks Yes and Esc picks Cancel.
 */
using System.Drawing;
using System.Windows.Forms;

namespace e_grep.ui.Forms
{
    /// <summary>
    /// Asked before a save uploads a game that is not live yet: Yes sets it live, No uploads
    /// without going live, Cancel does not save.
    /// </summary>
    public class SetGameToLiveForm : Form
    {
        private Label lblMessage;
        private Button btnYes;
        private Button btnNo;
        private Button btnCancel;

        public SetGameToLiveForm()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Button texts come from the session's language (506 yes, 505 no).
        /// </summary>
        public void SetLanguage(Session session)
        {
            btnYes.Text = Language.Current["506"];
            btnNo.Text = Language.Current["505"];
            // The window title is the customer name, or EGREP when none is set.
            this.Text = session.Settings.CustomerName ?? "EGREP";
        }

        private void InitializeComponent()
        {
            this.lblMessage = new Label();
            this.btnYes = new Button();
            this.btnNo = new Button();
            this.btnCancel = new Button();
            this.SuspendLayout();
            // 
            // lblMessage
            // 
            this.lblMessage.Dock = DockStyle.Top;
            this.lblMessage.Name = "lblMessage";
            this.lblMessage.Padding = new Padding(10);
            this.lblMessage.Size = new Size(420, 80);
            this.lblMessage.Text = "This game is not live yet. Set the game live now and upload the report?";
            // 
            // btnYes
            // 
            this.btnYes.DialogResult = DialogResult.Yes;
            this.btnYes.Location = new Point(96, 92);
            this.btnYes.Name = "btnYes";
            this.btnYes.Size = new Size(100, 30);
            this.btnYes.TabIndex = 0;
            this.btnYes.Text = "Yes";
            // 
            // btnNo
            // 
            this.btnNo.DialogResult = DialogResult.No;
            this.btnNo.Location = new Point(202, 92);
            this.btnNo.Name = "btnNo";
            this.btnNo.Size = new Size(100, 30);
            this.btnNo.TabIndex = 1;
            this.btnNo.Text = "No";
            // 
            // btnCancel
            // 
            this.btnCancel.DialogResult = DialogResult.Cancel;
            this.btnCancel.Location = new Point(308, 92);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new Size(100, 30);
            this.btnCancel.TabIndex = 2;
            this.btnCancel.Text = "Cancel";
            // 
            // SetGameToLiveForm
            // 
            this.AcceptButton = this.btnYes;
            this.CancelButton = this.btnCancel;
            this.ClientSize = new Size(420, 134);
            this.Controls.Add(this.btnYes);
            this.Controls.Add(this.btnNo);
            this.Controls.Add(this.btnCancel);
            this.Controls.Add(this.lblMessage);
            this.Font = new Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "SetGameToLiveForm";
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "EGREP";
            this.ResumeLayout(false);
        }
    }
}

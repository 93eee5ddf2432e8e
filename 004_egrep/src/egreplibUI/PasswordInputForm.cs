/*
 * A modal dialog that takes a masked entry: callers set it up with SetForm, show it, and read
 * Password when it returns OK. Enter and Esc act as OK and Cancel.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace egreplibUI {
    /// <summary>
    /// 入力を伏せ字で受け付けるダイアログ (access codes and passwords). OK gives DialogResult.OK,
    /// the entry is read back through Password.
    /// </summary>
    public class PasswordInputForm : Form {
        private Label lblText;
        private TextBox txtPassword;
        private Button btnOk;
        private Button btnCancel;

        /// <summary>入力された文字列</summary>
        public string Password {
            get { return txtPassword.Text; }
        }

        /// <summary></summary>
        public PasswordInputForm() {
            InitializeComponent();
        }

        /// <summary>
        /// 表示内容の設定: the prompt, the width of the dialog and the text the box starts with.
        /// </summary>
        public void SetForm(string text, int width, string defaultValue) {
            lblText.Text = text;
            // The dialog is at least 250 pixels wide; the text box is anchored left and right, so
            // it stretches with the width.
            this.Width = Math.Max(width, 250);
            txtPassword.Text = defaultValue ?? "";
            // Selecting the preset text lets typing replace it.
            txtPassword.SelectAll();
        }

        private void InitializeComponent() {
            this.lblText = new Label();
            this.txtPassword = new TextBox();
            this.btnOk = new Button();
            this.btnCancel = new Button();
            this.SuspendLayout();
            // 
            // lblText
            // 
            this.lblText.Dock = DockStyle.Top;
            this.lblText.Name = "lblText";
            this.lblText.Padding = new Padding(8, 8, 8, 4);
            this.lblText.Size = new Size(400, 56);
            // 
            // txtPassword
            // 
            this.txtPassword.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            this.txtPassword.Location = new Point(11, 62);
            this.txtPassword.Name = "txtPassword";
            this.txtPassword.PasswordChar = '*';
            this.txtPassword.Size = new Size(362, 23);
            this.txtPassword.TabIndex = 0;
            // 
            // btnOk
            // 
            this.btnOk.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
            this.btnOk.DialogResult = DialogResult.OK;
            this.btnOk.Location = new Point(217, 96);
            this.btnOk.Name = "btnOk";
            this.btnOk.Size = new Size(75, 28);
            this.btnOk.TabIndex = 1;
            this.btnOk.Text = "OK";
            // 
            // btnCancel
            // 
            this.btnCancel.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
            this.btnCancel.DialogResult = DialogResult.Cancel;
            this.btnCancel.Location = new Point(298, 96);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new Size(75, 28);
            this.btnCancel.TabIndex = 2;
            this.btnCancel.Text = "Cancel";
            // 
            // PasswordInputForm
            // 
            this.AcceptButton = this.btnOk;
            this.CancelButton = this.btnCancel;
            this.ClientSize = new Size(384, 134);
            this.Controls.Add(this.txtPassword);
            this.Controls.Add(this.btnOk);
            this.Controls.Add(this.btnCancel);
            this.Controls.Add(this.lblText);
            this.Font = new Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "PasswordInputForm";
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "EGREP";
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}

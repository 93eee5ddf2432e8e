/*
 * Shows a modal message with a title label and one or two buttons. SetOperationMode writes the
 * texts and hands the button choice to SetButtons. SetButtons gives each button a DialogResult, so
 * a click closes the dialog with that result, and it wires Enter and Esc to the buttons.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace e_grep.ui.Forms
{
    /// <summary>
    /// Modal message box of the program. SetOperationMode sets text, title and buttons; ShowDialog
    /// returns OK (OK_ONLY), OK or Cancel (OK_CANCEL), or Yes or No (YES_NO).
    /// </summary>
    public class MessageForm : Form
    {
        private Label lblTitle;
        private Label lblMessage;
        private Panel pButtons;
        private Button btnFirst;
        private Button btnSecond;

        public MessageForm()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Empty button texts fall back to OK/Cancel or Yes/No.
        /// </summary>
        public void SetOperationMode(string text, string title, MessageFormButtonOptions buttonOptions = MessageFormButtonOptions.OK_ONLY, string yesText = "", string noText = "")
        {
            this.Text = title;
            lblTitle.Text = title;
            lblMessage.Text = text;

            switch (buttonOptions)
            {
                case MessageFormButtonOptions.YES_NO:
                    SetButtons(string.IsNullOrEmpty(yesText) ? "Yes" : yesText, DialogResult.Yes, string.IsNullOrEmpty(noText) ? "No" : noText, DialogResult.No);
                    break;
                case MessageFormButtonOptions.OK_CANCEL:
                    SetButtons(string.IsNullOrEmpty(yesText) ? "OK" : yesText, DialogResult.OK, string.IsNullOrEmpty(noText) ? "Cancel" : noText, DialogResult.Cancel);
                    break;
                default:
                    // OK_ONLY and any other value give a single button; the null second text hides
                    // the second button.
                    SetButtons(string.IsNullOrEmpty(yesText) ? "OK" : yesText, DialogResult.OK, null, DialogResult.None);
                    break;
            }
        }

        private void SetButtons(string firstText, DialogResult firstResult, string secondText, DialogResult secondResult)
        {
            btnFirst.Text = firstText;
            btnFirst.DialogResult = firstResult;
            btnSecond.Visible = secondText != null;
            btnSecond.Text = secondText ?? "";
            btnSecond.DialogResult = secondResult;
            // Enter always picks the first button.
            this.AcceptButton = btnFirst;
            // Esc gives the second choice, or closes a one-button box with its only answer.
            this.CancelButton = secondText != null ? btnSecond : btnFirst;
        }

        /// <summary>
        /// The message is added first, so the title and button panel dock before it and the message
        /// fills the space between them. The closing SetButtons call gives a box shown without
        /// SetOperationMode a working OK button.
        /// </summary>
        private void InitializeComponent()
        {
            this.lblTitle = new Label();
            this.lblMessage = new Label();
            this.pButtons = new Panel();
            this.btnFirst = new Button();
            this.btnSecond = new Button();
            this.pButtons.SuspendLayout();
            this.SuspendLayout();
            // 
            // lblTitle
            // 
            this.lblTitle.BackColor = Color.SkyBlue;
            this.lblTitle.Dock = DockStyle.Top;
            this.lblTitle.Font = new Font("Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.lblTitle.Name = "lblTitle";
            this.lblTitle.Padding = new Padding(5, 0, 0, 0);
            this.lblTitle.Size = new Size(440, 26);
            this.lblTitle.TextAlign = ContentAlignment.MiddleLeft;
            // 
            // lblMessage
            // 
            this.lblMessage.Dock = DockStyle.Fill;
            this.lblMessage.Font = new Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.lblMessage.Name = "lblMessage";
            this.lblMessage.Padding = new Padding(10);
            this.lblMessage.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // pButtons
            // 
            this.pButtons.Controls.Add(this.btnFirst);
            this.pButtons.Controls.Add(this.btnSecond);
            this.pButtons.Dock = DockStyle.Bottom;
            this.pButtons.Name = "pButtons";
            this.pButtons.Size = new Size(440, 40);
            // 
            // btnFirst
            // 
            this.btnFirst.FlatStyle = FlatStyle.Flat;
            this.btnFirst.Location = new Point(100, 6);
            this.btnFirst.Name = "btnFirst";
            this.btnFirst.Size = new Size(110, 28);
            this.btnFirst.TabIndex = 0;
            // 
            // btnSecond
            // 
            this.btnSecond.FlatStyle = FlatStyle.Flat;
            this.btnSecond.Location = new Point(230, 6);
            this.btnSecond.Name = "btnSecond";
            this.btnSecond.Size = new Size(110, 28);
            this.btnSecond.TabIndex = 1;
            // 
            // MessageForm
            // 
            this.AutoScaleDimensions = new SizeF(6F, 13F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.BackColor = Color.White;
            this.ClientSize = new Size(440, 200);
            this.Controls.Add(this.lblMessage);
            this.Controls.Add(this.pButtons);
            this.Controls.Add(this.lblTitle);
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "MessageForm";
            this.ShowInTaskbar = false;
            this.StartPosition = FormStartPosition.CenterParent;
            this.pButtons.ResumeLayout(false);
            this.ResumeLayout(false);
            SetButtons("OK", DialogResult.OK, null, DialogResult.None);
        }
    }
}

/*
 * Shows whether the internet is reachable, as an icon and the word Online or Offline. A DNS
 * heartbeat checker is created and started when the control first gets a window handle. The
 * checker is shared with the StatusIcon and disposed together with the control, and each status
 * change rewrites the label.
 */
using complement.sync.Heartbeat;
using System;
using System.Drawing;
using System.Windows.Forms;

namespace egreplibUI {
    /// <summary>
    /// オンライン状態の表示: a StatusIcon and a short text, driven by an internet check that runs
    /// while the control has a window.
    /// </summary>
    public class StatusIndicator : UserControl {
        private StatusIcon statusIcon;
        private Label lblStatus;
        private IntervalChecker checker;

        /// <summary></summary>
        public StatusIndicator() {
            InitializeComponent();
        }

        /// <summary>
        /// チェック開始: started here so that the checker captures the UI thread's context.
        /// </summary>
        protected override void OnHandleCreated(EventArgs e) {
            base.OnHandleCreated(e);
            // No checker runs in the designer; the null test keeps a recreated handle from
            // starting a second one.
            if (this.DesignMode || this.checker != null) return;
            this.checker = new InternetDnsHeartbeatChecker() {
                MainCheckIntervalSeconds = 15,
                WarnCheckIntervalSeconds = 5,
                WarnCount = 1,
                ErrorCount = 2,
            };
            this.checker.StatusChanged += (s, args) => SetStatusText();
            this.statusIcon.Checker = this.checker;
            this.checker.Start();
            // Shows the current status at once instead of waiting for the first change.
            SetStatusText();
        }

        protected override void Dispose(bool disposing) {
            if (disposing && this.checker != null) {
                // The icon releases the checker before the checker is disposed.
                this.statusIcon.Checker = null;
                this.checker.Dispose();
                this.checker = null;
            }
            base.Dispose(disposing);
        }

        private void SetStatusText() {
            if (this.checker == null) return;
            switch (this.checker.Status) {
                case ServiceStatus.Ok:
                    lblStatus.Text = "Online";
                    break;
                case ServiceStatus.Warn:
                // Warn and Error both read Offline; any other status leaves the label empty.
                case ServiceStatus.Error:
                    lblStatus.Text = "Offline";
                    break;
                default:
                    lblStatus.Text = "";
                    break;
            }
        }

        private void InitializeComponent() {
            this.statusIcon = new StatusIcon();
            this.lblStatus = new Label();
            this.SuspendLayout();
            // 
            // statusIcon
            // 
            this.statusIcon.Dock = DockStyle.Left;
            this.statusIcon.Name = "statusIcon";
            this.statusIcon.Size = new Size(16, 17);
            // 
            // lblStatus
            // 
            this.lblStatus.Dock = DockStyle.Fill;
            this.lblStatus.Name = "lblStatus";
            this.lblStatus.Padding = new Padding(4, 0, 0, 0);
            this.lblStatus.TextAlign = ContentAlignment.MiddleLeft;
            // 
            // StatusIndicator
            // 
            this.Controls.Add(this.lblStatus);
            this.Controls.Add(this.statusIcon);
            this.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.Name = "StatusIndicator";
            this.Size = new Size(141, 19);
            this.ResumeLayout(false);
        }
    }
}

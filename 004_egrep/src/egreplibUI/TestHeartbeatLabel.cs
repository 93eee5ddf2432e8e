/*
 * Displays a self-owned PingChecker's state as text. Outside design mode the label follows both
 * checker events and starts the checker if it is an IntervalChecker.
 */
using complement.sync.Heartbeat;
using System.Windows.Forms;

namespace egreplibUI {
    /// <summary>
    /// Heartbeat確認のためだけのテスト用コントロール
    /// </summary>
    public class TestHeartbeatLabel : Label {
        ServiceChecker checker;
        /// <summary></summary>
        public TestHeartbeatLabel() {
            this.checker = new PingChecker() {
                MainCheckIntervalSeconds = 15,
                WarnCheckIntervalSeconds = 2,
                WarnCount = 1,
                ErrorCount = 3,
            };
            if (!this.DesignMode) {
                this.checker.StatusChanged += (s, e) => SetStatusLabel();
                this.checker.IsCheckingChange += (s, e) => SetStatusLabel();
                (this.checker as IntervalChecker)?.Start();
            }
        }

        private void SetStatusLabel() {
            // A check in progress takes precedence over the last known status.
            this.Text = this.checker.IsChecking ? "Checking" : this.checker.Status.ToString();
        }
    }
}

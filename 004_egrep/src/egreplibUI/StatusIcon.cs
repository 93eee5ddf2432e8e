/*
 * Shows a service's health as one 16-pixel cell of a sprite strip. The control repaints only when
 * the displayed status or checking flag actually changes. Assigning Checker subscribes
 * UpdateStatus to that checker's IsCheckingChange and StatusChanged events and copies its current
 * values at once. OnPaint turns the two fields into a cell index and copies that cell into the
 * control's top-left corner.
 */
using complement.sync.Heartbeat;
using e_grep.ui;
using System.Drawing;
using System.Drawing.Imaging;
using System.Windows.Forms;

namespace egreplibUI {
    public class StatusIcon : Control {
        ServiceStatus _status = ServiceStatus.Undefined;
        /// <summary>
        /// 表示状態
        /// </summary>
        public ServiceStatus Status {
            get {
                return _status;
            }
            set {
                // Repaint only on a real change, so repeated events carrying the same value cause
                // no redraw.
                if (_status != value) {
                    _status = value;
                    Invalidate();
                }
            }
        }

        bool _isChecking = false;
        /// <summary>
        /// 絶賛確認中かどうか
        /// </summary>
        public bool IsChecking {
            get {
                return _isChecking;
            }
            set {
                if (_isChecking != value) {
                    _isChecking = value;
                    Invalidate();
                }
            }
        }

        ServiceChecker checker = null;
        /// <summary>
        /// チェッカー本体
        /// </summary>
        public ServiceChecker Checker {
            get {
                return checker;
            }
            set {
                if (checker != value) {
                    // Detach from the previous checker before swapping, otherwise its events would
                    // keep updating this control and keep it referenced.
                    if (checker != null) {
                        checker.IsCheckingChange -= UpdateStatus;
                        checker.StatusChanged -= UpdateStatus;
                    }
                    checker = value;
                    // A null checker leaves the last shown status and flag on screen.
                    if (checker != null) {
                        checker.IsCheckingChange += UpdateStatus;
                        checker.StatusChanged += UpdateStatus;
                        // Copy the current state now, because the events only report later
                        // changes.
                        Status = checker.Status;
                        IsChecking = checker.IsChecking;
                    }
                }
            }
        }

        /// <summary>
        /// ステータスの更新
        /// </summary>
        void UpdateStatus(object sender, System.EventArgs e) {
            if (checker != null) {
                Status = checker.Status;
                IsChecking = checker.IsChecking;
            }
        }

        /// <summary></summary>
        public StatusIcon() {
            // ダブルバッファ
            SetStyle(ControlStyles.AllPaintingInWmPaint, true);
            // With Opaque set the system does not erase the background, so OnPaint fills it
            // itself.
            SetStyle(ControlStyles.Opaque, true);
            SetStyle(ControlStyles.ResizeRedraw, true);
            SetStyle(ControlStyles.OptimizedDoubleBuffer, true);
        }

        protected override void OnPaint(PaintEventArgs e) {
            // The whole client area is filled, but the icon only covers the top-left 16x16 pixels.
            e.Graphics.FillRectangle(new SolidBrush(this.BackColor), this.ClientRectangle);

            // 描画位置
            int iconPos = 6;
            // Each status owns two adjacent cells, idle then checking; unlisted statuses such as
            // Undefined use cell 6.
            switch (_status) {
                case ServiceStatus.Ok:
                    iconPos = 0;
                    break;
                case ServiceStatus.Warn:
                    iconPos = 2;
                    break;
                case ServiceStatus.Error:
                    iconPos = 4;
                    break;
            }
            // For example, Warn while checking gives 2 + 1 = 3, so the source rectangle starts at
            // x = 48.
            if (this._isChecking) iconPos++;

            // アイコンの描画
            e.Graphics.DrawImage(Statusicons.statusicons, new Rectangle(0, 0, 16, 16)
               , iconPos * 16, 0, 16, 16
               , GraphicsUnit.Pixel);
        }
    }
}

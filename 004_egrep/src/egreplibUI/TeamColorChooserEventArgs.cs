using System;
using System.Drawing;

namespace egreplibUI {
    /// <summary>
    /// チーム用カラー変更イベントの引数
    /// </summary>
    public class TeamColorChooserEventArgs : EventArgs {
        /// <summary>
        /// 変更後の前景色
        /// </summary>
        public Color ForeColor { get; private set; }
        /// <summary>
        /// 変更後の背景色
        /// </summary>
        public Color BackColor { get; private set; }

        /// <summary>
        /// コンストラクタ
        /// </summary>
        /// <param name="foreColor">変更後の前景色</param>
        /// <param name="backColor">変更後の背景色</param>
        public TeamColorChooserEventArgs(Color foreColor, Color backColor) {
            // Both colours are set only here; the private setters keep the pair fixed after the
            // event is raised.
            this.ForeColor = foreColor;
            this.BackColor = backColor;
        }
    }
}

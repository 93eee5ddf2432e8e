using System;

namespace egreplibUI {
    /// <summary>
    /// クリックされたボタンを知らせるやつ
    /// </summary>
    public class QuickFunctionEventArgs : EventArgs {
        /// <summary>
        /// クリックされたボタンの名前
        /// </summary>
        public string ButtonName { get; set; }
    }
}

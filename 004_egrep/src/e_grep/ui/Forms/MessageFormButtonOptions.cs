using System.Windows.Forms;

namespace e_grep.ui.Forms {
    /// <summary>
    /// These are the possible button options for the MessageForm.
    /// </summary>
    public enum MessageFormButtonOptions {
        /// <summary>
        /// OK_ONLY is 0, the default when no option is chosen.
        /// </summary>
        OK_ONLY,
        OK_CANCEL,
        YES_NO,
        // Names the VB callers in 002 pass for the same two choices.
        OK = OK_ONLY, OkOnly = OK_ONLY, ButtonsOK = OK_ONLY, OkButtonOnly = OK_ONLY, JustClose = OK_ONLY, Optik1Generall = OK_ONLY, btnOnly = OK_ONLY,
        YesNo = YES_NO, ButtonsYesNo = YES_NO
    }
}

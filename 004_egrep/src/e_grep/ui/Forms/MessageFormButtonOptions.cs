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
        YES_NO
    }
}

using System.Windows.Forms;

namespace e_grep.ui {
    /// <summary>
    /// GAMETIME is 0, so an unset result reads as GAMETIME, not CANCEL.
    /// </summary>
    public enum TimeInputFormReturnValue {
        GAMETIME,
        CANCEL,
        // Names the VB caller in 002 reads: OK is a confirmed time, ManualInput the cancelled form.
        OK = GAMETIME, ManualInput = CANCEL
    }
}

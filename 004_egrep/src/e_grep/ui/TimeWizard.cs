using e_grep.Gamereport;

namespace e_grep.ui
{
    /// <summary>
    /// Holds the last result of the TimeInputForm, which its callers read after the dialog closes.
    /// </summary>
    public static class TimeWizard
    {
        public static GameTime AbsoluteGametime { get; set; } = GameTime.FromSeconds(0);

        public static string RelativeGametimeString { get; set; } = "";

        /// <summary>
        /// A time the form may offer with its auto-fill button (F9); empty hides the button.
        /// </summary>
        public static GameTime? AutofillAbsoluteGametime { get; set; }
    }
}

using System.Drawing;

namespace e_grep.ui
{
    /// <summary>
    /// A view that shows the messages of the live-score upload: a short status line and the log.
    /// </summary>
    public interface ILivescoreLogView
    {
        void DisplayLivescoreLogInformation(string longText, Color foreColor, Color backColor);

        void SetLiveScoreUploadInformation(string text, Color foreColor, Color backColor);
    }
}

using System.Drawing;

namespace e_grep.ui
{
    /// <summary>
    /// A team's text and background colour, handed to the summary dialogs.
    /// </summary>
    public class TeamColor
    {
        public TeamColor(Color foreColor, Color backColor)
        {
            ForeColor = foreColor;
            BackColor = backColor;
        }

        public Color ForeColor { get; private set; }
        public Color BackColor { get; private set; }
    }
}

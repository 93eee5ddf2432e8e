/*
 * Carries one downloaded player record and maps its Status to display text and a color; both
 * mappings test the same three status values, so a new status needs a branch in each.
 */
using System.Drawing;

namespace e_grep
{
    /// <summary>
    /// Repräsentiert die DB-Spielerdaten
    /// </summary>
    public class DownloadedDisplayPlayer
    {
        public int PlayerId { get; set; }
        public string Lastname { get; set; }
        public string Firstname { get; set; }
        public string Middlename { get; set; }
        public string LicenseNr { get; set; }


        /// <summary>
        /// Texts for the three statuses; StatusText returns whichever one matches Status exactly as
        /// stored, null included.
        /// </summary>
        public string Suspended { get; set; }
        public string Extended { get; set; }
        public string Special { get; set; }

        public DownloadedDisplayPlayerStatus Status { get; set; }
        public string StatusText
        {
            get
            {
                // Any status outside the three yields "?" here and black in StatusColor.
                if (Status == DownloadedDisplayPlayerStatus.SUSPENDED) return Suspended;
                else if (Status == DownloadedDisplayPlayerStatus.EXTENDED_PLAYER) return Extended;
                else if (Status == DownloadedDisplayPlayerStatus.SPECIAL_PERMISSION) return Special;
                else return "?";
            }   
        }

        public Color StatusColor
        {
            get
            {
                // Suspended shows red, extended blue, special permission orange.
                if (Status == DownloadedDisplayPlayerStatus.SUSPENDED) return Color.Red;
                else if (Status == DownloadedDisplayPlayerStatus.EXTENDED_PLAYER) return Color.Blue;
                else if (Status == DownloadedDisplayPlayerStatus.SPECIAL_PERMISSION) return Color.Orange;
                else return Color.Black;
            }
        }
    }
}

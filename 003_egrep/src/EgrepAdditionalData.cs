using System.Drawing.Imaging;
using System.Drawing.Drawing2D;

namespace e_grep
{
    /// <summary>
    /// Transportklasse für die die Wertrückgabe der zusätzlichen LOS-Daten von Heim und Auswärts. Plus Flugblatt/Kopfzeile: 
    /// </summary>
    public class EgrepAdditionalData
    {
        public string HomeTeamPrimaryColor { get; set; }
        public string HomeTeamCommercialPermit { get; set; }

        public string AwayTeamPrimaryColor { get; set; }
        public string AwayTeamCommercialPermit { get; set; }

        public AdditionalPrintData LeagueData { get; set; }

        public EgrepAdditionalData()
        {
            LeagueData = new AdditionalPrintData();
        }

    }

}

/*
 * Builds the pick lists of penalty, goal and game-strength codes, each pairing a short code with a
 * display text. SetupLists must run before the lists are read, since until then they are null.
 * Penalties and goals come from XML files and fall back to small built-in lists on any error,
 * while game strengths are fixed. Sorting reads Session.Current, so a session must already be
 * assigned.
 */
using System.Collections.Generic;
using System.Linq;
using System.Xml;

namespace e_grep
{
    public class PELROMEXNames
    {
        public List<InfoData> Penalties { get; private set; } = null;
        public List<InfoData> Goals { get; private set; } = null;
        public List<InfoData> GameStrengths { get; private set; } = null;

        internal void SetupLists(string languageCode, bool showLocalPenalty, string penaltyFilePath, bool showLocalGoal, string goalsFilePath)
        {
            LoadPenalties(languageCode, penaltyFilePath, showLocalPenalty);
            LoadGoals(languageCode, goalsFilePath, showLocalGoal);
            LoadGameStrengths();
        }

        private void LoadGameStrengths()
        {
            GameStrengths = new List<InfoData>() { new InfoData("+2", "+2", 2), new InfoData("+1", "+1", 2), new InfoData("EQ", "EQ", 2), new InfoData("-1", "-1", 2), new InfoData("-2", "-2", 2), new InfoData("", "", 2) };
        }

        private void LoadGoals(string languageCode, string goalsFilePath, bool showLocalGoal)
        {
            try
            {
                Goals = GetInfodataList(languageCode, goalsFilePath, "//goals/goal", showLocalGoal, 5);
            }
            catch (System.Exception)
            {
                // Any error, such as a missing or malformed file, yields this fallback list.
                Goals = new List<InfoData>() { new InfoData("Goal", "G", 5), new InfoData("EN", "EN", 5), new InfoData("PS", "PS", 5), new InfoData("AG", "AG", 5), new InfoData("", "", 5) };
            }
        }
        private void LoadPenalties(string languageCode, string penaltyFilePath, bool showLocalPenalty)
        {
            try
            {
                Penalties = GetInfodataList(languageCode, penaltyFilePath, "//penalties/pentype", showLocalPenalty, 8);
            }
            catch (System.Exception)
            {
                Penalties = new List<InfoData>() { new InfoData("Roughing", "ROUGH", 8), new InfoData("Reason not specified", "OTHER", 8) };
            }
        }

        private List<InfoData> GetInfodataList(string languageCode, string fileName, string xmlSelector, bool showLocal, int maxLength)
        {
            List<InfoData> idList = new List<InfoData>();
            XmlDocument doc = new XmlDocument();
            doc.Load(fileName);
            foreach (var nd in doc.SelectNodes(xmlSelector).OfType<XmlNode>())
            {
                string pelromex = nd.SelectSingleNode("pelromex")?.InnerText?.Trim();
                string local = "";
                // When local text is wanted, the node named after the lower-cased language code is
                // used first, then en; if both are missing, local is null and the entry is
                // dropped.
                if (showLocal)
                {
                    local = nd.SelectSingleNode(languageCode.ToLower())?.InnerText?.Trim();
                    if (string.IsNullOrEmpty(local))
                        local = nd.SelectSingleNode("en")?.InnerText?.Trim();
                }
                // Entries with no pelromex node are dropped. When showLocal is false, local stays ""
                // and the entry is kept.
                if (pelromex != null && local != null)
                    idList.Add(new InfoData(local, pelromex, maxLength));
            }
            // OUTPUT_FORMAT 4 sorts by local text; every other value sorts by the pelromex code.
            return (Session.Current.Settings.OUTPUT_FORMAT == 4 ? idList.OrderBy(g => g.local).ToList() : idList.OrderBy(g => g.pelromex).ToList());
        }
    }

    /// <summary>
    /// One pick-list entry: a code, a display text and the code width used for aligned output.
    /// </summary>
    public class InfoData
    {
        public InfoData(string local, string pelromex, int pelromexMaxlength)
        {
            this.local = local;
            this.pelromex = pelromex;
            this._pelromex_maxlength = pelromexMaxlength;
        }
        public string local { get; set; }
        public string pelromex { get; set; }
        /// <summary>
        /// Pads the code to the fixed width and then appends the text, so ROUGH with width 8 gives
        /// "ROUGH   Roughing". A code longer than the width makes the pad count negative, and the
        /// string constructor throws.
        /// </summary>
        public string pelromex_local { get => pelromex + new string(' ', this._pelromex_maxlength - pelromex.Length) + local;  }

        private int _pelromex_maxlength;
    }

}

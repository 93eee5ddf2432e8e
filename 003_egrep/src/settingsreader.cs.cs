/*
 * Builds an EgrepSettings object from an XML settings document by querying fixed XPath locations
 * under egrep and converting each node's trimmed text into a string, integer, flag, date or path.
 * ParseSettings and ReadFromString load the XML text and pass it to a SettingsReader, whose
 * ReadSettings fills the object field by field and ends by reading the team and goal/penalty
 * column lists. Every read helper catches exceptions and returns a default, so a missing or
 * malformed node does not stop the load. Relative paths are resolved against the startup path
 * given at construction.
 */
namespace e_grep
{
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Xml;
    using System.IO;
    public class SettingsReader
    {
        #region Fields

        /// <summary>
        /// The document and startup path are set once in the constructor and shared by every read
        /// helper.
        /// </summary>
        private readonly XmlDocument XDoc;
        private readonly string startupPath;
        #endregion

        public static EgrepSettings ParseSettings(string settingsXml, string startupPath)
        {
            var settings = new EgrepSettings();
            ReadFromString(settingsXml, startupPath, settings);
            return settings;
        }

        /// <summary>
        /// LoadXml throws on malformed XML before any setting is written, so the caller's object is
        /// then left unchanged; otherwise it is filled in place.
        /// </summary>
        public static void ReadFromString(string settingsXml, string startupPath, EgrepSettings settings)
        {
            var tmp = new XmlDocument();
            tmp.LoadXml(settingsXml);

            var reader = new SettingsReader(tmp, startupPath);

            reader.ReadSettings(settings);
        }
        #region Constructors and Destructors

        public SettingsReader(XmlDocument xmlDocument, string startupPath)
        {
            this.startupPath = startupPath;
            XDoc = xmlDocument;
        }
        #endregion

        #region Public Methods and Operators

        /// <summary>
        /// Scalar settings are overwritten with either the node value or the helper default, never
        /// kept from earlier contents; list settings are handled as noted below.
        /// </summary>
        public void ReadSettings(EgrepSettings settings)
        {   
            settings.CustomerName = ReadString("//egrep/customername");
            settings.AccessCode = ReadString("//egrep/accesscode", "SYTAVIO");
            settings.EstablishedSince = ReadDateTime("//egrep/establishedsince");
            settings.INPUT_FORMAT = ReadString("//egrep/inputformat");
            settings.IS_DEB = ReadBool("//egrep/isdeb", false);
            settings.OUTPUT_FORMAT = ReadInt("//egrep/outputformat");
            settings.OUTPUT_DESIGN = ReadString("//egrep/outputdesign");
            // The isdeb flag overrides whatever output design was configured, so it has to be read
            // before this check.
            if (settings.IS_DEB)
                settings.OUTPUT_DESIGN = "DEB";

            settings.PENALTY_FILE_PATH = ReadString("//egrep/penaltyfilepath");
            settings.GOAL_FILE_PATH = ReadString("//egrep/goalfilepath");

          

            settings.PERIOD_NUM = ReadInt("egrep/periodnum");
            settings.PERIOD_LENGTH = ReadInt("//egrep/periodlength");
            settings.PERIOD_LENGTH_ADDSEC = ReadInt("//egrep/periodlengthaddsec");

            settings.OVT_NUM = ReadInt("//egrep/overtimenum");
            settings.OVT_LENGTH = ReadInt("//egrep/overtimelength");
            settings.SHOW_PRESENT_ONLY = ReadInt("//egrep/showpresentonly");
            settings.SHOW_PENALTY_LOCAL = ReadInt("//egrep/showpenaltylocal");

            settings.SETT_TIME_UPCOUNT = ReadBool("//egrep/timecountsup", true);
            settings.SETT_TIME_WIZARD = ReadBool("//egrep/timewizard", true);


            settings.SETT_NOGOALIE_MODE = ReadInt("//egrep/nogoaliemode");

            settings.SETT_ALLOW_WSTB = ReadBool("//egrep/allowwstb");

            // "a, b,,c" becomes A, B, C after upper-casing, splitting on commas and trimming; a
            // missing node gives an empty list because the default is "" rather than null.
            settings.PENALTY_RESTRICTION = ReadString("//egrep/penaltyrestriction", "")
                .ToUpper().Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries)
                .Select(x => x.Trim()) // remove spaces 
                .ToList();

            // BENCH and TOO-M always lead the list and configured names are appended; the list is
            // not cleared first, so reading into the same object again adds the entries again.
            settings.SETT_BENCH_MINOR_PENALTIES.Add("BENCH");
            settings.SETT_BENCH_MINOR_PENALTIES.Add("TOO-M");
            settings.SETT_BENCH_MINOR_PENALTIES.AddRange(
                ReadString("//egrep/benchminor", "")
                .ToUpper()
                .Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries)
                .Select(x => x.Trim())
                );

            
            settings.SETT_SEPARATOR_CHAR = ReadString("//egrep/separatorChar", ":");

           
           

            // Event name and the headline fallback both come from CustomerName, so that value must
            // already be read; the logo size is fixed at 50 by 50.
            settings.LEAGUE_LOGO.LeagueLogoBase64 = ReadString("//egrep/leaguelogobase64", "");
            settings.LEAGUE_LOGO.EventName = settings.CustomerName;
            settings.LEAGUE_LOGO.Headline = ReadString("//egrep/headline", settings.CustomerName);
            settings.LEAGUE_LOGO.Width = 50;
            settings.LEAGUE_LOGO.Height = 50;

            // Connection values fall back to fixed placeholder strings when their nodes are
            // absent.
            settings.SFS_LOCAL_USER = ReadString("//egrep/sfslocal/user", "demo");
            settings.SFS_LOCAL_DB = ReadString("//egrep/sfslocal/db", "demo");
            settings.SFS_LOCAL_PASSWD = ReadString("//egrep/sfslocal/passwd", "demo");
            settings.SFS_LOCAL_PORT = ReadString("//egrep/sfslocal/port", "8080");

            settings.SFS_REMOTE_SERVER = ReadString("//egrep/sfsremote/server", "www.demo.net");
            settings.SFS_REMOTE_USER = ReadString("//egrep/sfsremote/user", "user-demo");
            settings.SFS_REMOTE_DB = ReadString("//egrep/sfsremote/db", "demo");
            settings.SFS_REMOTE_PASSWD = ReadString("//egrep/sfsremote/passwd", "demo");
            settings.SFS_REMOTE_PORT = ReadString("//egrep/sfsremote/port", "8080");


            settings.SETT_SERIALIZE_DATA = ReadBool("//egrep/serializedata");

            settings.SETT_SCOREKEEPER_MANDATORY = ReadBool("//egrep/scorekeepermandatory", true);
            settings.SETT_REF_ATT_SCOREKEEPER_MANDATORY = ReadBool("//egrep/ref_att_scorekeepermandatory", false);
           
            settings.SETT_PENALTYWIZARD = ReadBool("//egrep/penaltywizard",true );

            settings.SETT_SMSCODE = ReadBool("//egrep/smscode", true);
            settings.SETT_INPUTBOXES = ReadInt("//egrep/inputboxes");
            settings.SETT_INPUTBOXES_LIVECHECK = ReadBool("//egrep/inputboxesonlinecheck");
            settings.SETT_SHOW_TCF = ReadBool("//egrep/showtcf",true);
            settings.SHOW_GOAL_LOCAL = ReadInt("//egrep/showgoallocal");

            settings.SETT_DEFAULT_EVENT = ReadString("//egrep/defaultevent", "");
            settings.SETT_DEFAULT_VENUE = ReadString("//egrep/defaultvenue", "");
            settings.SETT_LACGRP = ReadString("//egrep/lacgrp");

    

            // Gives 22 when the node is absent or its text is not an integer.
            settings.SETT_MIN_PLAYERS = ReadInt("//egrep/htmlminplayers", 22);

            settings.SETT_LIVESCORE_SERVER = ReadString("//egrep/livescore/server", "");
            settings.SETT_LIVESCORE_CUSTOMER = ReadString("//egrep/livescore/customer", "");

            // The load/save directory is always combined with the startup path, defaulting to its
            // "xml" subfolder; the webservice data file is taken as written when present, and only
            // its default is built from the startup path.
            settings.SETT_LOADSAVE_DIRECTORY = ReadRelativePath("//egrep/loadsavedefault", "xml");
            settings.SETT_WEBSERVICE_DATAFILE = ReadString("//egrep/webservice/datafile", Path.Combine(startupPath, "xml"));
            ReadTableColumnSettings(settings);
        }
        #endregion

        #region Methods

        /// <summary>
        /// Flags are stored as integers: any non-zero number is true and "0" is false, while text
        /// such as "true" fails integer parsing and falls back to the default.
        /// </summary>
        private bool ReadBool(string selector, bool defaultValue = false)
        {
            var i = ReadInt(selector, defaultValue ? 1 : 0);

            return i != 0;
        }

        /// <summary>
        /// Returns the trimmed text of the first match; a missing node or an XPath error gives
        /// defaultValue, which is null unless supplied, so callers that chain string methods pass
        /// "".
        /// </summary>
        private string ReadString(string selector, string defaultValue = null)
        {
            try
            {
                var node = XDoc.SelectSingleNode(selector);

                if (node == null)
                    return defaultValue;

                return (node.InnerText).Trim();

            }
            catch (Exception)
            {
                return defaultValue;
            }
        }
        /// <summary>
        /// Path.Combine returns the second part unchanged when it is rooted, so an absolute path in
        /// the settings is kept as written and only relative ones land under the startup path.
        /// </summary>
        private string ReadRelativePath(string selector, string defaultPath = "")
        {
            try
            {
                var node = XDoc.SelectSingleNode(selector);

                if (node == null)
                    return Path.Combine(startupPath, defaultPath);

                var tmp = (node.InnerText).Trim();

                return Path.Combine(startupPath,tmp);

            }
            catch (Exception)
            {
                return Path.Combine(startupPath, defaultPath);
            }
        }
        /// <summary>
        /// Parse failures on empty, non-numeric or out-of-range text are caught, so "abc" and
        /// "99999999999" both return defaultValue.
        /// </summary>
        private int ReadInt(string selector, int defaultValue = 0)
        {
            try
            {
                var node = XDoc.SelectSingleNode(selector);

                if (node == null)
                    return defaultValue;

                return int.Parse((node.InnerText).Trim());
            }
            catch (Exception)
            {
                return defaultValue;
            }
        }
        /// <summary>
        /// TryParse follows the current culture's date formats; text it cannot parse returns
        /// defaultValue, which is null unless supplied.
        /// </summary>
        private DateTime? ReadDateTime (string selector, DateTime? defaultValue = null)
        {

            try
            {
                var node = XDoc.SelectSingleNode(selector);

                if (node == null)
                    return defaultValue;


                if (DateTime.TryParse(node.InnerText.Trim() , out DateTime output)) {
                    return output;
                }
                else
                    return defaultValue;
           }
            catch (Exception)
            {
                return defaultValue;
            }
        }
        
        private void ReadTableColumnSettings(EgrepSettings settings)
        {
            ReadTeamTableSettings(settings);
            ReadGoalPenaltyTableSettings(settings);
        }

        /// <summary>
        /// Clearing first makes the list mirror the XML: each column element becomes one entry in
        /// document order, and no elements leaves the list empty.
        /// </summary>
        private void ReadTeamTableSettings(EgrepSettings settings)
        {
            settings.TeamTableSettings.Clear();

            var nodes = XDoc.SelectNodes("//egrep/teamcolumns/column");

            foreach (var node in nodes.OfType<XmlNode>())
                settings.TeamTableSettings.Add(ReadTableColumn(node));
        }
        /// <summary>
        /// Columns named P07 and P08, when present in the XML, are forced visible and editable
        /// whatever their readonly and visible values were.
        /// </summary>
        private void ReadGoalPenaltyTableSettings(EgrepSettings settings)
        {
            settings.GoalkeeperPenaltyColumns.Clear();

            var nodes = XDoc.SelectNodes("//egrep/gopecolumns/column");
            foreach (var node in nodes.OfType<XmlNode>())
                settings.GoalkeeperPenaltyColumns.Add(ReadTableColumn(node));

            var col07 = settings.GoalkeeperPenaltyColumns
                .Where(g => g.Name == "P07")
                .FirstOrDefault();

            if (col07 != null)
            {
                col07.Visible = true;
                col07.Readonly = false;
            }

            var col08 = settings.GoalkeeperPenaltyColumns
                .Where(g => g.Name == "P08")
                .FirstOrDefault();

            if (col08 != null)
            {
                col08.Visible = true;
                col08.Readonly = false;
            }
        }

        /// <summary>
        /// A missing name or code child gives null; visible and readonly are true only for the
        /// exact text "1", so "true" or "yes" reads as false.
        /// </summary>
        private EgrepTableColumnSetting ReadTableColumn(XmlNode node)
        {
            var name = node.SelectSingleNode("name")?.InnerText?.Trim();
            var code = node.SelectSingleNode("code")?.InnerText?.Trim();
            var visible = node.SelectSingleNode("visible")?.InnerText?.Trim() == "1";
            var @readonly = node.SelectSingleNode("readonly")?.InnerText?.Trim() == "1";

            return new EgrepTableColumnSetting()
            {
                Name = name,
                Code = code,
                Visible = visible,
                Readonly = @readonly,
            };
        }
        #endregion
    }

}

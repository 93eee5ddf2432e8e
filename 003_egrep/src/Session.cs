/*
 * Holds the one application-wide session: settings, game data, the live clock, print and update
 * managers, and error checking. InitSession loads the settings file, assigns Current, sets the
 * language and then calls Init, which builds the managers and the LiveSituation. Current must be
 * set before Init because the penalty and goal lists read Session.Current.Settings while sorting.
 * Loading a game report from XML copies its timing rules into the settings, rebuilds the clock
 * ruleset and moves the clock to the report's stored time, and every accepted clock change is
 * written back into the report.
 */
using e_grep.ErrorCheck;
using e_grep.Gamereport;
using e_grep.Print;
using e_grep.Timing;
using e_grep.UpdateManager;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml;

namespace e_grep
{
    public class Session: IGametimeProvider
    {
        #region properties

        /// <summary>
        /// Stays null until InitSession runs; CreateTestSession does not set it.
        /// </summary>
        public static Session Current { get; private set; }
        public SessionData Data { get; private set; } = new SessionData();
        public EgrepSettings Settings { get; private set; }

        /// <summary>
        /// Backing field for GametimeProvider, the external clock source whose events the session
        /// re-raises.
        /// </summary>
        private IGametimeProvider _gametimeProxy;


        public GoalUpdateManager GoalUpdateManager { get; private set; }
        public PenaltyUpdateManager PenaltyUpdateManager { get; private set; }
        public RosterHomeUpdateManager RosterHomeUpdateManager { get; private set; }
        public RosterAwayUpdateManager RosterAwayUpdateManager { get; private set; }

        public string StartupPath { get; private set; }

        public PELROMEXNames PELROMEXNames { get; private set; }
        public PrintManager PrintManager { get; private set; }

        public LiveSituation LiveSituation { get; set; }
        public IGametimeProvider GametimeProvider
        {
            get => _gametimeProxy;
            // Assigning the same instance does nothing, so handlers are never attached twice;
            // otherwise the handlers move from the old source to the new one.
            set
            {
                if (_gametimeProxy == value)
                    return;

                if (_gametimeProxy is object)
                {
                    _gametimeProxy.GameTimeChanged -= OnProxyGametimeChanged;
                    _gametimeProxy.IsRunningChanged -= OnProxyIsRunningChanged;
                }

                _gametimeProxy = value;
                if (_gametimeProxy is object)
                {
                    _gametimeProxy.GameTimeChanged += OnProxyGametimeChanged;
                    _gametimeProxy.IsRunningChanged += OnProxyIsRunningChanged;
                }
            }
        }

        public event EventHandler GameTimeChanged;
        public event EventHandler IsRunningChanged;

        /// <summary>
        /// With no provider these give 0 seconds, an empty name and not running.
        /// </summary>
        public GameTime CurrentGameTime => GametimeProvider?.CurrentGameTime ?? GameTime.FromSeconds(0);
        public string NamedGameTime => GametimeProvider?.NamedGameTime ?? "";
        public bool IsRunning => GametimeProvider?.IsRunning ?? false;

        /// <summary>
        /// Re-raises with the session as sender, so subscribers do not need to follow provider
        /// swaps.
        /// </summary>
        private void OnProxyGametimeChanged(object sender, EventArgs e)
        {
            GameTimeChanged?.Invoke(this, e);
        }

        private void OnProxyIsRunningChanged(object sender, EventArgs e)
        {
            IsRunningChanged?.Invoke(this, e);
        }


        public event EventHandler GamereportLoaded;

        public List<int> AdminModeLeagues { get; set; }

        public string TempStoreUsername { get; set; }
        public string TempStorePassword { get; set; }

        public string TempStoreSpecificDate { get; set; }

        public ErrorCheckManager CheckManager { get; private set; }
        #endregion

        #region static initializer

        /// <summary>
        /// Builds the session once; later calls return the existing one unless forceInit is true,
        /// which replaces Current with a fresh session. The language must be stored before Init,
        /// which reads it.
        /// </summary>
        public static Session InitSession(string startupPath, string settingsFile, string language, bool forceInit = false)
        {
            if (Current == null || forceInit)
            {
                var settings = LoadSettings(startupPath, settingsFile);
                Current = new Session(startupPath, settings);
                Current.Settings.EGREP_LANGUAGE = language;
                Current.Init();
            }
            return Current;
        }

        /// <summary>
        /// The result is not assigned to Current and Init is not called, so the managers,
        /// LiveSituation and name lists stay null.
        /// </summary>
        public static Session CreateTestSession()
        {
            return new Session("", new EgrepSettings());
        }

        private static EgrepSettings LoadSettings(string startupPath, string settingsFile)
        {
            var settings = new EgrepSettings();

            // The loader reads this static value, so it is set before loading.
            HDCryptTools.XmlLoader.MAGIC_COLOR = settings.MAGIC_COLOR;
            XmlDocument xdoc;
            // If a settings folder exists, the file is read only from there, with no fallback to
            // the startup folder.
            if (Directory.Exists(Path.Combine(startupPath, "settings")))
                xdoc = HDCryptTools.XmlLoader.LoadXmlDoc(File.ReadAllText(Path.Combine(startupPath, "settings", settingsFile)), true, true);
            else
                xdoc = HDCryptTools.XmlLoader.LoadXmlDoc(File.ReadAllText(Path.Combine(startupPath, settingsFile)), true, true);

            SettingsReader sReader = new SettingsReader(xdoc, startupPath);
            sReader.ReadSettings(settings);
            return settings;
        }

        /// <summary>
        /// Returns the file text, decompressed when it starts with &lt;HD&gt;; any read or
        /// decompression error gives null.
        /// </summary>
        private static string LoadSettingsXml(string filePath)
        {
            try
            {
                string xmlData = File.ReadAllText(filePath);

                if (xmlData.StartsWith("<HD>"))
                {
                    var zipStr = new HDCryptTools.clsCompressedString(System.Text.Encoding.UTF8)
                    {
                        PrefixForCompressedString = "<HD>",
                        SuffixForCompressedString = "</HD>",
                        Compressed = xmlData
                    };
                    return zipStr.UnCompressed;
                }
                else
                {
                    return xmlData;
                }
            }
            catch (Exception)
            {
                return null;
            }
        }

        #endregion


        #region implicit loading methods
        public void LoadFromFile(string filename)
        {
            // The name is recorded before reading, so it is kept even if reading fails.
            Settings.QUICKSAVE_FILENAME = filename;

            string xmlString = File.ReadAllText(filename);
            InternalLoadFromXml(xmlString);
        }

        public void LoadFromXml(string xmlString)
        {
            InternalLoadFromXml(xmlString);
        }

        private void InternalLoadFromXml(string xmlString)
        {
            HDCryptTools.XmlLoader.MAGIC_COLOR = Settings.MAGIC_COLOR;
            XmlDocument xdoc = HDCryptTools.XmlLoader.LoadXmlDoc(xmlString, true, true);

            // Text that lacks this element path is not treated as a game report: the method
            // returns with no change and no GamereportLoaded event.
            string checkForErrorInXml = "<game><gamedata><creator>";
            if (!xdoc.InnerXml.Contains(checkForErrorInXml))
            {
                return;
            }

            Data.SFS_GAMEREPORT_SERIALIZED = xdoc.InnerXml;
            var reader = new GameReportXmlConverter(Settings.GetGameSettings(), "<default creator>");
            Data.Gamereport = reader.ReadGameReport(xdoc);

            // Team ids that are null become 0.
            Current.Settings.SETT_TEAMA_TID = Data.Gamereport.HomeTeam.teamid.GetValueOrDefault();
            Current.Settings.SETT_TEAMB_TID = Data.Gamereport.AwayTeam.teamid.GetValueOrDefault();
            // Lengths are stored in whole minutes, for example 1200 s gives 20; any remainder is
            // dropped, since PERIOD_LENGTH_ADDSEC is reset to 0 below.
            Current.Settings.PERIOD_LENGTH = Current.Data.Gamereport.gamedata.periodLengthSec / 60;
            Current.Settings.PERIOD_NUM = Current.Data.Gamereport.gamedata.periodNum;
            Current.Settings.OVT_LENGTH = Current.Data.Gamereport.gamedata.overtimeLengthSec / 60;
            Current.Settings.OVT_NUM = Current.Data.Gamereport.gamedata.overtimeNum;
            Current.Settings.GWS_SHOTS = Current.Data.Gamereport.gamedata.GwsShots;
            Current.Settings.PERIOD_LENGTH_ADDSEC = 0;
            Current.Data.GAME_ID = Data.Gamereport.gamedata.gameid;

            // Rebuilt from the settings just written: 20 minutes plus 0 added seconds gives 1200 s
            // per period.
            var rs = new GametimeRuleset(Current.Settings.PERIOD_NUM, ((Current.Settings.PERIOD_LENGTH * 60) + Current.Settings.PERIOD_LENGTH_ADDSEC), Current.Settings.OVT_NUM, (Current.Settings.OVT_LENGTH * 60));
            this.LiveSituation.SetRuleset(rs);
            // Time reduction is allowed so a loaded report can set the clock back; an unknown
            // label raises a rejection and leaves the clock as it was.
            this.LiveSituation.SetCurrentGameTimeAsText(Data.Gamereport.gamedata.currentGameTimeAsText, Data.Gamereport, allowTimeReduction:true);
            // Raised only after the settings and the clock reflect the new report.
            this.GamereportLoaded?.Invoke(this, EventArgs.Empty);
        }


        #endregion

        #region other methods

        private Session(string startupPath, EgrepSettings settings)
        {
            StartupPath = startupPath;
            Settings = settings;
        }

        /// <summary>
        /// PELROMEXNames is set up first because it needs the language and the file paths; each
        /// manager receives this session.
        /// </summary>
        private void Init()     
        {

            PELROMEXNames = new PELROMEXNames();
            PELROMEXNames.SetupLists(Settings.EGREP_LANGUAGE, Settings.SHOW_PENALTY_LOCAL != 0, Path.Combine(StartupPath, "config", Settings.PENALTY_FILE_PATH), Settings.SHOW_GOAL_LOCAL != 0, Path.Combine(StartupPath, "config", Settings.GOAL_FILE_PATH));

            PrintManager = new PrintManager(this);
            GoalUpdateManager = new GoalUpdateManager(this);
            PenaltyUpdateManager = new PenaltyUpdateManager(this);
            RosterHomeUpdateManager = new RosterHomeUpdateManager(this);
            RosterAwayUpdateManager = new RosterAwayUpdateManager(this);

            this.LiveSituation = new LiveSituation();
            // The default ruleset applies until a game report is loaded.
            var rs = GametimeRuleset.DefaultRuleset;
            this.LiveSituation.SetRuleset(rs);
            this.LiveSituation.LiveSituationChanged += HandleLiveSituationHasChanged;
            this.LiveSituation.LiveSituationChangeRejected += HandleLiveSituationChangeReject;

            CheckManager = new ErrorCheckManager(this, false);
        }

        private void HandleLiveSituationChangeReject(object sender, EventArgs e)
        {

        }

        /// <summary>
        /// Copies each accepted clock change into the report, so the report carries the current
        /// time, the display text and the absolute period.
        /// </summary>
        private void HandleLiveSituationHasChanged(object sender, LiveSituation.LiveSituationEventArgs e)
        {
            if (this.Data.Gamereport == null)
                return;
            this.Data.Gamereport.gamedata.currentGameTime = e.Gametime.ToMMSS();
            this.Data.Gamereport.gamedata.currentGameTimeAsText = e.GametimeAsString;
            this.Data.Gamereport.gamedata.currentPeriod = e.Period;
        }
        #endregion
    }
}

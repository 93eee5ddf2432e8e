using e_grep.Gamereport;
using System;
using System.Collections.Generic;
using System.Security;
using Newtonsoft.Json;

namespace e_grep
{
    /// <summary>
    /// Transportklasse für die die Wertrückgabe der globalen Egrep-Settings. 
    /// </summary>
    public class EgrepSettings
    {
        /// <summary>
        /// Bitte beachten lt Doku im SM_WRTING: Es wird nur der Inhalt in die .set Datei geschrieben (Nicht die Typnamen und trennzeichen). Alle getter/setter Eigenschften zwischen:
        /// #EGREPSETTINGS_BEGIN
        /// #EGREPSETTINGS_END
        /// 
        /// Shemas/Beschreibungen/RE-Patterns für die Zeilen stehen im EgrepSettingsManager
        /// </summary>
        public DateTime? EstablishedSince { get; set; }

        public string EGREP_LANGUAGE { get; set; } = "en";

        public string PENALTY_FILE_PATH { get; set; }
        public string GOAL_FILE_PATH { get; set; }
        public string SETT_LOADSAVE_DIRECTORY { get; set; } = "xml";
        public string SETT_SEPARATOR_CHAR { get; set; } = ":";
        public int PERIOD_NUM { get; set; } = 3;
        public int PERIOD_LENGTH { get; set; } = 20;
        public int PERIOD_LENGTH_ADDSEC { get; set; } = 0;

        public int OVT_NUM { get; set; } = 1;
        public int OVT_LENGTH { get; set; } = 5;
        public int GWS_SHOTS { get; set; } = 3;
        public int SHOW_PRESENT_ONLY { get; set; } = 1;
        public string INPUT_FORMAT { get; set; } = "1";
        public bool IS_DEB { get; set; } = false;
        public int OUTPUT_FORMAT { get; set; } = 1;

        public int SHOW_PENALTY_LOCAL { get; set; } = 1;
        public int SHOW_GOAL_LOCAL { get; set; } = 1;
        public string OUTPUT_DESIGN { get; set; }
        public string SETT_LACGRP { get; set; } = "0";

        public bool SETT_DO_UPLOAD { get; set; } = false;
        public bool SETT_DO_UPLOAD_NOLIVE { get; set; } = false;
        public string LOS_WEBSERVICE_URL { get; set; }
        public string SETT_WEBSERVICE_DATAFILE { get; set; }
        public string SETT_EGA_DATAFILE { get; set; }

        public string SETT_LIVESCORE_SERVER { get; set; } = "";
        public string SETT_LIVESCORE_CUSTOMER { get; set; } = "";
        public string SETT_RSA_MODULUS { get; set; } = "";
        public string SETT_RSA_EXPONENT { get; set; } = "";

        public int SETT_TEAMA_TID { get; set; }
        public int SETT_TEAMA_THID { get; set; }
        public int SETT_TEAMB_TID { get; set; }
        public int SETT_TEAMB_THID { get; set; }

        /// <summary>
        /// Der LOS-CUSTOMER (null oder leer für keine Zensur)
        /// </summary>
        public string CustomerName { get; set; } = null;

        /// <summary>
        /// Zugriffscode. 
        /// Wenn Custommername null oder leer ist wird der Inhalt dieses Feldes ignoriert.
        /// Ansonsten wird eine Prüfung auf korrektheit des Codes gemacht bevor Daten übertragen werden
        /// </summary>
        public string AccessCode { get; set; } = null;

        public string SFS_LOCAL_SERVER { get; set; }
        public string SFS_LOCAL_USER { get; set; }
        public string SFS_LOCAL_DB { get; set; }
        public string SFS_LOCAL_PASSWD { get; set; }
        public string SFS_LOCAL_PORT { get; set; }
        public string SFS_LOCAL_EGA_LASTCHANGE { get; set; }

        public string SFS_REMOTE_SERVER { get; set; }
        public string SFS_REMOTE_USER { get; set; }
        public string SFS_REMOTE_DB { get; set; }
        public string SFS_REMOTE_PASSWD { get; set; }
        public string SFS_REMOTE_PORT { get; set; }

        public bool SETT_COUNT_SHOOTOUT_GOALS_AS_FULL { get; set; }

        public bool SETT_TIME_UPCOUNT { get; set; } = true;
        public bool SETT_TIME_WIZARD { get; set; } = true;
        [Obsolete("Wird dzt intern immer auf TRUE gesetzt")]
        public bool SETT_SERIALIZE_DATA { get; set; } = false; // Wenn TRUE dann inhalt der Dateien mir base64 serialisiert

        public bool SETT_SHOW_TCF { get; set; } = false;

        public double PLAYFIELD_LONGSIDE_METERS { get; set; } = 60.0;
        public double PLAYFIELD_SHORTSIDE_METERS { get; set; } = 30.0;

        public bool SETT_ALLOW_WSTB { get; set; } = false;
        public int SETT_NOGOALIE_MODE { get; set; } = 0;
        public int SETT_MINOR_MINUTES { get; set; } = 2;
        public int SETT_MAJOR_MINUTES { get; set; } = 5;
        public List<string> SETT_BENCH_MINOR_PENALTIES { get; set; }

        //Aus GAMEREPORT Input für die Spiel-Optionen!! (Sind spielbezogen. Aber wers braucht kann ja die Property hier auch lesen)
        public int GAME_RULESET_ISINLINE { get; set; } = 0;

        public int SETT_MIN_PLAYERS { get; set; } = 22;

        public bool SETT_SCOREKEEPER_MANDATORY { get; set; } = true;

        public bool SETT_REF_ATT_SCOREKEEPER_MANDATORY { get; set; } = false;

        public bool SETT_SMSCODE { get; set; } = true;

        public int SETT_INPUTBOXES { get; set; } = 0;
        public bool SETT_INPUTBOXES_LIVECHECK { get; set; } = false;

        public bool SETT_PENALTYWIZARD { get; set; } = true;

        public string SETT_DEFAULT_EVENT { get; set; } = "";
        public string SETT_DEFAULT_VENUE { get; set; } = "";

        [Obsolete]
        public string VAR_CURRENT_CELLVALUE { get; set; } = ""; //für SM_UPDATECLST - Bearbeiter-Funktion

        [Obsolete]
        public int VAR_CURRENT_CELL_X { get; set; } = 0; //für SM_UPDATECLST - Bearbeiter-Funktion

        [Obsolete]
        public int VAR_CURRENT_CELL_Y { get; set; } = 0; //für SM_UPDATECLST - Bearbeiter-Funktion

        [Obsolete]
        public string VAR_SOURCE_GRID { get; set; } = ""; //für SM_UPDATECLST - Bearbeiter-Funktion

        public string QUICKSAVE_FILENAME { get; set; } = "";
        public string QUICKSAVE_TIME { get; set; } = "";
        public int GR_LKG_HOME_SCORE { get; set; } = 0;
        public int GR_LKG_AWAY_SCORE { get; set; } = 0;

        public List<EgrepTableColumnSetting> TeamTableSettings { get; private set; } = new List<EgrepTableColumnSetting>();
        public List<EgrepTableColumnSetting> GoalkeeperPenaltyColumns { get; private set; } = new List<EgrepTableColumnSetting>();
        public List<string> PENALTY_RESTRICTION { get; set; } // Controls wether or not its possible to detain a person and to detain a match overall (eg. for a fine)

        public AdditionalPrintData LEAGUE_LOGO { get; set; }

        public SecureString MAGIC_COLOR { get; set; } = new SecureString();

        public EgrepSettings()
        {
            InitMagicColor();
            SETT_BENCH_MINOR_PENALTIES = new List<string>();
            PENALTY_RESTRICTION = new List<string>();
            LEAGUE_LOGO = new AdditionalPrintData();

        }

        private void InitMagicColor()
        {
            this.MAGIC_COLOR.AppendChar('P');
            this.MAGIC_COLOR.AppendChar('L');
            this.MAGIC_COLOR.AppendChar('A');
            this.MAGIC_COLOR.AppendChar('C');
            this.MAGIC_COLOR.AppendChar('E');
            this.MAGIC_COLOR.AppendChar('H');
            this.MAGIC_COLOR.AppendChar('O');
            this.MAGIC_COLOR.AppendChar('L');
            this.MAGIC_COLOR.AppendChar('D');
            this.MAGIC_COLOR.AppendChar('E');
            this.MAGIC_COLOR.AppendChar('R');
        }

        public e_grep.Gamereport.GameSettings GetGameSettings()
        {
            return new e_grep.Gamereport.GameSettings()
            {
                GWS_SHOTS = this.GWS_SHOTS,
                OVT_LENGTH = this.OVT_LENGTH,
                OVT_NUM = this.OVT_NUM,
                PERIOD_LENGTH = this.PERIOD_LENGTH,
                PERIOD_NUM = this.PERIOD_NUM,
            };
        }
    }
}

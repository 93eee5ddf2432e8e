/*
 * Shows one team's penalties as rows tagged with their clsPenalty and converts between a penalty
 * and cell text in both directions. The penalty type string holds the offence and an optional
 * reason, split at the first semicolon and shown in P04 and P08. DataOf copies a penalty's fields
 * into a PenaltyData. RaiseRowChanged starts from that copy, overwrites the fields read from the
 * cells and raises PenaltyChanged. AddGoalWizardForm uses the same copy to change only the end
 * time. Helpers below translate team offender codes and pick short or long penalty names.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;
using e_grep.ErrorCheck;
using e_grep.Gamereport;
using e_grep.UpdateManager;

namespace e_grep.ui.Controls.Penalty
{
    public class PenaltyChangedEventArgs : EventArgs
    {
        public clsPenalty Penalty { get; set; }
        public PenaltyData Data { get; set; }
    }

    /// <summary>
    /// Penalty list of one team: the P columns of the goal/penalty column settings, in the order
    /// P01 time, P02 offender, P03 minutes, P04 penalty, P05 start, P06 end, P07 served by, P08
    /// reason, so the time columns are 0, 4 and 5. Edits are reported as PenaltyChanged.
    /// </summary>
    public class PenaltyDatagridView : TaggedRowDatagridView
    {
        /// <summary>
        /// Positional pairs: each header belongs to the column name at the same index.
        /// </summary>
        private static readonly string[] DEFAULT_COLUMN_NAMES = { "P01", "P02", "P03", "P04", "P05", "P06", "P07", "P08" };
        private static readonly string[] DEFAULT_HEADERS = { "Time", "#", "Min", "Penalty", "Start", "End", "Served", "Reason" };
        private bool _useShortPenaltyNames;

        public event EventHandler<PenaltyChangedEventArgs> PenaltyChanged;

        public void InitGrid(Session session)
        {
            // P04 and P08 both list the penalty names, displayed as PenaltyDisplayMember chooses
            // when the columns are built.
            BuildColumns(session.Settings.GoalkeeperPenaltyColumns.Where(c => c.Name != null && c.Name.StartsWith("P")), DEFAULT_COLUMN_NAMES, DEFAULT_HEADERS, name =>
                name == "P04" || name == "P08" ? CreateComboColumn(session.PELROMEXNames.Penalties, PenaltyDisplayMember()) : null);
        }

        /// <summary>
        /// Short names show the code (the local text for OUTPUT_FORMAT 4), long names code and
        /// local text.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public bool UseShortPenaltyNames
        {
            get { return _useShortPenaltyNames; }
            set
            {
                _useShortPenaltyNames = value;
                // Every combo column gets the new display member, so the shown names switch
                // without rebuilding the columns.
                foreach (DataGridViewComboBoxColumn col in Columns.OfType<DataGridViewComboBoxColumn>())
                    col.DisplayMember = PenaltyDisplayMember();
            }
        }

        private string PenaltyDisplayMember()
        {
            // Read from the current session on every call.
            if (Session.Current.Settings.OUTPUT_FORMAT == 4) return "local";
            return _useShortPenaltyNames ? "pelromex" : "pelromex_local";
        }

        public void AddPenalty(clsPenalty penalty)
        {
            AddTaggedRow(penalty);
        }

        public void AddPenaltyList(List<clsPenalty> penalties)
        {
            ReplaceRows(penalties.OrderBy(p => p.gametime));
        }

        public void ReloadSinglePenalty(clsPenalty penalty)
        {
            ReloadRow(penalty);
        }

        public void DeletePenalty(clsPenalty penalty)
        {
            RemoveRow(penalty);
        }

        public void MarkErrorPenalty(PenaltiesCheckResult result)
        {
            MarkError(result.Penalty, result.FieldName);
        }

        /// <summary>
        /// Team penalties carry negative offender numbers: -2 TO, -3 HC, -4 AC, -5 TM and -10 - n
        /// for "Tn".
        /// </summary>
        private static string OffenderText(int offender)
        {
            switch (offender)
            {
                case -2: return "TO";
                case -3: return "HC";
                case -4: return "AC";
                case -5: return "TM";
            }
            // Codes at -10 and below carry a digit: -10 gives T0, -13 gives T3; every other value
            // goes to NrText.
            return offender <= -10 ? "T" + (-10 - offender) : NrText(offender);
        }

        private static int OffenderNr(string text, int fallback)
        {
            // A null cell keeps the fallback; the letter codes match after trimming and
            // upper-casing, so "to " reads as -2.
            if (text == null) return fallback;
            switch (text.Trim().ToUpper())
            {
                case "TO": return -2;
                case "HC": return -3;
                case "AC": return -4;
                case "TM": return -5;
            }
            string t = text.Trim().ToUpper();
            // Only T followed by one digit is a team code: T3 gives -13, while T12 goes to TextNr
            // like any number.
            return t.Length == 2 && t[0] == 'T' && char.IsDigit(t[1]) ? -10 - (t[1] - '0') : TextNr(text, fallback);
        }

        private static string TimeText(int seconds)
        {
            // Negative seconds mean not set and show as an empty cell.
            return seconds < 0 ? "" : GameTime.SecToMMSS(seconds);
        }

        protected override void FillRow(DataGridViewRow row)
        {
            clsPenalty p = (clsPenalty)row.Tag;
            // Split at most once, so a reason containing semicolons stays whole; a type without a
            // semicolon leaves the reason empty.
            string[] type = (p.penaltyType ?? "").Split(new[] { ';' }, 2);
            SetCell(row, "P01", TimeText(p.gametime));
            SetCell(row, "P02", OffenderText(p.offender));
            // Whole minutes only: 150 seconds shows as 2.
            SetCell(row, "P03", (p.penaltyLengthSeconds / 60).ToString());
            SetCell(row, "P04", type[0]);
            SetCell(row, "P05", TimeText(p.starttime));
            SetCell(row, "P06", TimeText(p.endtime));
            SetCell(row, "P07", NrText(p.servedBy));
            SetCell(row, "P08", type.Length > 1 ? type[1] : "");
        }

        /// <summary>
        /// The penalty's values as update data, for changing single fields of it.
        /// </summary>
        internal static PenaltyData DataOf(clsPenalty p)
        {
            string[] type = (p.penaltyType ?? "").Split(new[] { ';' }, 2);
            return new PenaltyData
            {
                id = p.id,
                offender = p.offender,
                servedBy = p.servedBy,
                isHomeTeam = p.isHomeTeam,
                gametimeSec = p.gametime,
                starttime = p.starttime,
                endtime = p.endtime,
                offence = type[0],
                offenceReason = type.Length > 1 ? type[1] : "",
                penaltyLengthSeconds = p.penaltyLengthSeconds,
                calcStartTime = p.calcStartTime,
                calcEndTime = p.calcEndTime,
                playByPlayActionID = p.playByPlayActionID,
                isCoincidentalUp = p.isCoincidentalUp,
                isCoincidentalDown = p.isCoincidentalDown,
                influencesGS = p.influencesGS,
                hasBeenAdded = p.hasBeenAdded,
                isSearchSource = p.isSearchSource,
                alreadyCountedUp = p.alreadyCountedUp,
                alreadyCountedDown = p.alreadyCountedDown,
                stufe = p.stufe,
                kombiTyp = p.kombiTyp,
                timestamp = p.timestamp,
                partNr = p.partNr
            };
        }

        /// <summary>
        /// Starts from the penalty's own values, so columns the grid does not show stay as they are.
        /// </summary>
        protected override void RaiseRowChanged(DataGridViewRow row)
        {
            clsPenalty p = (clsPenalty)row.Tag;
            PenaltyData data = DataOf(p);
            string minutes = GetCell(row, "P03");
            data.offender = OffenderNr(GetCell(row, "P02"), p.offender);
            data.servedBy = TextNr(GetCell(row, "P07"), p.servedBy);
            // Each time column keeps the penalty's value when the cell read is null, otherwise
            // converts its mm:ss text to seconds.
            data.gametimeSec = GetCell(row, "P01") == null ? p.gametime : GameTime.MMSSToSec(GetCell(row, "P01"), -1);
            data.starttime = GetCell(row, "P05") == null ? p.starttime : GameTime.MMSSToSec(GetCell(row, "P05"), -1);
            data.endtime = GetCell(row, "P06") == null ? p.endtime : GameTime.MMSSToSec(GetCell(row, "P06"), -1);
            // An edited offence or reason replaces the matching part of the split penaltyType; a
            // null read keeps it.
            data.offence = GetCell(row, "P04") ?? data.offence;
            data.offenceReason = GetCell(row, "P08") ?? data.offenceReason;
            // Minutes go back to seconds: 5 becomes 300, and text that does not parse gives 0.
            data.penaltyLengthSeconds = minutes == null ? p.penaltyLengthSeconds : int.TryParse(minutes, out int m) ? m * 60 : 0;
            PenaltyChanged?.Invoke(this, new PenaltyChangedEventArgs { Penalty = p, Data = data });
        }
    }
}

/*
 * Holds one penalty entry collected by a wizard: raw jersey and name strings for offender and
 * server, plus display text and a jersey number derived from them.
 */
namespace e_grep.Wizards
{
    using e_grep.Gamereport;

    public class NewPenaltyEntry
    {
        public string TeamName { get; set; }

        public GameTime Gametime { get; set; }

        public string OffenderJerseyNumber { get; set; }

        /// <summary>
        /// TryParse yields 0 for null, empty or non-numeric text, so "07" gives 7 while "TO" or ""
        /// gives 0.
        /// </summary>
        public int OffenderJerseyNumberAsInteger
        {
            get
            {
                var output = 0;
                return int.TryParse(OffenderJerseyNumber, out output) ? output : 0;
            }
        }

        public string OffenderPlayerName { get; set; }

        /// <summary>
        /// Adds "#" only for a non-empty jersey other than "TO": "12" gives "#12 Name", "TO" gives
        /// "TO Name", and an empty jersey gives " Name" with a leading space.
        /// </summary>
        public string DisplayOffenderName
        {
            get
            {
                var spacer = !string.IsNullOrEmpty(OffenderJerseyNumber) && OffenderJerseyNumber != "TO" ? "#" : "";
                return spacer + OffenderJerseyNumber + " " + OffenderPlayerName;
            }
        }

        public int PenaltyLengthInSeconds { get; set; }

        public string DisplayString { get; set; }

        public string Offence { get; set; }

        public string OffenceReason { get; set; }

        public string ServedByJerseyNumber { get; set; }

        public string ServedByPlayerName { get; set; }

        /// <summary>
        /// Follows the same prefix rule as DisplayOffenderName, applied to the serving player.
        /// </summary>
        public string DisplayServedByName
        {
            get
            {
                var spacer = !string.IsNullOrEmpty(ServedByJerseyNumber) && ServedByJerseyNumber != "TO" ? "#" : "";
                return spacer + ServedByJerseyNumber + " " + ServedByPlayerName;
            }
        }

        public bool AgainstHomeTeam { get; set; }

        public string PenaltyType { get; set; }
    }
}

using System;

namespace EvsaRen
{
    /// <summary>
    /// Like the entity classes, this type is marked serializable, as is the report package
    /// that holds it.
    /// </summary>
    [Serializable]
    public class PlayerData
    {
        /// <summary>
        /// Null when no jersey number is known; LineupLine and CareerId are plain ints and default
        /// to 0 when unset.
        /// </summary>
        public int? JerseyNr { get; set; }

        public string Lastname { get; set; }

        public string Firstname { get; set; }

        public string Middlename { get; set; }

        public int Id { get; set; }

        public int? PositionId { get; set; }

        public int LineupLine { get; set; }

        public DateTime? Birthdate { get; set; }

        public string Captain { get; set; }

        public string Rulename { get; set; }

        public string LicenseNr { get; set; }

        public int CareerId { get; set; }

        public string AdditionalInformation { get; set; }

        public bool IsStartingPlayer { get; set; }
    }
}

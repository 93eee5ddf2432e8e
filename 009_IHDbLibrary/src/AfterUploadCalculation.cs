/*
 * Holds a calculation entry scoped by optional league, division, conference and game day, with an
 * active flag and a string of combined division ids.
 */
namespace IHDbLibrary
{
    using System;

    [Serializable]
    public class AfterUploadCalculation
    {
        public int Id { get; set; }

        public Nullable<int> LeagueId { get; set; }

        public Nullable<int> DivisionId { get; set; }

        public Nullable<int> ConferenceId { get; set; }

        public Nullable<int> GameDay { get; set; }

        public Nullable<int> StatusLevel { get; set; }

        public bool IsCombination { get; set; }

        public string CombinationDivIds { get; set; }

        public bool IsActive { get; set; }

        /// <summary>
        /// Division and Division1 are two separate relationships to Division.
        /// </summary>
        public virtual Division Division { get; set; }

        public virtual Division Division1 { get; set; }

        public virtual League League { get; set; }
    }
}

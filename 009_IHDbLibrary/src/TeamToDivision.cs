/*
 * Links a team to a division and carries integer values for that pairing: Bonuspunkte, three
 * modifiers, EncounterTeamStatus and GamesWon.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public class TeamToDivision
    {
        #region Primitive Properties
    
        public int Id
        {
            get;
            set;
        }

        public int TeamId
        {
            get;
            set;
        }

        public int DivisionId
        {
            get;
            set;
        }

        /// <summary>
        /// Every value here is a non-nullable int, so a new row reads 0 for each. Nothing in this
        /// class bounds them, so negative modifiers are kept as stored.
        /// </summary>
        public int Bonuspunkte
        {
            get;
            set;
        }

        public int PointsModifier
        {
            get;
            set;
        }

        public int GoalsForModifier
        {
            get;
            set;
        }

        public int GoalsAgainstModifier
        {
            get;
            set;
        }

        public int EncounterTeamStatus
        {
            get;
            set;
        }

        public int GamesWon
        {
            get;
            set;
        }
        #endregion

        #region Navigation Properties
    
        public virtual Team Team
        {
            get;
            set;
        }

        public virtual Division Division
        {
            get;
            set;
        }

        #endregion

    }
}

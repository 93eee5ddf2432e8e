/*
 * Names a team trophy and holds the set of TrophyToTeam rows that award it; the constructor starts
 * that set empty, so it is not null after construction.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public class TeamTrophy
    {
        public TeamTrophy()
        {
            TrophyToTeam = new HashSet<TrophyToTeam>();
        }

        public int Id
        {
            get;
            set;
        }
    
        public string Name
        {
            get;
            set;
        }

        public virtual ICollection<TrophyToTeam> TrophyToTeam
        {
            get;
            set;
        }
    }
}

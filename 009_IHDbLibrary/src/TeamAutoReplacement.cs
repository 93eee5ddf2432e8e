/*
 * Describes one replacement rule that links a source division and rank to a destination division
 * and team, all as nullable ids. Division and Division1 are two references of the same type. This
 * class does not tie either of them to SourceDivisionId or DestinationDivisionId, so callers must
 * keep them consistent.
 */
using System;
// ReSharper disable InconsistentNaming

namespace IHDbLibrary
{
    [Serializable]
    public class TeamAutoReplacement
    {
        #region Primitive Properties

        public int Id
        {
            get;
            set;
        }

        public Nullable<int> SourceDivisionId
        {
            get;
            set;
        }

        public Nullable<int> SourceRank
        {
            get;
            set;
        }

        public Nullable<int> DestinationDivisionId
        {
            get;
            set;
        }

        public Nullable<int> DestinationTeamId
        {
            get;
            set;
        }

        #endregion

        #region Navigation Properties

        public virtual Division Division
        {
            get;
            set;
        }
        public virtual Division Division1
        {
            get;
            set;
        }
        public virtual Team Team
        {
            get;
            set;
        }

        #endregion

    }
}

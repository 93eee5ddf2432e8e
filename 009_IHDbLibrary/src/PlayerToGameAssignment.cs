/*
 * Assigns a person to a game for a team with lineup text and a role, tracking who created,
 * modified and referee-checked the entry and when.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class PlayerToGameAssignment
    {
        public int Id { get; set; }
        public Nullable<int> PersonId { get; set; }
        public Nullable<int> GameId { get; set; }
        public Nullable<int> TeamId { get; set; }
        public string LineupData { get; set; }
        public Nullable<System.DateTime> CreatedAt { get; set; }
        public Nullable<int> CreatedBy { get; set; }
        public Nullable<System.DateTime> ModifiedAt { get; set; }
        public Nullable<int> ModifiedBy { get; set; }
        public Nullable<System.DateTime> RefereeCheckAt { get; set; }
        public Nullable<int> RefereeCheckBy { get; set; }
        /// <summary>
        /// IsConfirmed starts false. CreatedBy, ModifiedBy and RefereeCheckBy sit beside Account,
        /// Account1 and Account2, and this class does not say which reference matches which id.
        /// </summary>
        public bool IsConfirmed { get; set; }
        public string LineupRole { get; set; }
    
        public virtual Account Account { get; set; }
        public virtual Account Account1 { get; set; }
        public virtual Account Account2 { get; set; }
        public virtual Game Game { get; set; }
        public virtual Person Person { get; set; }
        public virtual Team Team { get; set; }
    }
}

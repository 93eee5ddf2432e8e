/*
 * GameStatus stores one status entry for a game with an optional ValidFrom to ValidUntil window, a
 * change time, a face-check token per side, home and away acceptance of supplementary reports, and
 * whether each roster is public. Game holds a collection of these, so a game can have several
 * status rows, and nothing here stops their windows from overlapping.
 */
namespace IHDbLibrary
{
    using System;
    
    [Serializable]
    public class GameStatus
    {
        public int Id { get; set; }
        public Nullable<int> GameId { get; set; }
        public string Status { get; set; }
        public Nullable<System.DateTime> ValidFrom { get; set; }
        public Nullable<System.DateTime> ValidUntil { get; set; }
        public Nullable<System.DateTime> ChangedAt { get; set; }
        public Nullable<System.Guid> FacecheckTokenHome { get; set; }
        public Nullable<System.Guid> FacecheckTokenAway { get; set; }
        public Nullable<System.DateTime> SupplementaryAcceptedByHomeAt { get; set; }
        public string SupplementaryAcceptedByHomeBy { get; set; }
        public Nullable<System.DateTime> SupplementaryAcceptedByAwayAt { get; set; }
        public string SupplementaryAcceptedByAwayBy { get; set; }
        public bool HomeRosterIsPublic { get; set; }
        public bool AwayRosterIsPublic { get; set; }
    
        public virtual Game Game { get; set; }
    }
}

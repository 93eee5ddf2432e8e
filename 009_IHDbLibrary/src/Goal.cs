/*
 * Records one goal in a game: who scored and assisted, the team, when it fell, the players on the
 * ice for each side, and shot details. The time appears both as GametimeSek and as Period, Minu
 * and Seku, and nothing here keeps the two forms in step.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class Goal
    {
        public int Id { get; set; }
        /// <summary>
        /// ScorerId, AssistId and Assist2Id sit beside the Person, Person1 and Person2 references,
        /// but this class does not say which reference belongs to which id.
        /// </summary>
        public Nullable<int> ScorerId { get; set; }
        public Nullable<int> AssistId { get; set; }
        public Nullable<int> Assist2Id { get; set; }
        public Nullable<int> GameId { get; set; }
        public Nullable<int> TeamId { get; set; }
        public Nullable<int> GametimeSek { get; set; }
        public Nullable<int> Minu { get; set; }
        public Nullable<int> Seku { get; set; }
        public Nullable<int> GameStrength { get; set; }
        public Nullable<int> IsEmptyNet { get; set; }
        public Nullable<int> IsPenaltyShot { get; set; }
        public Nullable<int> IsEigentor { get; set; }
        /// <summary>
        /// Six positive and six negative slots hold player ids with no navigation properties;
        /// nothing here checks that they are distinct or filled in order.
        /// </summary>
        public Nullable<int> PositiveP1 { get; set; }
        public Nullable<int> PositiveP2 { get; set; }
        public Nullable<int> PositiveP3 { get; set; }
        public Nullable<int> PositiveP4 { get; set; }
        public Nullable<int> PositiveP5 { get; set; }
        public Nullable<int> PositiveP6 { get; set; }
        public Nullable<int> NegativeP1 { get; set; }
        public Nullable<int> NegativeP2 { get; set; }
        public Nullable<int> NegativeP3 { get; set; }
        public Nullable<int> NegativeP4 { get; set; }
        public Nullable<int> NegativeP5 { get; set; }
        public Nullable<int> NegativeP6 { get; set; }
        /// <summary>
        /// OpposingGoalkeeper is a bare id with no Person reference of its own.
        /// </summary>
        public Nullable<int> OpposingGoalkeeper { get; set; }
        public Nullable<int> ShotType { get; set; }
        public Nullable<int> NetArea { get; set; }
        public Nullable<int> RinkZone { get; set; }
        public Nullable<int> GameActionId { get; set; }
        public Nullable<decimal> ScoringDistance { get; set; }
        public string NewScore { get; set; }
        public Nullable<int> IsGameWinningGoal { get; set; }
        public Nullable<int> IsGameTieingGoal { get; set; }
        public Nullable<int> Period { get; set; }
        public string YoutubeURL { get; set; }
    
        public virtual Person Person { get; set; }
        public virtual Person Person1 { get; set; }
        public virtual Person Person2 { get; set; }
        public virtual Team Team { get; set; }
        public virtual Game Game { get; set; }
    }
}

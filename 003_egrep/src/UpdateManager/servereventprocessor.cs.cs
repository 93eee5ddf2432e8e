namespace e_grep.UpdateManager
{
    /// <summary>
    /// Goal event data. Ids, jersey numbers and flags are plain properties with no checks, so any
    /// value the sender supplies is stored as it is.
    /// </summary>
    public class GoalData
    {
        #region Public Properties

        /// <summary>
        /// Game time of the goal in seconds.
        /// </summary>
        public int gametimeSec { get; set; }

        /// <summary>
        ///     Id of player scoring the goal
        /// </summary>
        public int scoredBy { get; set; }

        /// <summary>
        ///     Id of player assisting the goal
        /// </summary>
        public int assistBy { get; set; }

        /// <summary>
        ///     Id of player assisting the goal
        /// </summary>
        public int assist2By { get; set; }

        /// <summary>
        ///     Indicates that the goal was shot into an empty net
        /// </summary>
        public bool isEmptyNet { get; set; }

        /// <summary>
        ///     Indicates wether the goal was a penalty
        /// </summary>
        public bool isPShot { get; set; }

        /// <summary>
        ///     Gamestrength at the time the goal was scored
        /// </summary>
        public int gameStrength { get; set; }

        /// <summary>
        ///     Indicates wether the goal was scored by the home-team
        /// </summary>
        public bool scoredByHomeTeam { get; set; }

        /// <summary>
        ///     Jersey number of player on ice for extra strength
        /// </summary>
        public int pp1 { get; set; }

        /// <summary>
        ///     Jersey number of player on ice for extra strength
        /// </summary>
        public int pp2 { get; set; }

        /// <summary>
        ///     Jersey number of player on ice for extra strength
        /// </summary>
        public int pp3 { get; set; }

        /// <summary>
        ///     Jersey number of player on ice for extra strength
        /// </summary>
        public int pp4 { get; set; }

        /// <summary>
        ///     Jersey number of player on ice for extra strength
        /// </summary>
        public int pp5 { get; set; }

        /// <summary>
        ///     Jersey number of player on ice for extra strength
        /// </summary>
        public int pp6 { get; set; }

        /// <summary>
        ///     Jersey number of player on ice for penalty
        /// </summary>
        public int np1 { get; set; }

        /// <summary>
        ///     Jersey number of player on ice for penalty
        /// </summary>
        public int np2 { get; set; }

        /// <summary>
        ///     Jersey number of player on ice for penalty
        /// </summary>
        public int np3 { get; set; }

        /// <summary>
        ///     Jersey number of player on ice for penalty
        /// </summary>
        public int np4 { get; set; }

        /// <summary>
        ///     Jersey number of player on ice for penalty
        /// </summary>
        public int np5 { get; set; }

        /// <summary>
        ///     Jersey number of player on ice for penalty
        /// </summary>
        public int np6 { get; set; }

        #endregion
    }


  
}

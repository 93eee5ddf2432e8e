namespace e_grep.ui.Controls.Goal
{
    /// <summary>
    /// The goal entry that the quick line hands to the goal wizard and gets back from it. Jersey
    /// numbers stay text as typed.
    /// </summary>
    public class AddGoalWizardDataPackage
    {
        public string gametimeRelative { get; set; }
        public string gametimeAbsolute { get; set; }
        public string scorer { get; set; }
        public string firstAssist { get; set; }
        public string secondAssist { get; set; }
        public bool isAwardedGoal { get; set; }
        public bool isEmptyNet { get; set; }
        public bool isPenaltyShot { get; set; }
        public int gamestrength { get; set; }
    }
}

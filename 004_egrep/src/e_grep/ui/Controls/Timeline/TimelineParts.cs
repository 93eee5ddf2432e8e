using System.Windows.Forms;

namespace e_grep.ui.Controls.Timeline {
    /// <summary>
    /// None is 0, the default of an unset value, so it stands for no phase.
    /// </summary>
    public enum TimelineParts {
        None,
        WarmUp,
        PreGame,
        EndGame,
        Period,
        Break,
        Overtime,
        Shootout,
        // Names the VB main form in 002 uses for the same parts; ZOOMED marks no block.
        GamePart = Period, GamePartBreak = Break, OvertimePart = Overtime, ShootoutPart = Shootout, GameEnd = EndGame, ZOOMED = None
    }
}

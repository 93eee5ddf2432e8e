// Stand-in for the FontAwesome.Sharp library (IconButton, IconChar, IconFont), which no served
// package offers: only the members that parts 002 and 004 call. It draws no glyphs; the button
// shows its Text like a plain Button.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace FontAwesome.Sharp
{
    /// <summary>
    /// Font Awesome icons by name; each value is the icon's code point, so designer casts of
    /// numbers such as CType(62194, IconChar) name the same icons.
    /// </summary>
    public enum IconChar
    {
        None = 0,
        AngleDoubleLeft = 0xf100,
        AngleDoubleRight = 0xf101,
        Ban = 0xf05e,
        BookOpenReader = 0xf5da,
        Bullseye = 0xf140,
        Check = 0xf00c,
        Cogs = 0xf085,
        Eye = 0xf06e,
        EyeSlash = 0xf070,
        File = 0xf15b,
        FileAlt = 0xf15c,
        FileImport = 0xf56f,
        Fire = 0xf06d,
        FlagCheckered = 0xf11e,
        Forward = 0xf04e,
        ForwardFast = 0xf050,
        ForwardStep = 0xf051,
        GripLines = 0xf7a4,
        Hand = 0xf256,
        Highlighter = 0xf591,
        History = 0xf1da,
        HockeyPuck = 0xf453,
        HourglassHalf = 0xf252,
        InfoCircle = 0xf05a,
        Link = 0xf0c1,
        PlaneDeparture = 0xf5b0,
        Play = 0xf04b,
        PlusCircle = 0xf055,
        PowerOff = 0xf011,
        Save = 0xf0c7,
        Stopwatch = 0xf2f2,
        Sync = 0xf021,
        SyncAlt = 0xf2f1,
        Times = 0xf00d,
        Trash = 0xf1f8,
        Upload = 0xf093,
        UserFriends = 0xf500,
        Xmark = 0xf00d
    }

    public enum IconFont
    {
        Auto,
        Solid
    }

    public class IconButton : Button
    {
        [DefaultValue(IconChar.None)]
        public IconChar IconChar { get; set; } = IconChar.None;

        public Color IconColor { get; set; } = Color.Black;

        [DefaultValue(IconFont.Auto)]
        public IconFont IconFont { get; set; } = IconFont.Auto;

        [DefaultValue(48)]
        public int IconSize { get; set; } = 48;
    }
}

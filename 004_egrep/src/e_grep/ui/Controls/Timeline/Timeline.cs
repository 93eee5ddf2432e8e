/*
 * Draws a horizontal bar of game segments (warm-up, pre-game, periods separated by breaks,
 * overtimes, shootout, end-game) and raises an event naming the segment the user clicks. Every
 * segment lives in the shared blocks list. Changes to game settings or labels rebuild that list
 * with CreateBlocks, position it with LayoutBlocks and flag it with UpdateBlockState, in that
 * order, because each step reads what the previous one wrote. State changes only redo the flags,
 * and colour or hover changes only repaint. OnPaint then walks the same list left to right.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace e_grep.ui.Controls.Timeline
{
    /// <summary>
    /// Owner-drawn control. All geometry is derived from ClientRectangle and Padding on each
    /// access, so only the per-block StartX and Width are cached, and those must be refreshed after
    /// any size change.
    /// </summary>
    public class Timeline : Control
    {
        /// <summary>
        /// Paired with _activePart to pick the active block. It uses the blocks' zero-based
        /// PartNumber, so 0 selects the first period, whose label shows "1" by default.
        /// </summary>
        private int _activePartNumber;
        /// <summary>
        /// Block currently under the mouse, or null when the pointer is over a gap, the label strip
        /// or the padding; it is drawn with a drop shadow.
        /// </summary>
        private TimelineBlock _hoverBlock;
        private Color _activePeriodColor = Color.DarkGreen;
        private Color _activeFuturePeriodColor = Color.White;
        [DefaultValue(typeof(Color), "DarkGreen")] private Color _inactivePastPeriodColor = Color.DarkGreen;
        private Color _inactiveFuturePeriodColor = Color.White;
        private Color _activeBreakColor = Color.Red;
        private Color _inactiveBreakColor = Color.Gray;
        private Color _inactiveLabelColor = Color.LightGray;
        private bool _showLabels = true;
        private string _warmupLabel = "WarmUp";
        private string _pregameLabel = "Pre-Game";
        private string _endgameLabel = "End-Game";
        private string _periodLabel = "{0}";
        private string _overtimeLabel = "OT";
        private string _shootoutLabel = "SO";
        private int _blockGap = 5;
        private int _breakWidth = 30;
        private int _startEndWidth = 35;
        private int _shootoutWidth = 45;
        private int _periodCount = 3;
        private int _periodDurationSeconds = 1200;
        private int _overtimeCount = 1;
        private int _overtimeDurationSeconds = 300;
        private bool _showStartEndBlock = true;
        private bool _hasShootout = true;
        private TimelineParts _activePart = TimelineParts.None;
        /// <summary>
        /// Elapsed time in the active period or overtime. DrawPeriodBlock turns it into the filled
        /// share of that block.
        /// </summary>
        private int _secondsInCurrentPart = 0;
        /// <summary>
        /// Ordered left to right exactly as drawn. It is replaced wholesale by CreateBlocks, so any
        /// block reference held across a rebuild (such as _hoverBlock) no longer belongs to the
        /// list.
        /// </summary>
        private List<TimelineBlock> blocks = new List<TimelineBlock>();

        public Timeline()
        {
            // Opaque stops the background erase, so OnPaint must fill BackColor itself.
            // AllPaintingInWmPaint with OptimizedDoubleBuffer draws off-screen to avoid flicker,
            // and ResizeRedraw repaints the whole control on every size change.
            SetStyle(ControlStyles.AllPaintingInWmPaint, true);
            SetStyle(ControlStyles.UserPaint, true);
            SetStyle(ControlStyles.Opaque, true);
            SetStyle(ControlStyles.OptimizedDoubleBuffer, true);
            SetStyle(ControlStyles.ResizeRedraw, true);
            SetStyle(ControlStyles.UserMouse, true);
            // Label height comes first because BlockHeight, and therefore every block rectangle
            // and hit test, subtracts it when labels are shown. The block list must then exist
            // before it can be positioned and flagged.
            CalcLabelHeight();
            CreateBlocks();
            LayoutBlocks();
            UpdateBlockState();
        }

        #region Properties

        /// <summary>
        /// Pixel height of one line of label text in the current Font, set by CalcLabelHeight. It
        /// reserves the strip below the bar when ShowLabels is true.
        /// </summary>
        protected Int32 LabelHeight { get; set; } = 0;

        [Category("Farben")]
        [Description("Farbe für das aktive Drittel, vergangene Zeit")]
        [DefaultValue(typeof(Color), "DarkGreen")]
        public Color ActivePastPeriodColor
        {
            get { return _activePeriodColor; }
            set
            {
                if (value != _activePeriodColor)
                {
                    _activePeriodColor = value;
                    // Colours are read only while painting, so a repaint is enough; no block needs
                    // rebuilding.
                    InvalidateColors();
                }
            }
        }

        [Category("Farben")]
        [Description("Farbe für das aktive Drittel, zukünftige Zeit")]
        [DefaultValue(typeof(Color), "White")]
        public Color ActiveFuturePeriodColor
        {
            get { return _activeFuturePeriodColor; }
            set
            {
                if (value != _activeFuturePeriodColor)
                {
                    _activeFuturePeriodColor = value;
                    InvalidateColors();
                }
            }
        }

        [Category("Farben")]
        public Color InactivePastPeriodColor
        {
            get { return _inactivePastPeriodColor; }
            set
            {
                if (value != _inactivePastPeriodColor)
                {
                    _inactivePastPeriodColor = value;
                    InvalidateColors();
                }
            }
        }

        [Category("Farben")]
        [DefaultValue(typeof(Color), "White")]
        public Color InactiveFuturePeriodColor
        {
            get { return _inactiveFuturePeriodColor; }
            set
            {
                if (value != _inactiveFuturePeriodColor)
                {
                    _inactiveFuturePeriodColor = value;
                    InvalidateColors();
                }
            }
        }

        [Category("Farben")]
        [DefaultValue(typeof(Color), "Red")]
        public Color ActiveBreakColor
        {
            get { return _activeBreakColor; }
            set
            {
                if (value != _activeBreakColor)
                {
                    _activeBreakColor = value;
                    InvalidateColors();
                }
            }
        }

        [Category("Farben")]
        [DefaultValue(typeof(Color), "Gray")]
        public Color InactiveBreakColor
        {
            get { return _inactiveBreakColor; }
            set
            {
                if (value != _inactiveBreakColor)
                {
                    _inactiveBreakColor = value;
                    InvalidateColors();
                }
            }
        }
        [Category("Farben")]
        [DefaultValue(typeof(Color), "LightGray")]
        public Color InactiveLabelColor
        {
            get { return _inactiveLabelColor; }
            set
            {
                if (value != _inactiveLabelColor)
                {
                    _inactiveLabelColor = value;
                    InvalidateColors();
                }
            }
        }
        #endregion

        #region Labels
        [Category("Block-Labels")]
        [Description("Sollen Labels unter der Zeitleiste angezeigt werden")]
        [DefaultValue(true)]
        public bool ShowLabels
        {
            get { return _showLabels; }
            set
            {
                // Toggling labels changes BlockHeight, so the labels path also recomputes sizes
                // and rebuilds the blocks.
                if (!value.Equals(_showLabels))
                {
                    _showLabels = value;
                    InvalidateLabels();
                }
            }
        }

        [Category("Block-Labels")]
        [DefaultValue("WarmUp")]
        public string WarmUpLabel
        {
            get { return _warmupLabel; }
            set
            {
                if (value != _warmupLabel)
                {
                    _warmupLabel = value;
                    // Label text is copied into each block when it is created, so a text change
                    // must rebuild the list before the new text can appear.
                    InvalidateLabels();
                }
            }
        }

        [Category("Block-Labels")]
        [DefaultValue("Pre-Game")]
        public string PreGameLabel
        {
            get { return _pregameLabel; }
            set
            {
                if (value != _pregameLabel)
                {
                    _pregameLabel = value;
                    InvalidateLabels();
                }
            }
        }

        [Category("Block-Labels")]
        [DefaultValue("End-Game")]
        public string EndGameLabel
        {
            get { return _endgameLabel; }
            set
            {
                if (value != _endgameLabel)
                {
                    _endgameLabel = value;
                    InvalidateLabels();
                }
            }
        }

        [Category("Block-Labels")]
        [DefaultValue("{0}")]
        public string PeriodLabel
        {
            get { return _periodLabel; }
            set
            {
                if (value != _periodLabel)
                {
                    _periodLabel = value;
                    InvalidateLabels();
                }
            }
        }

        [Category("Block-Labels")]
        [DefaultValue("OT")]
        public string OvertimeLabel
        {
            get { return _overtimeLabel; }
            set
            {
                if (value != _overtimeLabel)
                {
                    _overtimeLabel = value;
                    InvalidateLabels();
                }
            }
        }

        [Category("Block-Labels")]
        [DefaultValue("SO")]
        public string ShootoutLabel
        {
            get { return _shootoutLabel; }
            set
            {
                if (value != _shootoutLabel)
                {
                    _shootoutLabel = value;
                    InvalidateLabels();
                }
            }
        }
        protected override void OnFontChanged(EventArgs e)
        {
            base.OnFontChanged(e);
            // A new font changes the measured LabelHeight and therefore the bar height, so it
            // takes the same full rebuild as a label change.
            InvalidateLabels();
        }
        #endregion

        #region Layout

        [Category("Timeline-Layout")]
        [DefaultValue(5)]
        [Description("Der Abstand zwischen den einzelnen Blöcken in Pixeln")]
        public Int32 BlockGap
        {
            get { return _blockGap; }
            set
            {
                if (!value.Equals(_blockGap))
                {
                    _blockGap = value;
                    // Gap and width settings feed TimeWidth and the x positions, so the blocks are
                    // rebuilt and laid out again.
                    InvalidateLayout();
                }
            }
        }

        [Category("Timeline-Layout")]
        [DefaultValue(30)]
        [Description("Die Breite für den Pausenblock in Pixeln")]
        public Int32 BreakWidth
        {
            get { return _breakWidth; }
            set
            {
                if (!value.Equals(_breakWidth))
                {
                    _breakWidth = value;
                    InvalidateLayout();
                }
            }
        }

        [Category("Timeline-Layout")]
        [DefaultValue(35)]
        [Description("Die Breite des Start- und End-Blockes")]
        public Int32 StartEndWidth
        {
            get { return _startEndWidth; }
            set
            {
                if (!value.Equals(_startEndWidth))
                {
                    _startEndWidth = value;
                    InvalidateLayout();
                }
            }
        }

        [Category("Timeline-Layout")]
        [DefaultValue(45)]
        [Description("Die Breite des Shootout-Blocks")]
        public Int32 ShootoutWidth
        {
            get { return _shootoutWidth; }
            set
            {
                if (!value.Equals(_shootoutWidth))
                {
                    _shootoutWidth = value;
                    InvalidateLayout();
                }
            }
        }
        #endregion

        #region Gamesettings

        [Category("Gamesettings")]
        public Int32 PeriodCount
        {
            get { return _periodCount; }
            set
            {
                if (!_periodCount.Equals(value))
                {
                    _periodCount = value;
                    // A different period count changes how many blocks exist, so the list is
                    // recreated rather than just resized.
                    InvalidateLayout();
                }
            }
        }

        [Category("Gamesettings")]
        [DefaultValue(1200)]
        public Int32 PeriodDurationSeconds
        {
            get { return _periodDurationSeconds; }
            set
            {
                if (!value.Equals(_periodDurationSeconds))
                {
                    _periodDurationSeconds = value;
                    InvalidateLayout();
                }
            }
        }

        [Category("Gamesettings")]
        public Int32 OvertimeCount
        {
            get { return _overtimeCount; }
            set
            {
                if (!value.Equals(_overtimeCount))
                {
                    _overtimeCount = value;
                    InvalidateLayout();
                }
            }
        }

        [Category("Gamesettings")]
        [DefaultValue(300)]
        public Int32 OvertimeDurationSeconds
        {
            get { return _overtimeDurationSeconds; }
            set
            {
                if (!value.Equals(_overtimeDurationSeconds))
                {
                    _overtimeDurationSeconds = value;
                    InvalidateLayout();
                }
            }
        }

        [Category("Gamesettings")]
        [DefaultValue(true)]
        [Description("Sollen Start- und Endblock angezeigt werden")]
        public bool ShowStartEndBlock
        {
            get { return _showStartEndBlock; }
            set
            {
                if (!value.Equals(_showStartEndBlock))
                {
                    _showStartEndBlock = value;
                    // Hiding start and end removes the warm-up and end-game blocks from the list.
                    // The pre-game block stays.
                    InvalidateLayout();
                }
            }
        }

        [Category("Gamesettings")]
        [DefaultValue(true)]
        public bool HasShootout
        {
            get { return _hasShootout; }
            set
            {
                if (!value.Equals(_hasShootout))
                {
                    _hasShootout = value;
                    // Adds or removes the shootout block at the end of the list, just before
                    // end-game.
                    InvalidateLayout();
                }
            }
        }

        /// <summary>
        /// Zero or a negative OvertimeCount means no overtime blocks and no breaks before them.
        /// </summary>
        protected bool HasOvertime { get => OvertimeCount > 0; }
        /// <summary>
        /// One break between each pair of periods plus one before each overtime. Example: 3 periods
        /// and 1 OT give 3 + 1 - 1 = 3 breaks, which matches the Break blocks CreateBlocks adds.
        /// </summary>
        protected Int32 BreakCount { get => PeriodCount + OvertimeCount - 1; }

        #endregion

        #region State

        [Category("Timeline-State")]
        [DefaultValue(TimelineParts.None)]
        public TimelineParts ActivePart
        {
            get { return _activePart; }
            set
            {
                if (!value.Equals(_activePart))
                {
                    _activePart = value;
                    // Only the active/future flags depend on this, so the layout is left alone.
                    InvalidateState();
                }
            }
        }

        [Category("Timeline-State")]
        [DefaultValue(0)]
        [Description("Die Nummer des aktiven Drittels/Pause/Overtime")]
        public Int32 ActivePartNumber
        {
            get { return _activePartNumber; }
            set
            {
                if (!value.Equals(_activePartNumber))
                {
                    _activePartNumber = value;
                    // Breaks are numbered on from 0 across both loops in CreateBlocks. With 3
                    // periods and 1 OT, break 0 and break 1 sit between periods and break 2 sits
                    // before the overtime.
                    InvalidateState();
                }
            }
        }

        [DefaultValue(0)]
        [Category("Timeline-State")]
        [Description("Die Sekunden, die im aktuellen Drittel/der aktuellen OT vergangen sind")]
        public Int32 SecondsInCurrentPart
        {
            get { return _secondsInCurrentPart; }
            set
            {
                if (!value.Equals(_secondsInCurrentPart))
                {
                    _secondsInCurrentPart = value;
                    // Only the active block's fill changes. UpdateBlockState runs anyway and
                    // yields the same flags as before.
                    InvalidateState();
                }
            }
        }
        #endregion

        #region Calculate Values

        /// <summary>
        /// Die X-Koordinate, ab der die Zeitleiste beginnt
        /// </summary>
        protected Int32 RegionStartX { get => Padding.Left; }
        /// <summary>
        /// Der Abstand zwischen Zeitleiste und Labels
        /// </summary>
        protected Int32 LabelGap { get => 5; }
        /// <summary>
        /// Die verfügbare Breite für die Zeitleiste
        /// </summary>
        protected Int32 RegionWidth { get => ClientRectangle.Width - Padding.Left - Padding.Right; }
        /// <summary>
        /// Die Höhe der Zeitleiste
        /// </summary>
        protected Int32 BlockHeight
        {
            // Whole client height minus vertical padding. When labels are shown it also loses the
            // label line and its gap. Example: height 60, padding 5/5, LabelHeight 15 gives 60 -
            // 10 - 20 = 30.
            get => ClientRectangle.Height - Padding.Top - Padding.Bottom - (ShowLabels ? LabelHeight + LabelGap : 0);
        }
        /// <summary>
        /// Die Y-Koordinate, ab der Labels beginnen
        /// </summary>
        protected Int32 LabelTop { get => Padding.Top + BlockHeight + LabelGap; }
        /// <summary>
        /// Liefert das Rechteck für den Block
        /// </summary>
        protected Rectangle BlockRect(Int32 x, Int32 width) => new Rectangle(x, Padding.Top, width, BlockHeight);

        #region Width Calculations

        /// <summary>
        /// Only the width left over after this subtraction is divided among periods and overtimes,
        /// in proportion to their durations.
        /// </summary>
        protected Int32 TimeWidth
        {
            // Space left for timed blocks after all fixed-width blocks and their gaps. Each break
            // costs a gap on both sides plus BreakWidth. The start/end term counts three fixed
            // blocks (warm-up, pre-game, end-game) when shown, else only pre-game, which is always
            // created. The final 2 pixels keep the right border of the last block inside the
            // region. Example: width 800, 3 periods, 1 OT, shootout, start/end shown gives 800 -
            // 3*40 - 50 - 120 - 2 = 508.
            get => RegionWidth - BreakCount * (2 * BlockGap + BreakWidth) - (HasShootout ? ShootoutWidth + BlockGap : 0) - (ShowStartEndBlock ? 3 : 1) * (StartEndWidth + BlockGap) - 2;
        }
        /// <summary>
        /// Gibt die Breite der Timeline für eine Periode an 
        /// </summary>
        protected Int32 PeriodWidth
        {
            // Integer arithmetic, with the multiply done before the divide so small widths are not
            // lost. Example: TimeWidth 508, three 1200-second periods and one 300-second OT: 508 *
            // 1200 / 3900 = 156.
            get => TimeWidth * PeriodDurationSeconds / (PeriodCount * PeriodDurationSeconds + OvertimeCount * OvertimeDurationSeconds);
        }
        /// <summary>
        /// Gibt die Breite der Timeline für eine OT-Periode an 
        /// </summary>
        protected Int32 OvertimeWidth
        {
            // Same proportional split as PeriodWidth. With the example numbers 508 * 300 / 3900 =
            // 39, so 3 * 156 + 39 = 507 pixels are used and the truncation leaves 1 pixel.
            get => TimeWidth * OvertimeDurationSeconds / (PeriodCount * PeriodDurationSeconds + OvertimeCount * OvertimeDurationSeconds);
        }

        #endregion

        #endregion

        private void CreateBlocks()
        {
            // A new list rather than Clear, so the rebuild never edits blocks that other code
            // still holds.
            blocks = new List<TimelineBlock>();
            if (_showStartEndBlock) blocks.Add(new TimelineBlock() { PartType = TimelineParts.WarmUp, Label = WarmUpLabel });
            // Pre-game is added regardless of ShowStartEndBlock, which is why TimeWidth still
            // reserves one start/end slot when that flag is false.
            blocks.Add(new TimelineBlock() { PartType = TimelineParts.PreGame, Label = PreGameLabel });
            for (int period = 0; period < PeriodCount; period++)
            {
                // PartNumber is zero-based while the label is formatted with period + 1. A
                // PeriodLabel without "{0}" gives every period the same text.
                blocks.Add(new TimelineBlock() { PartType = TimelineParts.Period, PartNumber = period, DurationSeconds = PeriodDurationSeconds, Label = String.Format(PeriodLabel, period + 1) });
                // A break only goes between periods. Its number equals the index of the period
                // before it, and it has no label or duration.
                if (period < PeriodCount - 1) blocks.Add(new TimelineBlock() { PartType = TimelineParts.Break, PartNumber = period });
            }
            if (HasOvertime)
            {
                for (int ot = 0; ot < OvertimeCount; ot++)
                {
                    // Each overtime gets its own leading break, numbered on from the inter-period
                    // breaks (PeriodCount - 1 + ot).
                    blocks.Add(new TimelineBlock() { PartType = TimelineParts.Break, PartNumber = PeriodCount + ot - 1 });
                    // Overtimes restart PartNumber at 0, so ActivePart must also be set to
                    // Overtime to tell them apart from periods with the same number.
                    blocks.Add(new TimelineBlock() { PartType = TimelineParts.Overtime, PartNumber = ot, DurationSeconds = OvertimeDurationSeconds, Label = String.Format(OvertimeLabel, ot + 1) });
                }
            }
            if (_hasShootout)
            {
                blocks.Add(new TimelineBlock() { PartType = TimelineParts.Shootout, Label = ShootoutLabel });
            }
            if (_showStartEndBlock) blocks.Add(new TimelineBlock() { PartType = TimelineParts.EndGame, Label = EndGameLabel });
        }

        private void LayoutBlocks()
        {
            // Blocks are packed left to right from the left padding, each followed by exactly one
            // BlockGap.
            Int32 x = Padding.Left;
            foreach (var block in blocks)
            {
                block.StartX = x;
                switch (block.PartType)
                {
                    case TimelineParts.Period:
                        // Width values are read through the calculated properties, so they reflect
                        // the current ClientRectangle at the time of layout.
                        block.Width = PeriodWidth;
                        break;
                    case TimelineParts.Break:
                        block.Width = BreakWidth;
                        break;
                    case TimelineParts.Overtime:
                        block.Width = OvertimeWidth;
                        break;
                    case TimelineParts.WarmUp:
                    case TimelineParts.PreGame:
                    case TimelineParts.EndGame:
                        block.Width = StartEndWidth;
                        break;
                    case TimelineParts.Shootout:
                        block.Width = ShootoutWidth;
                        break;
                    // Any part type without a width rule takes no horizontal space, though a gap
                    // is still added after it.
                    default:
                        block.Width = 0;
                        break;
                }
                // Example with gap 5: a 35-pixel pre-game at x = 0 puts the next block at x = 40.
                x += BlockGap + block.Width;
            }
        }

        private void UpdateBlockState()
        {
            // Becomes true once the active block is passed, so every later block is marked as
            // future.
            Boolean found_current = false;
            foreach (var block in blocks)
            {
                // A block is active only when both type and number match. If nothing matches, no
                // block is active or future and every block is drawn in its past/inactive colours.
                block.IsActive = block.PartType == ActivePart && block.PartNumber == ActivePartNumber;
                if (block.IsActive)
                {
                    found_current = true;
                    block.IsFuture = false;
                }
                else
                {
                    // Blocks before the active one stay false and count as past. Example: with
                    // break 1 active in a 3-period game, period 3 and everything after it are
                    // future.
                    block.IsFuture = found_current;
                }
            }
        }

        private void CalcLabelHeight()
        {
            // Measuring text needs a Graphics tied to this control. The using block disposes it
            // right after the single measurement.
            using (var g = CreateGraphics())
            {
                // A sample with both tall and descending letters, so the height covers any label
                // line. The float height is truncated to whole pixels.
                var labelSize = g.MeasureString("Aabg", Font);
                LabelHeight = (Int32)labelSize.Height;
            }
        }

        #region Events

        public event EventHandler<TimelineClickEventArgs> TimelineClicked;

        /// <summary>
        /// Virtual so subclasses can react to or suppress clicks. The null-conditional skips the
        /// call when nothing is subscribed.
        /// </summary>
        protected virtual void OnTimelineClicked(TimelineClickEventArgs eventArgs)
        {
            TimelineClicked?.Invoke(this, eventArgs);
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            // Recomputed on every move. The HoverBlock setter repaints only when the block under
            // the pointer actually changes.
            HoverBlock = FindBlock(e.X, e.Y);
            Cursor = HoverBlock == null ? Cursors.Default : Cursors.Hand;
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            var block = FindBlock(e.X, e.Y);
            if (block != null)
            {
                // Reports the same type and zero-based number pair that ActivePart and
                // ActivePartNumber match on.
                OnTimelineClicked(new TimelineClickEventArgs { PartType = block.PartType, PartNumber = block.PartNumber });
            }
        }

        /// <summary>
        /// Hit testing covers only the bar rectangles. Points in gaps, in the label strip or in the
        /// shadow offset return null, and the first containing block in list order wins.
        /// </summary>
        private TimelineBlock FindBlock(Int32 x, Int32 y)
        {
            foreach (var block in blocks)
            {
                if (BlockRect(block.StartX, block.Width).Contains(x, y)) return block;
            }
            return null;
        }

        private TimelineBlock HoverBlock
        {
            get { return _hoverBlock; }
            set
            {
                if (value != _hoverBlock)
                {
                    _hoverBlock = value;
                    InvalidateHover();
                }
            }
        }
        #endregion

        #region Painting

        protected override void OnPaint(PaintEventArgs e)
        {
            // Needed because the Opaque style skips background erasing; without it, old pixels
            // would show through the gaps.
            e.Graphics.FillRectangle(new SolidBrush(BackColor), ClientRectangle);
            foreach (var block in blocks)
            {
                // The shadow is drawn before its block so that only the part offset to the lower
                // right stays visible.
                if (block == HoverBlock) DrawShadowBlock(e.Graphics, block);
                DrawBlock(e.Graphics, block);
                // Labels are drawn per block after the block, below the bar at LabelTop.
                if (ShowLabels) DrawBlockText(e.Graphics, block);
            }
        }

        private void DrawBlock(Graphics g, TimelineBlock block)
        {
            switch (block.PartType)
            {
                case TimelineParts.Period:
                    DrawPeriodBlock(g, block);
                    break;
                case TimelineParts.Break:
                    DrawBreakBlock(g, block);
                    break;
                case TimelineParts.Overtime:
                    DrawOvertimeBlock(g, block);
                    break;
                case TimelineParts.WarmUp:
                case TimelineParts.PreGame:
                case TimelineParts.EndGame:
                // Warm-up, pre-game, end-game and shootout reuse the break colours: red when
                // active, grey otherwise.
                case TimelineParts.Shootout:
                    DrawBreakBlock(g, block);
                    break;
            }
        }

        private void DrawBlockText(Graphics g, TimelineBlock block)
        {
            // Breaks are created without labels, so they skip text drawing here.
            if (String.IsNullOrEmpty(block.Label)) return;
            var labelSize = g.MeasureString(block.Label, Font);
            
            // Centred under the block. Example: StartX 40, Width 156 and text 20 wide gives x = 40
            // + 78 - 10 = 108. Active labels use ForeColor and all others InactiveLabelColor.
            g.DrawString(block.Label, Font, new SolidBrush(block.IsActive ? ForeColor : InactiveLabelColor), new PointF(block.StartX + block.Width / 2f - labelSize.Width / 2f, LabelTop));
        }

        private void DrawPeriodBlock(Graphics g, TimelineBlock block)
        {
            if (block.IsActive)
            {
                // Clamped so the filled part never exceeds the block even if more seconds are
                // reported than the part lasts.
                var timeInBlock = Math.Min(SecondsInCurrentPart, block.DurationSeconds);
                DrawSplitBlockRect(g, block, timeInBlock, new SolidBrush(ActivePastPeriodColor), new SolidBrush(ActiveFuturePeriodColor));
            }
            else
            {
                // Past and unflagged blocks use the past colour, so when nothing is active the
                // whole timeline reads as played.
                var color = block.IsFuture ? InactiveFuturePeriodColor : InactivePastPeriodColor;
                DrawBlockRect(g, block, new SolidBrush(color));
            }
        }

        private void DrawBreakBlock(Graphics g, TimelineBlock block)
        {
            var color = block.IsActive ? ActiveBreakColor : InactiveBreakColor;
            DrawBlockRect(g, block, new SolidBrush(color));
        }

        private void DrawOvertimeBlock(Graphics g, TimelineBlock block)
        {
            // Overtimes share the period rendering, including the elapsed-time split, through
            // their own DurationSeconds.
            DrawPeriodBlock(g, block);
        }
        private void DrawBlockRect(Graphics g, TimelineBlock block, Brush brush)
        {
            var blockRect = BlockRect(block.StartX, block.Width);
            g.FillRectangle(brush, blockRect);
            // The outline is drawn after the fill so it stays visible on top.
            g.DrawRectangle(Pens.Black, blockRect);
        }

        private void DrawSplitBlockRect(Graphics g, TimelineBlock block, Int32 timeInBlock, Brush pastBrush, Brush futureBrush)
        {
            var blockRect = BlockRect(block.StartX, block.Width);
            // The block is filled first with the future colour and then overpainted from the left
            // with the elapsed share.
            g.FillRectangle(futureBrush, blockRect);
            // The guard avoids dividing by zero for blocks without a duration.
            if (block.DurationSeconds > 0)
            {
                // Integer share of the width. Example: 600 of 1200 seconds in a 156-pixel block
                // gives 600 * 156 / 1200 = 78 pixels.
                var pastWidth = timeInBlock * block.Width / block.DurationSeconds;
                g.FillRectangle(pastBrush, BlockRect(block.StartX, pastWidth));
            }
            g.DrawRectangle(Pens.Black, blockRect);
        }

        private void DrawShadowBlock(Graphics g, TimelineBlock block)
        {
            var blockRect = BlockRect(block.StartX, block.Width);
            // A 3-pixel offset down and to the right. FindBlock ignores this area.
            blockRect.Offset(3, 3);
            g.FillRectangle(Brushes.DarkGray, blockRect);
        }

        private Brush ColorBrush(Color color) => new SolidBrush(color);

        private Brush GradientBrush(Color color)
        {
            // A vertical gradient spanning exactly the bar height, from the colour to a lighter
            // shade of it.
            return new System.Drawing.Drawing2D.LinearGradientBrush(new Point(0, Padding.Top), new Point(0, Padding.Top + BlockHeight), color, ControlPaint.Light(color));
        }

        #endregion

        protected override void OnResize(EventArgs e)
        {
            base.OnResize(e);
            // Positions and widths depend on ClientRectangle, so they are recomputed here. The
            // ResizeRedraw style takes care of the repaint.
            LayoutBlocks();
        }

        private void InvalidateColors() =>  Invalidate();

        private void InvalidateLayout()
        {
            // The full rebuild order: the list first, then positions, then flags, then a repaint.
            CreateBlocks();
            LayoutBlocks();
            UpdateBlockState();
            Invalidate();
        }

        private void InvalidateLabels()
        {
            // Remeasures before rebuilding, because the label height feeds BlockHeight used during
            // painting and hit testing.
            CalcLabelHeight();
            CreateBlocks();
            LayoutBlocks();
            UpdateBlockState();
            Invalidate();
        }

        private void InvalidateState()
        {
            // Only the flags change here. Positions and widths stay as they are.
            UpdateBlockState();
            Invalidate();
        }
        private void InvalidateHover()
        {
            Invalidate();
        }

        /// <summary>
        /// Per-segment cache. Type, number, duration and label are fixed when the block is created.
        /// StartX and Width come from LayoutBlocks, and IsActive and IsFuture from
        /// UpdateBlockState.
        /// </summary>
        private class TimelineBlock
        {
            public TimelineParts PartType { get; set; }
            public Int32 PartNumber { get; set; }
            public Int32 StartX { get; set; }
            public Int32 DurationSeconds { get; set; }
            public Int32 Width { get; set; }
            public Boolean IsActive { get; set; }
            public Boolean IsFuture { get; set; }
            public String Label { get; set; }
        }
    }

    /// <summary>
    /// Carries the clicked block's type and zero-based number, matching the values accepted by
    /// ActivePart and ActivePartNumber.
    /// </summary>
    public class TimelineClickEventArgs : EventArgs
    {
        public TimelineParts PartType { get; set; }
        public Int32 PartNumber { get; set; }
    }
}

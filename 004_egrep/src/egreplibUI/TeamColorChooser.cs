/*
 * Lets the user choose text and background colours for the home and away teams from four
 * owner-drawn colour lists. FillColorBoxes must run before any choice is possible: it loads every
 * opaque, non-system named colour into each list and selects the defaults while a flag keeps the
 * change handlers quiet. After that, a change in either box of a team raises that team's event
 * with both of its colours. SetupLanguage only sets the two team labels.
 */
using e_grep;
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace egreplibUI {
    /// <summary>
    /// チームカラーの選択: a text and a background colour box for each team. Each change raises
    /// HomeTeamColorChanged or AwayTeamColorChanged with that team's pair.
    /// </summary>
    public class TeamColorChooser : UserControl {
        private Label lblHome;
        private Label lblAway;
        private ComboBox cbxHomeFore;
        private ComboBox cbxHomeBack;
        private ComboBox cbxAwayFore;
        private ComboBox cbxAwayBack;
        /// <summary>
        /// True while FillColorBoxes changes the lists, so their SelectedIndexChanged events raise
        /// nothing.
        /// </summary>
        private bool isFilling = false;

        /// <summary>ホームチームの色が変わった</summary>
        public event EventHandler<TeamColorChooserEventArgs> HomeTeamColorChanged;
        /// <summary>アウェイチームの色が変わった</summary>
        public event EventHandler<TeamColorChooserEventArgs> AwayTeamColorChanged;

        /// <summary></summary>
        public TeamColorChooser() {
            InitializeComponent();
        }

        /// <summary>
        /// 色リストの作成: every named, non-system colour; the boxes start at the program's default
        /// team colours, and filling raises no event.
        /// </summary>
        public void FillColorBoxes() {
            // KnownColor also holds system colours such as Control, and a transparent colour with
            // alpha 0; the filter drops both.
            var colors = Enum.GetValues(typeof(KnownColor)).Cast<KnownColor>()
                .Select(Color.FromKnownColor)
                .Where(c => !c.IsSystemColor && c.A == 255)
                .ToArray();
            isFilling = true;
            foreach (var box in new[] { cbxHomeFore, cbxHomeBack, cbxAwayFore, cbxAwayBack }) {
                box.Items.Clear();
                // Each box gets its own copy of the items, boxed Color values that DrawColorItem
                // and the handlers cast back.
                box.Items.AddRange(colors.Cast<object>().ToArray());
            }
            // SelectedItem finds the entry by Color equality; FromKnownColor(KnownColor.Black)
            // equals Color.Black, so the default is found.
            cbxHomeFore.SelectedItem = Color.Black;
            cbxHomeBack.SelectedItem = Color.LightCoral;
            cbxAwayFore.SelectedItem = Color.Black;
            cbxAwayBack.SelectedItem = Color.GhostWhite;
            isFilling = false;
        }

        /// <summary>
        /// 表示言語の設定 (codes 52 and 53 name the home and the away team).
        /// </summary>
        public void SetupLanguage() {
            lblHome.Text = Language.Current["52"];
            lblAway.Text = Language.Current["53"];
        }

        private void HandleHomeColorChanged(object sender, EventArgs e) {
            // Fires only when both boxes of the team hold a Color, and always sends both colours,
            // whichever box changed.
            if (isFilling || !(cbxHomeFore.SelectedItem is Color fore) || !(cbxHomeBack.SelectedItem is Color back)) return;
            HomeTeamColorChanged?.Invoke(this, new TeamColorChooserEventArgs(fore, back));
        }

        private void HandleAwayColorChanged(object sender, EventArgs e) {
            if (isFilling || !(cbxAwayFore.SelectedItem is Color fore) || !(cbxAwayBack.SelectedItem is Color back)) return;
            AwayTeamColorChanged?.Invoke(this, new TeamColorChooserEventArgs(fore, back));
        }

        /// <summary>
        /// 色見本付きの項目描画
        /// </summary>
        private void DrawColorItem(object sender, DrawItemEventArgs e) {
            e.DrawBackground();
            // Index is -1 when there is no item to draw; then only the background and focus are
            // drawn.
            if (e.Index >= 0) {
                var color = (Color)((ComboBox)sender).Items[e.Index];
                // The swatch is 24 pixels wide and inset by 2 pixels. For an 18-pixel row at top
                // 0, it spans 2 to 26 across and 2 to 16 down, and the colour name starts 4 pixels
                // to its right.
                var swatch = new Rectangle(e.Bounds.Left + 2, e.Bounds.Top + 2, 24, e.Bounds.Height - 4);
                using (var brush = new SolidBrush(color)) e.Graphics.FillRectangle(brush, swatch);
                e.Graphics.DrawRectangle(Pens.Black, swatch);
                TextRenderer.DrawText(e.Graphics, color.Name, e.Font, new Point(swatch.Right + 4, e.Bounds.Top + 1), e.ForeColor);
            }
            e.DrawFocusRectangle();
        }

        private ComboBox NewColorBox(string name, int x, int y, EventHandler changed) {
            // OwnerDrawFixed makes the box call DrawItem for each row, and DropDownList allows
            // only listed colours.
            var box = new ComboBox() {
                DrawMode = DrawMode.OwnerDrawFixed,
                DropDownStyle = ComboBoxStyle.DropDownList,
                Location = new Point(x, y),
                Name = name,
                Size = new Size(170, 24),
            };
            box.DrawItem += DrawColorItem;
            box.SelectedIndexChanged += changed;
            return box;
        }

        /// <summary>
        /// Boxes are 170 pixels wide at x 130 and x 306, leaving a 6-pixel gap; both boxes in a
        /// team's row share one handler.
        /// </summary>
        private void InitializeComponent() {
            this.lblHome = new Label() { AutoSize = true, Location = new Point(6, 10), Name = "lblHome", Text = "Home" };
            this.lblAway = new Label() { AutoSize = true, Location = new Point(6, 44), Name = "lblAway", Text = "Away" };
            this.cbxHomeFore = NewColorBox("cbxHomeFore", 130, 6, HandleHomeColorChanged);
            this.cbxHomeBack = NewColorBox("cbxHomeBack", 306, 6, HandleHomeColorChanged);
            this.cbxAwayFore = NewColorBox("cbxAwayFore", 130, 40, HandleAwayColorChanged);
            this.cbxAwayBack = NewColorBox("cbxAwayBack", 306, 40, HandleAwayColorChanged);
            this.SuspendLayout();
            this.Controls.AddRange(new Control[] { lblHome, cbxHomeFore, cbxHomeBack, lblAway, cbxAwayFore, cbxAwayBack });
            this.Font = new Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.Name = "TeamColorChooser";
            this.Size = new Size(490, 76);
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}

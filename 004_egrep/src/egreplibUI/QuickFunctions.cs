/*
 * Shows a full-size panel of large buttons over a form and reports which one was clicked.
 * ShowOverForm builds the panel, docks it over the whole form and records it in a static table
 * keyed by the form. A click on a button first closes and disposes that panel, then calls the
 * form's callback with the button's name. Close removes the panel from both the table and the
 * form.
 */
using e_grep;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace egreplibUI {
    /// <summary>
    /// クイック機能パネル: large buttons laid over a form for the main jobs. A click closes the panel
    /// and hands the button's name to the form's callback.
    /// </summary>
    public class QuickFunctions : UserControl {
        /// <summary>
        /// Buttons every panel shows, with the language code of their text.
        /// </summary>
        static readonly string[,] StandardButtons = {
            { "DOWNLOADGAMEREPORT", "60" },
            { "PRINTPREGAME", "394" },
            { "PRINTINGAME", "395" },
            { "GAMEOFFICIALS", "73" },
            { "LIVESCORING", "46" },
            { "READ3RDPARTY", "393a" },
            { "ERRORCHECK", "41" },
            { "SUPPREPORT", "387" },
            { "PRINTGREMPTY", "173" },
            { "PRINTGR", "42" },
            { "SHOOTOUTFORMFILLED", "478" },
            { "UPLOADGR", "59" },
        };

        /// <summary>Extra buttons that have no language code.</summary>
        static readonly Dictionary<string, string> ExtraButtonTexts = new Dictionary<string, string> {
            { "QUICKLINEUP", "Quick lineup" },
        };

        /// <summary>
        /// One entry per form that shows a panel; ShowOverForm and Close keep it in step with the
        /// form's controls.
        /// </summary>
        static readonly Dictionary<Form, QuickFunctions> openPanels = new Dictionary<Form, QuickFunctions>();

        private FlowLayoutPanel flpButtons;
        private Button btnClose;

        /// <summary>ボタンがクリックされた</summary>
        public event EventHandler<QuickFunctionEventArgs> QuickFunctionClicked;

        /// <summary>
        /// パネルを表示: one panel per form; showing it again rebuilds the buttons.
        /// </summary>
        public static void ShowOverForm(Form form, Action<string> quickFunction, List<string> additionalButtons) {
            // An earlier panel on the same form is removed first, so a second call replaces the
            // panel instead of stacking another on top.
            Close(form);
            var panel = new QuickFunctions();
            panel.AddButtons(additionalButtons ?? new List<string>());
            // Closing before the callback runs lets the callback open a new panel on the same
            // form.
            panel.QuickFunctionClicked += (s, e) => {
                Close(form);
                quickFunction(e.ButtonName);
            };
            openPanels[form] = panel;
            panel.Dock = DockStyle.Fill;
            form.Controls.Add(panel);
            // Brings the panel above the form's other controls so that its Fill dock covers them.
            panel.BringToFront();
        }

        /// <summary>
        /// パネルを閉じる; does nothing when the form shows none.
        /// </summary>
        public static void Close(Form form) {
            if (form == null || !openPanels.TryGetValue(form, out var panel)) return;
            openPanels.Remove(form);
            form.Controls.Remove(panel);
            panel.Dispose();
        }

        /// <summary></summary>
        public QuickFunctions() {
            InitializeComponent();
        }

        private void AddButtons(List<string> additionalButtons) {
            // GetLength(0) counts the rows, 12 here; column 0 is the button name and column 1 is
            // the language code looked up for its text.
            for (int i = 0; i < StandardButtons.GetLength(0); i++)
                AddButton(StandardButtons[i, 0], Language.Current[StandardButtons[i, 1]]);
            foreach (var name in additionalButtons)
                AddButton(name, ExtraButtonTexts.TryGetValue(name, out var text) ? text : name);
        }

        private void AddButton(string name, string text) {
            var btn = new Button() {
                BackColor = Color.White,
                FlatStyle = FlatStyle.Flat,
                Margin = new Padding(8),
                Name = name,
                Size = new Size(200, 70),
                Text = text,
                Tag = name,
            };
            btn.FlatAppearance.MouseOverBackColor = Color.SkyBlue;
            btn.FlatAppearance.MouseDownBackColor = Color.Gold;
            // The name comes from Tag, which AddButton sets equal to the button's Name.
            btn.Click += (s, e) => QuickFunctionClicked?.Invoke(this, new QuickFunctionEventArgs() { ButtonName = (string)((Button)s).Tag });
            flpButtons.Controls.Add(btn);
        }

        private void InitializeComponent() {
            this.flpButtons = new FlowLayoutPanel();
            this.btnClose = new Button();
            this.SuspendLayout();
            // 
            // flpButtons
            // 
            this.flpButtons.AutoScroll = true;
            this.flpButtons.Dock = DockStyle.Fill;
            this.flpButtons.Name = "flpButtons";
            this.flpButtons.Padding = new Padding(20);
            // 
            // btnClose
            // 
            this.btnClose.Dock = DockStyle.Top;
            this.btnClose.FlatStyle = FlatStyle.Flat;
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new Size(600, 30);
            this.btnClose.Text = "X";
            this.btnClose.Click += (s, e) => { if (this.FindForm() is Form f) Close(f); };
            // 
            // QuickFunctions
            // 
            this.BackColor = Color.WhiteSmoke;
            this.Controls.Add(this.flpButtons);
            this.Controls.Add(this.btnClose);
            this.Font = new Font("Tahoma", 11.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.Name = "QuickFunctions";
            this.Size = new Size(600, 400);
            this.ResumeLayout(false);
        }
    }
}

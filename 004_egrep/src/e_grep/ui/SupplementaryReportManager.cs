/*
 * Edits in place the supplementaryReports list of the game report held by Session.Current.
 * ShowOverForm keeps at most one manager per owner form in a static dictionary, removed again on
 * FormClosed, and hands it the template texts; UpdateDisplay fills the report list, the categories
 * and the players. Selecting a report loads it through ShowReport, which sets editedReport; Save
 * writes the fields back into that report or, when editedReport is null, appends a new one, and
 * Delete removes it. Typing a category filters the templates, and double-clicking one appends its
 * text to the reason.
 */
using e_grep.Gamereport;
using e_grep.Reporting;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace e_grep.ui
{
    /// <summary>
    /// Lists, adds, edits and deletes the supplementary reports of the current game report. It
    /// opens as a window over the main form, one per form; the template texts of the customer can
    /// be taken into the reason. Closed (of Form) tells the owner that editing is over.
    /// </summary>
    public class SupplementaryReportManager : Form
    {
        /// <summary>
        /// Keyed by owner form; entries are removed on FormClosed, and a disposed entry is replaced
        /// by ShowOverForm.
        /// </summary>
        private static readonly Dictionary<Form, SupplementaryReportManager> openManagers = new Dictionary<Form, SupplementaryReportManager>();

        /// <summary>
        /// Replaced on every ShowOverForm call; it feeds both the category list and the template
        /// list.
        /// </summary>
        private List<SupplementaryReportTemplateText> templateTexts = new List<SupplementaryReportTemplateText>();
        /// <summary>
        /// The report loaded in the editor, or null for a new one; it decides whether Save appends
        /// or updates and whether Delete is enabled.
        /// </summary>
        private SupplementaryReport editedReport;

        private ListBox lisReports;
        private ComboBox cbxCategory;
        private TextBox txtReportName;
        private TextBox txtReason;
        private ListBox lisTemplates;
        private CheckedListBox clbPersons;
        private Button btnNew;
        private Button btnSave;
        private Button btnDelete;
        private Button btnClose;

        public SupplementaryReportManager()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Shows the manager over the form; an open one is brought to the front and returned again.
        /// </summary>
        public static SupplementaryReportManager ShowOverForm(Form form, List<SupplementaryReportTemplateText> templateTexts)
        {
            if (!openManagers.TryGetValue(form, out var manager) || manager.IsDisposed)
            {
                manager = new SupplementaryReportManager();
                manager.FormClosed += (s, e) => openManagers.Remove(form);
                openManagers[form] = manager;
                manager.StartPosition = FormStartPosition.Manual;
                // Centres the window over the form; Math.Max stops a wider window from starting
                // left of the form, e.g. a form 500 wide and a manager 700 wide give -100, clamped
                // to 0.
                manager.Location = new Point(form.Left + Math.Max(0, (form.Width - manager.Width) / 2), form.Top + Math.Max(0, (form.Height - manager.Height) / 2));
                manager.Show(form);
            }
            // Swapped in even for an already open manager, but the lists are not reloaded here;
            // the new texts appear on the next UpdateDisplay or category change.
            manager.templateTexts = templateTexts ?? new List<SupplementaryReportTemplateText>();
            manager.BringToFront();
            return manager;
        }

        /// <summary>
        /// Read on each use, so the manager always works on whatever game report the session
        /// currently holds.
        /// </summary>
        private static CompleteGameReport Report => Session.Current.Data.Gamereport;

        /// <summary>
        /// Reloads the reports, categories and players from the current game report.
        /// </summary>
        public void UpdateDisplay()
        {
            lisReports.Items.Clear();
            foreach (var report in Report.supplementaryReports)
                lisReports.Items.Add(new ListItem(report, report.ReportName + " [" + report.Category + "]"));

            cbxCategory.Items.Clear();
            // Template categories come first, then those of existing reports; empty ones are
            // dropped and Distinct removes exact duplicates.
            foreach (var category in templateTexts.Select(t => t.Category)
                .Concat(Report.supplementaryReports.Select(r => r.Category))
                .Where(c => !string.IsNullOrEmpty(c)).Distinct())
                cbxCategory.Items.Add(category);

            clbPersons.Items.Clear();
            // Players without a last name are skipped; a home player with jersey 7 is shown as "H
            // 7", the upper-cased last name and the first name.
            foreach (var player in Report.playersHome.Concat(Report.playersAway).Where(p => !string.IsNullOrEmpty(p.lastName)))
                clbPersons.Items.Add(new ListItem(player, $"{(player.isHomeTeam ? "H" : "A")} {player.playerJerseyNr} {player.lastName.ToUpper()} {player.firstName}"));

            // A reload always leaves the editor empty and in new-report mode.
            ShowReport(null);
        }

        private void ShowReport(SupplementaryReport report)
        {
            editedReport = report;
            cbxCategory.Text = report?.Category ?? "";
            txtReportName.Text = report?.ReportName ?? "";
            txtReason.Text = report?.Reason ?? "";
            for (int i = 0; i < clbPersons.Items.Count; i++)
            {
                var player = (clsSinglePlayer)((ListItem)clbPersons.Items[i]).Value;
                // Matching is by team and names, not by reference; a report with null
                // AffectedPersons checks no one.
                clbPersons.SetItemChecked(i, report?.AffectedPersons?.Any(a => IsSamePerson(a, player)) ?? false);
            }
            btnDelete.Enabled = report != null;
            ShowTemplates();
        }

        /// <summary>
        /// Birth date and license are not compared, so two players on one team with the same names
        /// both match the same person.
        /// </summary>
        private static bool IsSamePerson(AffectedPerson person, clsSinglePlayer player)
            => person.IsHomeTeam == player.isHomeTeam && person.Lastname == player.lastName && person.Firstname == player.firstName;

        private void ShowTemplates()
        {
            lisTemplates.Items.Clear();
            // An empty category shows all templates; otherwise the category must match exactly.
            foreach (var text in templateTexts.Where(t => string.IsNullOrEmpty(cbxCategory.Text) || t.Category == cbxCategory.Text))
                lisTemplates.Items.Add(new ListItem(text, text.TemplateText));
        }

        private void HandleSaveClick(object sender, EventArgs e)
        {
            // A report needs a name or a category; with an empty name and category "Misconduct",
            // ReportName is saved as "Misconduct".
            if (string.IsNullOrWhiteSpace(txtReportName.Text) && string.IsNullOrWhiteSpace(cbxCategory.Text)) return;
            var report = editedReport ?? new SupplementaryReport();
            report.Category = cbxCategory.Text.Trim();
            report.ReportName = string.IsNullOrWhiteSpace(txtReportName.Text) ? report.Category : txtReportName.Text.Trim();
            report.Reason = txtReason.Text;
            // Persons already on the report keep their data; newly checked players are added.
            var kept = new List<AffectedPerson>();
            // The list is rebuilt from the checked items only, so unchecking a player removes them
            // from the report.
            foreach (ListItem item in clbPersons.CheckedItems)
            {
                var player = (clsSinglePlayer)item.Value;
                kept.Add(report.AffectedPersons?.FirstOrDefault(a => IsSamePerson(a, player)) ?? new AffectedPerson
                {
                    Lastname = player.lastName,
                    Firstname = player.firstName,
                    Middlename = player.middleName,
                    Birthdate = player.dateOfBirth ?? new DateTime(1970, 1, 1),
                    LicenseNumber = player.gameLicenseID,
                    IsHomeTeam = player.isHomeTeam,
                });
            }
            report.AffectedPersons = kept;
            // An edited report is already in the list and was changed in place; only a new one is
            // appended.
            if (editedReport == null) Report.supplementaryReports.Add(report);
            UpdateDisplay();
        }

        private void HandleDeleteClick(object sender, EventArgs e)
        {
            if (editedReport == null) return;
            // Removal is by reference to the report loaded in the editor.
            Report.supplementaryReports.Remove(editedReport);
            UpdateDisplay();
        }

        private void HandleReportSelected(object sender, EventArgs e)
        {
            if (lisReports.SelectedItem is ListItem item) ShowReport((SupplementaryReport)item.Value);
        }

        private void HandleTemplateChosen(object sender, EventArgs e)
        {
            if (!(lisTemplates.SelectedItem is ListItem item)) return;
            var text = (SupplementaryReportTemplateText)item.Value;
            // Each chosen template goes on a new line, so several can be combined into one reason.
            txtReason.Text = string.IsNullOrEmpty(txtReason.Text) ? text.TemplateText : txtReason.Text + Environment.NewLine + text.TemplateText;
            // Setting the category also raises TextChanged, which narrows the template list to
            // that category.
            if (string.IsNullOrEmpty(cbxCategory.Text)) cbxCategory.Text = text.Category;
        }

        /// <summary>A list entry with its own display text.</summary>
        private class ListItem
        {
            public object Value { get; }
            private readonly string text;
            public ListItem(object value, string text) { Value = value; this.text = text; }
            /// <summary>
            /// The list boxes display ToString, so the label is kept apart from the wrapped value.
            /// </summary>
            public override string ToString() => text;
        }

        /// <summary>
        /// New clears the selection and the editor, so the next Save appends a report; any change
        /// to the category text refilters the templates.
        /// </summary>
        private void InitializeComponent()
        {
            this.lisReports = new ListBox() { Location = new Point(8, 8), Name = "lisReports", Size = new Size(250, 400), TabIndex = 0 };
            this.cbxCategory = new ComboBox() { Location = new Point(270, 8), Name = "cbxCategory", Size = new Size(200, 24), TabIndex = 1 };
            this.txtReportName = new TextBox() { Location = new Point(480, 8), Name = "txtReportName", Size = new Size(250, 24), TabIndex = 2 };
            this.txtReason = new TextBox() { Location = new Point(270, 40), Multiline = true, Name = "txtReason", ScrollBars = ScrollBars.Vertical, Size = new Size(460, 150), TabIndex = 3 };
            this.lisTemplates = new ListBox() { HorizontalScrollbar = true, Location = new Point(270, 198), Name = "lisTemplates", Size = new Size(460, 90), TabIndex = 4 };
            this.clbPersons = new CheckedListBox() { CheckOnClick = true, Location = new Point(270, 296), Name = "clbPersons", Size = new Size(460, 112), TabIndex = 5 };
            this.btnNew = new Button() { Location = new Point(8, 418), Name = "btnNew", Size = new Size(100, 30), TabIndex = 6, Text = "New" };
            this.btnSave = new Button() { Location = new Point(270, 418), Name = "btnSave", Size = new Size(100, 30), TabIndex = 7, Text = "Save" };
            this.btnDelete = new Button() { Location = new Point(376, 418), Name = "btnDelete", Size = new Size(100, 30), TabIndex = 8, Text = "Delete" };
            this.btnClose = new Button() { Location = new Point(630, 418), Name = "btnClose", Size = new Size(100, 30), TabIndex = 9, Text = "Close" };
            this.SuspendLayout();
            this.lisReports.SelectedIndexChanged += HandleReportSelected;
            this.cbxCategory.TextChanged += (s, e) => ShowTemplates();
            this.lisTemplates.DoubleClick += HandleTemplateChosen;
            this.btnNew.Click += (s, e) => { lisReports.ClearSelected(); ShowReport(null); };
            this.btnSave.Click += HandleSaveClick;
            this.btnDelete.Click += HandleDeleteClick;
            this.btnClose.Click += (s, e) => this.Close();
            this.ClientSize = new Size(740, 456);
            this.Controls.AddRange(new Control[] { lisReports, cbxCategory, txtReportName, txtReason, lisTemplates, clbPersons, btnNew, btnSave, btnDelete, btnClose });
            this.Font = new Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.FormBorderStyle = FormBorderStyle.FixedSingle;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "SupplementaryReportManager";
            this.ShowInTaskbar = false;
            this.Text = Language.Current["387"];
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}

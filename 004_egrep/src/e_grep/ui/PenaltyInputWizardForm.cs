/*
 * Shows a penalty input wizard control in a borderless, draggable dialog and hands back the
 * penalties it collects. Load passes the stored session to the wizard and subscribes to its accept
 * and cancel events. SetRuleset and SetPlayer forward setup to the wizard. Accepting, cancelling
 * or pressing Escape replaces ListOfNewPenalties and closes the form, after which callers read the
 * result through GetPenalties or GetGroupedPenalties.
 */
using e_grep.Wizards;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using e_grep.Gamereport;

namespace e_grep.ui
{
    public partial class PenaltyInputWizardForm : Form
    {
        private Session mySession;
        public List<NewPenaltyEntry> GetPenalties { get { return ListOfNewPenalties; } }
        /// <summary>
        /// Keeps only the penalties for the chosen side and groups them by offender jersey number,
        /// giving one inner list per player in order of each number's first appearance. For
        /// example, entries for jerseys 7, 12, 7 give [[7, 7], [12]].
        /// </summary>
        public List<List<NewPenaltyEntry>> GetGroupedPenalties(bool againstHometeam)
        {
            return ListOfNewPenalties.Where(l => l.AgainstHomeTeam == againstHometeam).GroupBy(l => l.OffenderJerseyNumber, (j, sublist) => sublist.ToList()).ToList();
        }
        /// <summary>
        /// Empty until an accept, cancel or Escape replaces it.
        /// </summary>
        private List<NewPenaltyEntry> ListOfNewPenalties = new List<NewPenaltyEntry>();

        private bool dragging = false;
        private Point start_point = new Point(0, 0);
        private int xOffset = 0;
        private int yOffset = 0;




        public PenaltyInputWizardForm(Session session)
        {
            InitializeComponent();
            mySession = session;
            this.Text = Language.Current["410"];

        }

        private void PenaltyInputWizardForm_Load(object sender, EventArgs e)
        {
            penaltyInputWizard1.Session = mySession;
            penaltyInputWizard1.PenaltiesCanceled += PenaltyInputWizard1_PenaltiesCanceled;
            penaltyInputWizard1.PenaltiesAccepted += PenaltyInputWizard1_PenaltiesAccepted;
        }

        public void SetRuleset(string relativeGametime, string absoluteGametime, int minorSeconds, int majorSeconds, Color theHomeBackColor, Color theAwayBackColor, Color theHomeForeColor, Color theAwayForeColor, string theHomeTeamname, string theAwayTeamname, bool showTimeWizardOnOpen, bool useTimeWizard) {
            penaltyInputWizard1.SetRuleset(relativeGametime, absoluteGametime, minorSeconds, majorSeconds, theHomeBackColor, theAwayBackColor, theHomeForeColor, theAwayForeColor, theHomeTeamname, theAwayTeamname, showTimeWizardOnOpen, useTimeWizard);
        }


        /// <summary>
        /// Looks each non-blank jersey number up in the chosen team's player list and preselects
        /// the first match in the wizard. A number with no match passes null, and a blank number
        /// leaves that selection alone.
        /// </summary>
        public void SetPlayer(bool homeTeam, string offender, string servedBy)
        {
            if (!string.IsNullOrWhiteSpace(offender)) {
                if (homeTeam) { penaltyInputWizard1.SetSelectedOffendingPlayer(mySession.Data.Gamereport.playersHome.Where(a => a.playerJerseyNr == offender).FirstOrDefault()); }
                else { penaltyInputWizard1.SetSelectedOffendingPlayer(mySession.Data.Gamereport.playersAway.Where(a => a.playerJerseyNr == offender).FirstOrDefault()); }
            }
            if (!string.IsNullOrWhiteSpace(servedBy))
            {
                if (homeTeam) { penaltyInputWizard1.SetSelectedServedByPlayer(mySession.Data.Gamereport.playersHome.Where(a => a.playerJerseyNr == servedBy).FirstOrDefault()); }
                else { penaltyInputWizard1.SetSelectedServedByPlayer(mySession.Data.Gamereport.playersAway.Where(a => a.playerJerseyNr == servedBy).FirstOrDefault()); }
            }
        }

        private void PenaltyInputWizard1_PenaltiesAccepted(object sender, EventArgs e)
        {
            ListOfNewPenalties = penaltyInputWizard1.GetPenalties;
            // With no penalties entered the user must confirm. Answering No returns and keeps the
            // dialog open, while Yes closes it with OK and an empty list.
            if (ListOfNewPenalties == null || ListOfNewPenalties.Count == 0)
            {
                Forms.MessageForm msgForm = new Forms.MessageForm();
                msgForm.SetOperationMode(Language.Current["610"], Language.Current["272"],Forms.MessageFormButtonOptions.YES_NO, Language.Current["506"], Language.Current["505"]);
                msgForm.ShowDialog();
                if (msgForm.DialogResult == DialogResult.No) return;
            }
            DialogResult = DialogResult.OK;
            Close();
        }

        private void PenaltyInputWizard1_PenaltiesCanceled(object sender, EventArgs e)
        {
            ListOfNewPenalties = new List<NewPenaltyEntry>();
            DialogResult = DialogResult.Cancel;
            Close();
        }

        /// <summary>
        /// KeyPreview is set in the designer, so Escape reaches this handler even when a wizard
        /// control has focus. If penalties were entered they are kept and reported as OK. Otherwise
        /// the form closes without setting DialogResult, which a modal WinForms dialog reports as
        /// Cancel.
        /// </summary>
        private void PenaltyInputWizardForm_KeyDown(object sender, KeyEventArgs e) {
            if (e.KeyCode != Keys.Escape) return;
            List<NewPenaltyEntry> currentPenalties = penaltyInputWizard1.GetPenalties;
            if (currentPenalties != null && currentPenalties.Count > 0)
            {
                ListOfNewPenalties = penaltyInputWizard1.GetPenalties;
                DialogResult = DialogResult.OK;
                Close();
            }
            else
            {
                ListOfNewPenalties = new List<NewPenaltyEntry>();
                Close();
            }
        }

        private void PenaltyInputWizardForm_MouseDown(object sender, MouseEventArgs e) {
            dragging = true;
            // The offsets hold the cursor's distance from the form's top-left corner in screen
            // coordinates. For example, a form at (100, 100) with the cursor at (130, 110) gives
            // offsets 30 and 10, and moving the cursor to (200, 150) then places the form at (170,
            // 140).
            xOffset = Cursor.Position.X - Location.X;
            yOffset = Cursor.Position.Y - Location.Y;
        }

        private void PenaltyInputWizardForm_MouseUp(object sender, MouseEventArgs e) {
            dragging = false;
        }

        private void PenaltyInputWizardForm_MouseMove(object sender, MouseEventArgs e) {
            if (dragging) {
                Location = new Point(Cursor.Position.X - xOffset, Cursor.Position.Y - yOffset);
                Update();
            }
        }
    }
}

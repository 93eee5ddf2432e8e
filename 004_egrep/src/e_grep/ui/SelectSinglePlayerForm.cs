/*
 * Lets the user pick one player from a roster shown in a list box. SetRoster wraps each roster
 * player that has a jersey number in an ExtendedClsSinglePlayer and binds those wrappers to the
 * list, sorted by last name and then first name and displayed through Fullname. The chosen
 * player's id is stored whenever the selection changes, and again when OK or a double-click closes
 * the form. After the form closes, the caller reads SelectedPlayer, which looks that id up in the
 * full roster. SetRoster must run before SelectedPlayer is read.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using System.Drawing;
using e_grep.Gamereport;

namespace e_grep.ui
{
	public class SelectSinglePlayerForm : System.Windows.Forms.Form
	{
		public SelectSinglePlayerForm()
		{
			InitializeComponent();
        }

        /// <summary>
        /// Stays null until a row's id is stored, so SelectedPlayer can return null if nothing was
        /// chosen.
        /// </summary>
        private int? selectedPlayerId;

        /// <summary>
        /// Holds only the wrappers shown in the list, while roster keeps every player passed in so
        /// SelectedPlayer can return the caller's own object.
        /// </summary>
        private List<ExtendedClsSinglePlayer> myRoster;
        private List<clsSinglePlayer> roster;

        private System.Windows.Forms.ListBox lisPlayers;
        private FontAwesome.Sharp.IconButton btnSelectPlayerOk;
        private System.ComponentModel.IContainer components = null;

        public void SetRoster(List<clsSinglePlayer> roster)
        {
            this.roster = roster;
            myRoster = new List<ExtendedClsSinglePlayer>();
            // Players with a null or empty jersey number are left out of the list but stay in
            // roster.
            foreach (clsSinglePlayer p in roster.Where(p => !string.IsNullOrEmpty(p.playerJerseyNr)))
            {
                ExtendedClsSinglePlayer spA = new ExtendedClsSinglePlayer
                {
                    PlayerId = p.playerid,
                    Lastname = p.lastName,
                    Firstname = p.firstName,
                    Middlename = p.middleName,
                    Birthdate = p.dateOfBirth,
                    LicenseNr = p.gameLicenseID,
                    JerseyNr = p.playerJerseyNr
                };
                this.myRoster.Add(spA);
            }

            // The handler is detached during rebinding because setting DataSource to null can fire
            // SelectedIndexChanged with no SelectedItem, and the cast and PlayerId read would then
            // fail. As a result, selecting row 0 below does not store an id;
            // HandlePlayerSelectionComplete stores it when the form closes.
            lisPlayers.SelectedIndexChanged -= LisPlayers_SelectedIndexChanged;
            lisPlayers.DataSource = null;
            // The sorted copy is a separate list, so row order differs from myRoster order.
            lisPlayers.DataSource = this.myRoster.OrderBy(p => p.Lastname).ThenBy(p => p.Firstname).ToList();
            lisPlayers.DisplayMember = "Fullname";
            lisPlayers.ValueMember = "PlayerId";

            if (this.myRoster.Count > 0)
            {
                lisPlayers.SelectedIndex = 0;
            }
            lisPlayers.SelectedIndexChanged += LisPlayers_SelectedIndexChanged;
        }

        private void LisPlayers_SelectedIndexChanged(object sender, EventArgs e)
        {
            this.selectedPlayerId = ((ExtendedClsSinglePlayer)lisPlayers.SelectedItem).PlayerId;
        }

        public clsSinglePlayer SelectedPlayer
        {
            get
            {
                // FirstOrDefault yields null when no id was stored or no roster player matches it.
                return this.roster.Where(r => r.playerid == this.selectedPlayerId).FirstOrDefault();
            }
        }

		/// <summary> Clean up any resources being used. </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null) {
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		#region Windows Form Designer generated code
		
		/// <summary> Required method for Designer support - do not modify
		/// the contents of this method with the code editor. </summary>
		void InitializeComponent()
		{
            this.lisPlayers = new System.Windows.Forms.ListBox();
            this.btnSelectPlayerOk = new FontAwesome.Sharp.IconButton();
            this.SuspendLayout();
            // 
            // lisPlayers
            // 
            this.lisPlayers.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lisPlayers.FormattingEnabled = true;
            this.lisPlayers.ItemHeight = 16;
            this.lisPlayers.Location = new System.Drawing.Point(0, 0);
            this.lisPlayers.Name = "lisPlayers";
            this.lisPlayers.Size = new System.Drawing.Size(319, 492);
            this.lisPlayers.TabIndex = 0;
            this.lisPlayers.MouseDoubleClick += lisPlayers_MouseDoubleClick;
            // 
            // btnSelectPlayerOk
            // 
            this.btnSelectPlayerOk.BackColor = System.Drawing.SystemColors.Control;
            this.btnSelectPlayerOk.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.btnSelectPlayerOk.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnSelectPlayerOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnSelectPlayerOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnSelectPlayerOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnSelectPlayerOk.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.btnSelectPlayerOk.IconChar = FontAwesome.Sharp.IconChar.Check;
            this.btnSelectPlayerOk.IconColor = System.Drawing.Color.Black;
            this.btnSelectPlayerOk.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnSelectPlayerOk.IconSize = 16;
            this.btnSelectPlayerOk.ImageAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.btnSelectPlayerOk.Location = new System.Drawing.Point(0, 492);
            this.btnSelectPlayerOk.Name = "btnSelectPlayerOk";
            this.btnSelectPlayerOk.Size = new System.Drawing.Size(319, 45);
            this.btnSelectPlayerOk.TabIndex = 60;
            this.btnSelectPlayerOk.Text = "OK";
            this.btnSelectPlayerOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnSelectPlayerOk.UseVisualStyleBackColor = false;
            this.btnSelectPlayerOk.Click += new System.EventHandler(this.btnOK_Click);
            // 
            // SelectSinglePlayerForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(319, 537);
            this.Controls.Add(this.lisPlayers);
            this.Controls.Add(this.btnSelectPlayerOk);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.Name = "SelectSinglePlayerForm";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "SelectSinglePlayerForm";
            this.ResumeLayout(false);

        }
        #endregion

        private void btnOK_Click(object sender, EventArgs e)
        {
            this.HandlePlayerSelectionComplete();
		}

        private void lisPlayers_MouseDoubleClick(object sender, MouseEventArgs e)
        {
            this.HandlePlayerSelectionComplete();
        }

        private void HandlePlayerSelectionComplete()
        {
            // SelectedIndex is -1 for an empty list; selectedPlayerId then keeps its earlier
            // value.
            if (lisPlayers.SelectedIndex >= 0)
            {
                this.selectedPlayerId = ((ExtendedClsSinglePlayer)lisPlayers.SelectedItem).PlayerId;
            }
            Close();
        }
    }

    /// <summary>
    /// Flattened view of a roster player used as a list-box item, with Fullname as the display text
    /// and PlayerId as the value.
    /// </summary>
    public class ExtendedClsSinglePlayer
	{
        public int? PlayerId { get; set; }
        public string Lastname { get; set; }
        public string Firstname { get; set; }
        public string Middlename { get; set; }
        public DateTime? Birthdate { get; set; }
        public string LicenseNr { get; set; }
        public string JerseyNr { get; set; }

        public string Fullname
        {
            get
            {
                // For example, JerseyNr "7", Lastname "Doe" and Firstname "Jane" give "#7 DOE
                // Jane"; a null Lastname makes ToUpper throw.
                return "#" + JerseyNr + " " + Lastname.ToUpper() + " " + Firstname;
            }
        }
    }

}

/*
 * A WinForms tile for one lineup slot that shows the jersey number, last and first name, position
 * code and a red "S" starter marker, backed by the LineupPositionData record in _data. SetPlayer
 * and SetData fill the labels and colors from a player or from a whole record, and ClearPlayer
 * empties both the labels and the record. Both fill paths end in DisplayCaptainStatus, which
 * prepends to the last-name text, so the name has to be written first. Clicks and double-clicks on
 * the jersey, name and position labels raise LineupClicked or LineupDoubleClicked with a copy of
 * the record from GetData and a Shift flag.
 */
using e_grep.Gamereport;
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace e_grep.ui.Controls.Roster
{
    public partial class ucLineupPosition : UserControl
    {

        /// <summary>
        /// SetPlayer and ClearPlayer change this record in place, while SetData replaces the
        /// reference. Because the record is a class, the object the caller passed to SetData keeps
        /// receiving those later changes.
        /// </summary>
        LineupPositionData _data;
        public Color TeamColor { get; set; }
        public bool IsActiveField { get; set; } = false;





        /// <summary>
        /// Background for the name labels of non-starters and empty slots, and for the whole
        /// control when it is built with the data constructor.
        /// </summary>
        Color neutralBackColor = SystemColors.Control;



        public ucLineupPosition()
        {
            InitializeComponent();

            _data = new LineupPositionData(-1, "", 1);
        }

        /// <summary>
        /// Takes the caller's record by reference rather than copying it, shows only the position
        /// code, and sets a neutral frame with the starter marker hidden.
        /// </summary>
        public ucLineupPosition(LineupPositionData data)
        {
            InitializeComponent();


            _data = data;
            lblPosition.Text = data.Position;

            this.BackColor = neutralBackColor;
            lblStartingPlayer.Visible = false;
        }


        public event EventHandler<LineupClickedEventArgs> LineupClicked;
        public event EventHandler<LineupClickedEventArgs> LineupDoubleClicked;



        /// <summary>
        /// player must not be null because player.captain is read. The jersey label always gets the
        /// team colors, but the name labels get them only for a starter. For example, with
        /// isStartingPlayer false the names are black on SystemColors.Control and the "S" marker is
        /// hidden.
        /// </summary>
        public void SetPlayer(string jerseyNr, clsSinglePlayer player, Color backColor, Color foreColor, bool isStartingPlayer = false)
        {
            _data.Player = player;
            _data.JerseyNumber = jerseyNr;
            _data.IsStartingPlayer = isStartingPlayer;
            _data.CaptainStatus = player.captain;


            lblJerseyNr.Text = jerseyNr;
            lblLastname.Text = player.lastName;
            lblFirstname.Text = player.firstName;

            lblLastname.BackColor = _data.IsStartingPlayer ? backColor : this.neutralBackColor;
            lblLastname.ForeColor = _data.IsStartingPlayer ? foreColor : Color.Black;

            lblFirstname.BackColor = _data.IsStartingPlayer ? backColor : this.neutralBackColor;
            lblFirstname.ForeColor = _data.IsStartingPlayer ? foreColor : Color.Black;

            lblStartingPlayer.Visible = _data.IsStartingPlayer;

            lblJerseyNr.BackColor = backColor;
            lblJerseyNr.ForeColor = foreColor;

            // This has to run after lblLastname.Text is set, because it prepends the captain tag
            // to whatever text is already there.
            DisplayCaptainStatus();
        }


        /// <summary>
        /// Id, Position and LineupLine are kept, so the slot stays in place and only becomes empty.
        /// </summary>
        public void ClearPlayer()
        {

            lblJerseyNr.Text = "";
            lblLastname.Text = "";
            lblFirstname.Text = "";

            lblJerseyNr.BackColor = Color.AliceBlue;
            lblJerseyNr.ForeColor = Color.Black;
            lblLastname.BackColor = neutralBackColor;
            lblFirstname.BackColor = neutralBackColor;

            this._data.Player = null;
            this._data.JerseyNumber = "";
            this._data.IsStartingPlayer = false;
            this._data.CaptainStatus = "";
            lblStartingPlayer.Visible = false;
        }

        public bool CheckPlayer(clsSinglePlayer player)
        {
            // Casting to object forces a reference comparison even if clsSinglePlayer overloads
            // ==. Passing null therefore matches an empty slot.
            return (object)_data.Player == (object)player;
        }

        public LineupPositionData GetData()
        {
            // Returns a shallow copy. Receivers can change the fields of the copy without
            // affecting this control, but the Player object is shared.
            return new LineupPositionData()
            {
                Id = this._data.Id,
                Position = this._data.Position,
                Player = this._data.Player,
                IsStartingPlayer = this._data.IsStartingPlayer,
                JerseyNumber = this._data.JerseyNumber,
                LineupLine = this._data.LineupLine,
                CaptainStatus = this._data.CaptainStatus
            };



        }


        /// <summary>
        /// An empty slot here gets a white jersey label, whereas ClearPlayer uses AliceBlue and the
        /// neutral color. When Player is null, both name labels end up empty.
        /// </summary>
        public void SetData(LineupPositionData data, Color backColor, Color foreColor)
        {
            _data = data;

            if (_data.Player != null)
            {
                lblJerseyNr.BackColor = backColor;
                lblJerseyNr.ForeColor = foreColor;
                lblLastname.BackColor = _data.IsStartingPlayer ? backColor : this.neutralBackColor;
                lblLastname.ForeColor = _data.IsStartingPlayer ? foreColor : Color.Black;

                lblFirstname.BackColor = _data.IsStartingPlayer ? backColor : this.neutralBackColor;
                lblFirstname.ForeColor = _data.IsStartingPlayer ? foreColor : Color.Black;

                lblStartingPlayer.Visible = _data.IsStartingPlayer;
            }
            else
            {
                lblJerseyNr.BackColor = Color.White;
                lblJerseyNr.ForeColor = Color.Black;

                lblLastname.BackColor = Color.White;
                lblFirstname.BackColor = Color.White;

                lblStartingPlayer.Visible = false;
            }

            lblJerseyNr.Text = _data.JerseyNumber;
            lblFirstname.Text = _data.Player?.firstName ?? "";
            lblLastname.Text = _data.Player?.lastName ?? "";

            DisplayCaptainStatus();
        }

        private void DisplayCaptainStatus()
        {
            // For example, CaptainStatus "C" with last name "Berg" gives "(C) Berg" in bold
            // underline, and an empty status gives plain bold. Each call builds a new Font from
            // the label's current font.
            var captainStatus = !string.IsNullOrEmpty(_data.CaptainStatus) ? "(" + this._data.CaptainStatus + ") " : "";

            lblLastname.Text = captainStatus + lblLastname.Text;
            if (!string.IsNullOrEmpty(_data.CaptainStatus))
            {
                lblLastname.Font = new Font(lblLastname.Font, FontStyle.Bold | FontStyle.Underline);
            }
            else
            {
                lblLastname.Font = new Font(lblLastname.Font, FontStyle.Bold);
            }
        }

        /// <summary>
        /// The control's own BackColor shows only through its 3-pixel padding around pContainer, so
        /// it acts as the frame color.
        /// </summary>
        public void SetBorderColor(Color borderColor, Color backColor, Color foreColor)
        {
            this.BackColor = borderColor;
            lblJerseyNr.BackColor = backColor;
            lblJerseyNr.ForeColor = foreColor;
        }


        #region ClickEvents
        private void SubLabelClicked(object sender, EventArgs e)
        {
            Label lbl = (Label)sender;

            // The equality test is exact, so Shift held together with Ctrl or Alt gives false.
            var isShiftPressed = System.Windows.Forms.Control.ModifierKeys == Keys.Shift;


            LineupClicked?.Invoke(this, new LineupClickedEventArgs()
            {
                LupData = GetData(),
                ShiftIsPressed = isShiftPressed
            });
        }

        private void SubLabelDoubleClicked(object sender, EventArgs e)
        {
            Label lbl = (Label)sender;

            var isShiftPressed = System.Windows.Forms.Control.ModifierKeys == Keys.Shift;


            LineupDoubleClicked?.Invoke(this, new LineupClickedEventArgs()
            {
                LupData = GetData(),
                ShiftIsPressed = isShiftPressed
            });
        }
        #endregion

    }

    public class LineupClickedEventArgs : EventArgs
    {
        public LineupPositionData LupData { get; set; }
        public bool ShiftIsPressed { get; set; }

    }

    /// <summary>
    /// Slot record passed between the tile and its listeners. Id, Position and LineupLine identify
    /// the slot, and the remaining fields describe who fills it.
    /// </summary>
    public class LineupPositionData
    {
        public int Id { get; set; }
        public string Position { get; set; }
        public int LineupLine { get; set; }
        public clsSinglePlayer Player { get; set; }
        public string JerseyNumber { get; set; }
        public bool IsStartingPlayer { get; set; }
        public string CaptainStatus { get; set; }
        public string DisplayName
        {
            get
            {
                // For example, lastName "Berg", firstName "Ola" and middleName "K" give "BERG Ola,
                // K", and with no middle name the result is "BERG Ola".
                if (Player == null) return "";

                var fullName = $"{Player.lastName.ToUpper()} {Player.firstName}";
                if (!string.IsNullOrEmpty(Player.middleName))
                {
                    fullName += $", {Player.middleName}";
                }
                return fullName;
            }
        }




        /// <summary>
        /// Needed by the object initializer in GetData.
        /// </summary>
        public LineupPositionData()
        {

        }

        public LineupPositionData(int id, string position, int lineupLine)
        {
            Id = id;
            Position = position;
            LineupLine = lineupLine;
        }


    }
}

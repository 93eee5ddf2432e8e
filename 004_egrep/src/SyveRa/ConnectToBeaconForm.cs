/*
 * Collects a beacon address, port, username and password, and records which button closed the
 * window. A caller fills the controls with SetValues, shows the form, then reads GetValues once it
 * closes. The private fields copy the controls only when a connect button is pressed, so after a
 * cancel they keep their empty or zero defaults. The window has no border, so the mouse handlers
 * let it be dragged.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using e_grep;

namespace SyveRa
{
    public partial class ConnectToBeaconForm : Form
    {
        string _serverName = "";
        int _portNr = 0;
        string _beaconPassword = "";
        string _resultingAction = "";
        Language langData;
        string _myUsername = "";

        bool dragging = false;
        Point start_point = new Point();
        int xOffset = 0, yOffset = 0;

        public ConnectToBeaconForm()
        {
            InitializeComponent();
            langData = Language.Current;

            lblHeader.Text = langData["374"]; //Connect to timing beacon
            lblBeaconIp.Text = langData["536"]; //Beacon IP-Address
            lblBeaconPort.Text = langData["537"]; //Beacon port
            lblUsername.Text = langData["538"]; //My Username
            lblBeaconPassword.Text = langData["286"]; //Beacon Password
            btnConnectToBeacon.Text = langData["539"]; //Connect
            btnConnectToBeaconAndSave.Text = langData["540"]; //Connect and save
            btnCancelBeacon.Text = langData["248"]; //Cancel
        }

        public void SetValues(string address ="127.0.0.1", int portNr=25035, string password = "BEACON_PASSWORD", string myUsername="") {
            txtServerName.Text = address;
            numServerPort.Value = portNr;
            txtBeaconPassword.Text = password;
            // An empty or null username is replaced by "EGA" plus a random file name.
            txtMyUsername.Text = !string.IsNullOrEmpty(myUsername) ? myUsername : $"EGA{System.IO.Path.GetRandomFileName()}";

            txtServerName.Focus();
        }

        /// <summary>
        /// Order is server, port, username, password, action. If the form closes without any
        /// button, the action is an empty string.
        /// </summary>
        public List<string> GetValues() {
            return new List<string> { _serverName, _portNr.ToString(), _myUsername, _beaconPassword, _resultingAction };
        }

        private void btnConnect_Click(object sender, EventArgs e)
        {
            _resultingAction = "CONNECT";
            // DoConnect runs before Close so that GetValues returns the values from the controls.
            DoConnect();
            this.Close();
        }

        private void btnConnectAndSave_Click(object sender, EventArgs e)
        {
            _resultingAction = "CONNECTSAVE";
            DoConnect();
            this.Close();
        }

        private void btnCancel_Click(object sender, EventArgs e)
        {
            _resultingAction = "CANCEL";
            this.Close();
        }

        private void DoConnect() {
            _serverName = txtServerName.Text;
            // NumericUpDown holds a decimal, so the port is converted to int here.
            _portNr = Convert.ToInt32(numServerPort.Value);
            _beaconPassword = txtBeaconPassword.Text;
            _myUsername = txtMyUsername.Text;
        }

        private void ConnectToBeaconForm_MouseDown(object sender, MouseEventArgs e)
        {
            dragging = true;
            // The offset is cursor minus form position in screen coordinates. For a cursor at
            // (500,300) and a form at (450,280), the offset is (50,20). Moving the cursor to
            // (600,350) then puts the form at (550,330).
            xOffset = Cursor.Position.X - this.Location.X;
            yOffset = Cursor.Position.Y - this.Location.Y;
        }

        private void ConnectToBeaconForm_MouseUp(object sender, MouseEventArgs e)
        {
            dragging = false;
        }

        private void ConnectToBeaconForm_MouseMove(object sender, MouseEventArgs e)
        {
            if (dragging)
            {
                this.Location = new Point(Cursor.Position.X - xOffset, Cursor.Position.Y - yOffset);
                this.Update();
            }
        }
    }
}

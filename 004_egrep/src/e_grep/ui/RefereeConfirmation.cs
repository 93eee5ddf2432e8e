/*
 * Shows a game's referee report status fetched from a server, together with the change requests
 * recorded for it. SetValues supplies the game and team ids and InitMultiLanguage the localized
 * texts; RefreshStatus reads both when the refresh button is clicked. A refresh reads connection
 * settings from losConnection.dat beside the executable, downloads the status JSON, colors the
 * status label, shows the upload version and fills the grid. A one-second timer then counts ten
 * ticks down on a progress bar before the button is enabled again.
 */
using LOS6Management;
using LOS6Management.Models.Json;
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Windows.Forms;
using e_grep.Gamereport;

namespace e_grep.ui
{
    public partial class RefereeConfirmation : UserControl
    {
        private CompleteGameReport _savedata;
        private int _gameId;
        private int _homeId;
        private int _awayId;
        private Timer timer;
        private Language langData;

        public RefereeConfirmation()
        {
            InitializeComponent();
            if(timer == null) {
                // Ticks once per second, but stays stopped until a refresh click starts it.
                timer = new Timer() { Interval = (1000), Enabled = false };
                timer.Tick += (s, ev) => { HandleTimerTick(); };
            }
        }

        


        /// <summary>
        /// TIMER_TICK counts the ticks elapsed in the current countdown. TIMER_TICK_MAXIMUM is both
        /// the number of ticks before the button is re-enabled and the progress bar's starting
        /// value.
        /// </summary>
        private int TIMER_TICK = 0;
        private int TIMER_TICK_MAXIMUM = 10;

        public void InitMultiLanguage(Language theLangData) {
            langData = theLangData;
            lblGameStatusHeader.Text = langData["589"];
            lblUploadVersion.Text = langData["639"];
            btnRefresh.Text = langData["642"];
            lblRequestedChanges.Text = langData["643"];

        }


        public void SetValues(int gameId,int homeId, int awayId)
        {
            _gameId = gameId;
            _homeId = homeId;
            _awayId = awayId;
        }

        private void RefreshStatus()
        {

            using (WebClient client = new WebClient())
            {
                client.Encoding = Encoding.UTF8;
                // The settings file is read and parsed outside the try block, so a missing or
                // malformed file raises out of this method instead of being caught below.
                string strjson = File.ReadAllText(System.IO.Path.Combine(Application.StartupPath, "losConnection.dat"));
                LosConnectionData data = JsonConvert.DeserializeObject<LosConnectionData>(strjson);
                // Any exception from the download, parsing or display inside this block is caught
                // and discarded, leaving the controls as far as they had been updated.
                try
                {
                    // Only the trailing "/api" of the prefix is rewritten. For
                    // example, ".../api" becomes ".../dp".
                    if (data.ApiServerUrlPrefix.EndsWith("/api")) {
                        data.ApiServerUrlPrefix = data.ApiServerUrlPrefix.Substring(0, data.ApiServerUrlPrefix.Length - "/api".Length) + "/dp";
                    }
                    // The ids from SetValues go into the query string; until SetValues is called
                    // they are all 0.
                    string jsonString = client.DownloadString($"{data.ApiServerUrlPrefix}/GetGameReportRefereeForEgrep?gameId={_gameId}&homeId={_homeId}&awayId={_awayId}");
                    GamereportRefereeFullStatus gamereportRefereeFullStatus = JsonConvert.DeserializeObject<GamereportRefereeFullStatus>(jsonString);

                    // The raw status is shown first. It stays as it is, with the previous colors,
                    // for any status not matched below.
                    lblGameStatusText.Text = gamereportRefereeFullStatus.status ?? "" ;
                    // FORBIDDEN hides the details panel and returns before reportJson is parsed.
                    if( gamereportRefereeFullStatus.status == "FORBIDDEN")
                    {
                        lblGameStatusText.ForeColor = Color.Black;
                        lblGameStatusText.BackColor = Color.WhiteSmoke;
                        lblGameStatusText.Text = langData["640"];
                        panGrrInfo.Visible = false;
                        return;
                    }

                    panGrrInfo.Visible = true;

                    GameReportRefereeWithHistory rs = JsonConvert.DeserializeObject<GameReportRefereeWithHistory>(gamereportRefereeFullStatus.reportJson);
                    switch (gamereportRefereeFullStatus.status)
                    {
                        case "SCHEDULED":
                            lblGameStatusText.ForeColor = Color.Black;
                            lblGameStatusText.BackColor = SystemColors.Control;
                            lblGameStatusText.Text = langData["641a"];
                            break;
                        case "LIVE":
                            lblGameStatusText.ForeColor = Color.White;
                            lblGameStatusText.BackColor = Color.Red;
                            lblGameStatusText.Text = langData["641b"];
                            break;
                        case "FINISHED":
                            lblGameStatusText.ForeColor = Color.White;
                            lblGameStatusText.BackColor = Color.Pink;
                            lblGameStatusText.Text = langData["641c"];
                            break;
                        case "COMPLETED":
                            lblGameStatusText.ForeColor = Color.White;
                            lblGameStatusText.BackColor = Color.Blue;
                            lblGameStatusText.Text = langData["641d"];
                            break;
                        case "CONFIRMED":
                            lblGameStatusText.ForeColor = Color.White;
                            lblGameStatusText.BackColor = Color.Orange;
                            lblGameStatusText.Text = langData["641e"];
                            break;
                    }

                    if(rs.gameReportVersion > 0)
                    {
                        // A version above 0 is shown with its upload time, for example "v3 @ "
                        // followed by the long time string; otherwise the field is blanked.
                        lblUploadVersionText.Text = $"v{rs.gameReportVersion} @ {rs.gameReportDate.Value.ToLongTimeString()}";
                    }
                    else
                    {
                        lblUploadVersionText.Text = "";
                    }
                    
                    dgvRequestedChanges.DataSource = null;

                    // For any status other than COMPLETED this list stays empty, so the grid shows
                    // no rows.
                    List<GrrDisplayGridData> displayData = new List<GrrDisplayGridData>();
                    if (gamereportRefereeFullStatus.status == "COMPLETED")
                    {
                        foreach (Remark r in rs.remarks)
                        {
                            GrrDisplayGridData gd = new GrrDisplayGridData() { Version = rs.gameReportVersion, UploadTime = rs.gameReportDate.Value.ToLongTimeString(), Type = r.type, Comment = r.comment };
                            displayData.Add(gd);
                        }

                        // History versions follow the current report's remarks, newest version
                        // first, so the rows run from the latest upload down.
                        foreach (GameReportReferee gr in rs.remarkHistory.OrderByDescending(x => x.gameReportVersion))
                        {
                            foreach (Remark r in gr.remarks)
                            {
                                GrrDisplayGridData gd = new GrrDisplayGridData() { Version = gr.gameReportVersion, UploadTime = gr.gameReportDate.Value.ToLongTimeString(), Type = r.type, Comment = r.comment };
                                displayData.Add(gd);

                            }
                        }
                    }

                    dgvRequestedChanges.DataSource = displayData;
                    dgvRequestedChanges.AutoResizeColumns();
                    // The grid builds its columns from GrrDisplayGridData property names, so these
                    // lookups by name depend on those properties keeping their names.
                    dgvRequestedChanges.Columns["Version"].HeaderText = langData["639"];
                    dgvRequestedChanges.Columns["UploadTime"].HeaderText = langData["15"];
                    dgvRequestedChanges.Columns["Type"].HeaderText = langData["20"];
                    dgvRequestedChanges.Columns["Comment"].HeaderText = langData["74"];
                }
                catch (Exception)
                {
                    
                }
            }
        }

        private void btnRefresh_Click(object sender, EventArgs e)
        {
            btnRefresh.Enabled= false;
            proProgress.Visible = true;
            proProgress.Value = TIMER_TICK_MAXIMUM;

            // The timer starts before the refresh, so the countdown still re-enables the button if
            // RefreshStatus throws.
            timer.Start();
            RefreshStatus();

        }

        /// <summary>
        /// Each tick lowers the bar by one. After a click the bar starts at 10; tick 1 shows 9, and
        /// tick 10 shows 0, stops the timer, resets the counter, re-enables the button and hides
        /// the bar. The clamp keeps the counter at the maximum, so the bar value never goes below
        /// 0.
        /// </summary>
        private void HandleTimerTick()
        {
            if (timer == null) return;
            TIMER_TICK++;
            if (TIMER_TICK > TIMER_TICK_MAXIMUM) TIMER_TICK = TIMER_TICK_MAXIMUM;
            proProgress.Value = TIMER_TICK_MAXIMUM - TIMER_TICK;

            if (TIMER_TICK >= TIMER_TICK_MAXIMUM)
            {
                timer.Stop();
                TIMER_TICK = 0;
                btnRefresh.Enabled = true;
                proProgress.Visible = false;

            }
        }
    }

    /// <summary>
    /// Holds one grid row per remark; the grid builds its columns from these four properties.
    /// </summary>
    public class GrrDisplayGridData
    {
        public int Version { get; set; }
        public string UploadTime { get; set; }
        public string Type { get; set; }
        public string Comment { get; set; }
    }


}

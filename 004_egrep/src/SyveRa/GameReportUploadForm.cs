/*
 * Checks a game against a remote API, then uploads its report from a borderless dialog. SetValues
 * must run before the form is shown. It stores the report, XML and user, reads the API prefix from
 * losConnection.dat and asks the server for the game's status, which decides whether upload is
 * allowed and which signature code boxes apply. The Shown handler reveals those boxes from flags
 * SetValues set. btnDoUpload_Click posts through DoLiveScoring, which leaves the server's SMS
 * return code in a shared field. The click then maps the returned status to log lines and button
 * state and, when a code came back, builds a QR image exposed through qrCode and
 * showGameReportAfterClose.
 */
using System;
using System.IO;
using System.Net;
using System.Text;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using e_grep.Gamereport;
using System.Windows.Forms;
using e_grep;
using System.Drawing;

using QRCoder;

using System.Drawing.Imaging;
using System.Linq;

using System.Collections.Generic;
using System.Collections.Specialized;

namespace SyveRa
{
    public partial class GameReportUploadForm : Form
    {
        /// <summary>
        /// Report given to SetValues; its names fill the labels and its game id goes into the
        /// upload.
        /// </summary>
        private CompleteGameReport _gameReport;

        /// <summary>
        /// XML form of the report, sent URL-encoded as the serializedData field.
        /// </summary>
        private string _gameReportXml;
        private int _myGameId;
        private string _livetime;
        private string _currentUser;
        private string _egrepVersion;
        /// <summary>
        /// Written by DoLiveScoring from the response's SmsReturnCode and cleared before each
        /// upload, so a code from an earlier attempt cannot decide the next result.
        /// </summary>
        private string _smsReturnCode;
        /// <summary>
        /// When false, the upload sends null instead of the error list passed to SetValues.
        /// </summary>
        private bool _userConfirmsErrors;
        /// <summary>
        /// Stays empty until an upload returns status "3" with a non-empty SMS code; it then holds
        /// a PNG data URI.
        /// </summary>
        private string _qrCode = "";

        /// <summary>
        /// Window-drag state: set on mouse down and cleared on mouse up. The offsets keep the
        /// grabbed point under the cursor while the borderless form moves.
        /// </summary>
        private bool dragging = false;
        private Point start_point = new Point(0, 0);
        private int xOffset = 0;
        private int yOffset = 0;

        private Language _langdata;
        private List<string> _errorList;

        /// <summary>
        /// True when the pre-check reported a non-empty blue or red signature; the Shown handler
        /// uses them to show the matching code boxes.
        /// </summary>
        private bool _bluebool = false;
        private bool _redbool = false;

        /// <summary>
        /// Set only when an upload returned an SMS code; reset to false at the start of every
        /// upload result.
        /// </summary>
        private bool _showGameReportAfterClose = false;

        public bool showGameReportAfterClose
        {
            get { return _showGameReportAfterClose; }
        }

        public string qrCode
        {
            get { return _qrCode; }
        }

        /// <summary>
        /// Set false when the server says the game does not exist and true once all checks for an
        /// existing game ran; a thrown exception leaves it untouched.
        /// </summary>
        public bool GameIsOk { get; set; }

        public GameReportUploadForm()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Must be called before showing the form; errorList is only sent later if
        /// userConfirmsErrors is true.
        /// </summary>
        public void SetValues(CompleteGameReport savedata, string xmlstring, string livetime, string user, int status, List<string> errorList, bool userConfirmsErrors = false)
        {
            _langdata = Language.Current;

            _gameReport = savedata;
            _egrepVersion = savedata.gamedata.createdBy;
            _gameReportXml = xmlstring;
            _errorList = errorList;
            _userConfirmsErrors = userConfirmsErrors;
            _myGameId = savedata.gamedata.gameid;
            _livetime = livetime;
            _currentUser = user;

            // Team ids go into the pre-check query as integers; Convert.ToInt32 throws on
            // non-numeric text, and this runs before the try.
            var homeTeamId = Convert.ToInt32(savedata.HomeTeam.teamid);
            var awayTeamId = Convert.ToInt32(savedata.AwayTeam.teamid);

            // Captions are looked up by key in the current language table.
            lblHeader.Text = Language.Current["59"];
            lblGameNameHeader.Text = Language.Current["65"];
            lblHomeTeamHeader.Text = Language.Current["52"];
            lblAwayTeamHeader.Text = Language.Current["53"];
            lblGameStatusHeader.Text = Language.Current["306"];
            btnUpload.Text = Language.Current["304"];
            btnCancel.Text = Language.Current["141"];

            using (var wc = new System.Net.WebClient())
            {
                wc.Encoding = Encoding.UTF8;
                // The connection file is read before the try, so a missing or malformed file
                // throws out of SetValues instead of being logged.
                string apiData = File.ReadAllText(Path.Combine(Application.StartupPath, "losConnection.dat"));
                LosConnectionData losConnectionData = JsonConvert.DeserializeObject<LosConnectionData>(apiData);

                AddLog(_langdata["588"]);

                try
                {
                    // GET to the pre-check endpoint; the JSON body maps onto
                    // EgrepUploadPreCheckData.
                    var data = wc.DownloadString(string.Format("{0}/CheckGameOkStatusBeforeUpload?gameId={1}&homeId={2}&awayId={3}",
                        losConnectionData.ApiServerUrlPrefix, _myGameId, homeTeamId, awayTeamId));

                    EgrepUploadPreCheckData rd = JsonConvert.DeserializeObject<EgrepUploadPreCheckData>(data);

                    // For an unknown game no label or button is changed here.
                    if (!rd.GameDoesExist)
                    {
                        GameIsOk = false;
                    }
                    else
                    {
                        lblGameNameText.Text = savedata.gamedata.gamename;
                        lblHomeTeamText.Text = savedata.HomeTeam.teamName;
                        lblAwayTeamText.Text = savedata.AwayTeam.teamName;

                        // Status picks label text, colour and upload permission: 0, 1 and 3 allow
                        // it, 2 blocks it, 4 allows it only when the ruleset id is 2. Any other
                        // value leaves the label blank and the button as it was.
                        switch (rd.Status)
                        {
                            case 0:
                                lblGameStatusText.ForeColor= Color.Black;
                                lblGameStatusText.Text = "NOT STARTED";
                                btnUpload.Enabled = true;
                                break;
                            case 1:
                                lblGameStatusText.ForeColor = Color.Red;
                                lblGameStatusText.Text = "LIVE";
                                btnUpload.Enabled = true;
                                break;
                            case 2:
                                lblGameStatusText.ForeColor = Color.Orange;
                                lblGameStatusText.Text = "FINAL";
                                btnUpload.Enabled = false;
                                break;
                            case 3:
                                lblGameStatusText.ForeColor = Color.Blue;
                                lblGameStatusText.Text = "COMPLETED";
                                btnUpload.Enabled = true;
                                break;
                            case 4:
                                lblGameStatusText.ForeColor = Color.Navy;
                                lblGameStatusText.Text = "CONFIRMED";
                                btnUpload.Enabled = (rd.GameUploadCalculationRulesetId == 2);
                                break;
                        }

                        AddLog(_langdata["589"] + " " + lblGameStatusText.Text);

                        bool adminmodeIsActive = false;

                        // ExtendedStatus 11 or more marks admin mode, which later blocks upload.
                        // The flag is cleared only when adminmode.dat exists and decodes to a
                        // login record whose ComputerName matches this machine, ignoring case.
                        if (rd.ExtendedStatus >= 11)
                        {
                            adminmodeIsActive = true;
                            AddLog(_langdata["495"]);

                            var adminstorageString = Path.Combine(Application.StartupPath, "adminmode.dat");
                            bool adminActive = File.Exists(adminstorageString);

                            UTF8Encoding utf8Encoding = new UTF8Encoding(false);

                            var settings = new JsonSerializerSettings { Culture = System.Globalization.CultureInfo.InvariantCulture };

                            HDCryptTools.clsCompressedString uncompString = new HDCryptTools.clsCompressedString(utf8Encoding, "HD");

                            if (adminActive)
                            {
                                //Load auth_token from file system
                                string adminstorageValue = File.ReadAllText(adminstorageString);

                                // The file content is set as the compressed value, and the
                                // uncompressed text is parsed as a LoginDataStorage JSON record.
                                uncompString = new HDCryptTools.clsCompressedString(utf8Encoding, "HD");

                                uncompString.Compressed = adminstorageValue;
                                LoginDataStorage authTokenStorage = JsonConvert.DeserializeObject<LoginDataStorage>(uncompString.UnCompressed);

                                if (SystemInformation.ComputerName.ToUpper() == authTokenStorage.ComputerName.ToUpper())
                                {
                                    AddLog(_langdata["496"]);
                                    adminmodeIsActive = false;
                                }
                                else
                                {
                                    AddLog(_langdata["497"]);
                                    adminActive = false;
                                }
                            }


                        }

                        // Code boxes start empty for each check.
                        txtBlueConfirmation.Text = "";
                        txtRedConfirmation.Text = "";

                        _bluebool = !string.IsNullOrEmpty(rd.BlueSignature);
                        _redbool = !string.IsNullOrEmpty(rd.RedSignature);

                        // A level score is rejected only when the server reports overtimes or
                        // shootout shots. For example, 2:2 with one overtime disables upload,
                        // while 2:2 with none leaves the button as the status chose.
                        var drawAllowed = true;
                        if (rd.NumberOfOvertimes > 0 || rd.NumberOfShootoutShots > 0) drawAllowed = false;

                        // Goals are split by the scoredByHomeTeam flag of each goal in the report.
                        int hg = savedata.goals.Where(g => g.scoredByHomeTeam).Count();
                        int ag = savedata.goals.Where(g => !g.scoredByHomeTeam).Count();

                        if (hg == ag && !drawAllowed)
                        {
                            AddLog($"{_langdata["590"]} {hg}:{ag} {_langdata["591"]}");
                            btnUpload.Enabled = false;
                        }

                        // Runs after the status switch, so admin mode overrides any status that
                        // enabled upload.
                        if (adminmodeIsActive)
                        {
                            btnUpload.Enabled = false;
                        }

                        GameIsOk = true;
                    }

                }
                catch (Exception ex)
                {
                    // Any failure from the request through the checks ends here: upload is
                    // disabled and GameIsOk keeps its previous value.
                    AddLog(_langdata["592"]);
                    btnUpload.Enabled = false;
                }
            }
        }

        /// <summary>
        /// Disables upload while posting. DoEvents lets the new log line and disabled button paint
        /// before the synchronous request blocks the UI thread.
        /// </summary>
        private void btnDoUpload_Click(object sender, EventArgs e)
        {
            AddLog(_langdata["587"]);
            btnUpload.Enabled = false;

            _smsReturnCode = "";
            Application.DoEvents();

            if (!_userConfirmsErrors) _errorList = null;

            // Sends status 3; the result is the server's Status string, or "-3" when anything
            // throws.
            string data = DoLiveScoring(_gameReport.gamedata.gameid, _gameReportXml, 3, _errorList, txtBlueConfirmation.Text, txtRedConfirmation.Text);

            _showGameReportAfterClose = false;

            // "1", and "3" without a code, log success. "3" with a code logs it upper-cased and
            // builds the QR image. "4" logs its own message, and every other value, including
            // "-3", logs failure.
            if (data == "1") AddLog(_langdata["583"]);
            else if (data == "3" && string.IsNullOrEmpty(_smsReturnCode)) AddLog(_langdata["583"]);
            else if (data == "3" && !string.IsNullOrEmpty(_smsReturnCode))
            {
                AddLog(_langdata["584"] + _smsReturnCode.ToUpper());

                _qrCode = this.GenerateBase64ImageTagFromText(_smsReturnCode);
                _showGameReportAfterClose = true;
            }
            else if (data == "4") AddLog(_langdata["585"]);
            else AddLog(_langdata["586"]);
            
            // Upload is re-enabled after every result except "4"; "3" also shows COMPLETED, while
            // "4" shows CONFIRMED and keeps the button off.
            if (data != "4") btnUpload.Enabled = true;
            if(data == "3")
            {
                lblGameStatusText.ForeColor = Color.Blue;
                lblGameStatusText.Text = "COMPLETED";
                btnUpload.Enabled = true;
            }

            if (data == "4")
            {
                lblGameStatusText.ForeColor = Color.Navy;
                lblGameStatusText.Text = "CONFIRMED";
                btnUpload.Enabled = false;
            }

            // Only the blue code box is cleared after an attempt.
            txtBlueConfirmation.Text = "";
        }

        /// <summary>
        /// Posts roster XML as form fields and returns the UTF-8 response body; on any exception it
        /// returns the exception message instead, so both come back as plain strings.
        /// </summary>
        public string SavePlayerRosterForGame(string xmlstring, bool isHomeTeam, int gameId)
        {
            try
            {
                string apiData = File.ReadAllText(Path.Combine(Application.StartupPath, "losConnection.dat"));
                LosConnectionData losConnectionData = JsonConvert.DeserializeObject<LosConnectionData>(apiData);

                using (WebClient client = new WebClient())
                {
                    NameValueCollection data = new NameValueCollection();
                    data.Add("xmlstring", xmlstring);
                    data.Add("isHomeTeam", isHomeTeam ? "1" : "0");
                    data.Add("gameId", gameId.ToString());

                    var response = client.UploadValues(losConnectionData.ApiServerUrlPrefix + @"/SavePlayerRosterForGame", data);

                    return Encoding.UTF8.GetString(response);
                }
            }
            catch (Exception ex)
            {
                return ex.Message;
            }
        }

        /// <summary>
        /// Builds a URL-encoded form POST by hand and returns the Status value from the JSON reply.
        /// The blue and red code fields are read from the two text boxes when it is called.
        /// </summary>
        public string DoLiveScoring(int gameId, string xmlstring, int status, List<string> errors, string redCode = "", string blueCode = "")
        {
            try
            {
                string apiData = File.ReadAllText(Path.Combine(Application.StartupPath, "losConnection.dat"));
                LosConnectionData losConnectionData = JsonConvert.DeserializeObject<LosConnectionData>(apiData);

                /// URL to your service.
                string url = losConnectionData.ApiServerUrlPrefix + @"/ReceiveUploadedGameReport";
                WebRequest request = WebRequest.Create(url);
                request.Method = "POST";

                // A null error list serializes to the JSON text null.
                string jsonErrors = JsonConvert.SerializeObject(errors);
                string postData = string.Format("gameId={0}&serializedData={1}&status={2}&uploadUsername={3}&egrepVersion={4}&blueCode={5}&redCode={6}&errors={7}&jsonEnabled=1",
                    gameId, WebUtility.UrlEncode(xmlstring), status, WebUtility.UrlEncode(_currentUser), WebUtility.UrlEncode(_egrepVersion),
                    WebUtility.UrlEncode(txtBlueConfirmation.Text), WebUtility.UrlEncode(txtRedConfirmation.Text), WebUtility.UrlEncode(jsonErrors));
                byte[] byteArray = Encoding.UTF8.GetBytes(postData);
                request.ContentType = "application/x-www-form-urlencoded";
                // ContentLength is the UTF-8 byte count, not the string length, so non-ASCII
                // characters in the XML are counted correctly.
                request.ContentLength = byteArray.Length;
                Stream datastream = request.GetRequestStream();
                datastream.Write(byteArray, 0, byteArray.Length);
                datastream.Close();
                WebResponse response = request.GetResponse();
                datastream = response.GetResponseStream();
                StreamReader reader = new StreamReader(datastream);
                string responseString = reader.ReadToEnd();
                reader.Close();
                datastream.Close();
                response.Close();

                // The reply must be a JSON object with Status and SmsReturnCode; a missing key
                // makes ToString throw, which ends in the catch.
                var json = JObject.Parse(responseString);
                var result = json["Status"].ToString();
                _smsReturnCode = json["SmsReturnCode"].ToString();
                return result;
            }
            catch (Exception ex)
            {
                // File, network, HTTP error and parse failures all become "-3", which the click
                // handler logs as failure.
                var m = ex.Message;
                return "-3";
            }
        }


        /// <summary>
        /// Each entry is prefixed with the local time; selecting the last item scrolls the list to
        /// the newest line.
        /// </summary>
        private void AddLog(string txt)
        {
            lisInfo.Items.Add(string.Format("{0}: {1}", DateTime.Now.ToLongTimeString(), txt));
            lisInfo.SelectedIndex = lisInfo.Items.Count - 1;
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        /// <summary>
        /// Copies raw bytes into chars two bytes at a time in machine byte order, so 4 bytes give 2
        /// chars.
        /// </summary>
        string GetString(byte[] bytes)
        {
            char[] chars = new char[bytes.Length / sizeof(char)];
            System.Buffer.BlockCopy(bytes, 0, chars, 0, bytes.Length);
            return new string(chars);
        }

        /// <summary>
        /// Offset is cursor minus form position. With the cursor at (500,300) and the form at
        /// (400,250), it is (100,50).
        /// </summary>
        private void GameReportUploadForm_MouseDown(object sender, MouseEventArgs e)
        {
            dragging = true;

            xOffset = Cursor.Position.X - Location.X;
            yOffset = Cursor.Position.Y - Location.Y;
        }

        private void GameReportUploadForm_MouseUp(object sender, MouseEventArgs e)
        {
            dragging = false;
        }

        private void GameReportUploadForm_MouseMove(object sender, MouseEventArgs e)
        {
            if (dragging)
            {
                // Update repaints at once so the form follows the cursor smoothly.
                Location = new Point(Cursor.Position.X - xOffset, Cursor.Position.Y - yOffset);
                this.Update();
            }
        }

        private void button1_Click(object sender, EventArgs e)
        {
            // Toggles the confirmation panel.
            pConfirmation.Visible = !pConfirmation.Visible;
        }

        /// <summary>
        /// Visibility is set here from flags SetValues filled, since those flags depend on the
        /// server pre-check.
        /// </summary>
        private void GameReportUploadForm_Shown(object sender, EventArgs e)
        {
            txtBlueConfirmation.Visible = _bluebool;
            txtRedConfirmation.Visible = _redbool;
            pConfirmation.Visible = (_bluebool || _redbool);
        }

        /// <summary>
        /// Encodes text as a QR code at error correction level Q and 20 pixels per module, saves it
        /// as PNG and returns it as a base64 data URI.
        /// </summary>
        private string GenerateBase64ImageTagFromText(string text)
        {
            using (QRCodeGenerator qrGenerator = new QRCodeGenerator())
            {
                using (QRCodeData qrCodeData = qrGenerator.CreateQrCode(text, QRCodeGenerator.ECCLevel.Q, false))
                {
                    using (QRCode qr = new QRCode(qrCodeData))
                    {
                        Bitmap bitmap = qr.GetGraphic(20);

                        using (MemoryStream ms = new MemoryStream())
                        {
                            bitmap.Save(ms, ImageFormat.Png);
                            byte[] byteImage = ms.ToArray();

                            string base64String = Convert.ToBase64String(byteImage);

                            return "data:image/png;base64," + base64String;
                        }
                    }
                }
            }
        }
    }
}

/*
 * Shows and edits the game officials of a match, one text box per function code, and two
 * commercial permit strings. Callers fill the list with AddGameOfficial and the permits with
 * SetCommercialPermit, set showCommercialPermit, then call DrawInterface, which rebuilds every box
 * from that state. Typed text goes back into the list through the Validated handlers. The remote
 * sync also writes into the list, overwriting four referee and linesman entries from a JSON
 * service. ShowOverForm lays the control over a whole form, and the Closed event removes it again.
 */
using e_grep.Gamereport;
using FontAwesome.Sharp;
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Net;
using System.Windows.Forms;

namespace e_grep.ui
{
    /// <summary>
    /// Works as a plain embedded control, or as a full-form overlay through ShowOverForm; only the
    /// overlay shows the top bar with the OK and sync buttons.
    /// </summary>
    public class GameOfficialTable : UserControl
    {
        private const int PADDING_X = 0;
        private const int PADDING_Y = 0;
        private static bool isAlreadyVisible = false;

        private TableLayoutPanel goffTable;
        private TableLayoutPanel dateTable;
        private Panel pOfficials;
        private Panel pTop;
        private Panel pBottom;
        private Panel pAllControls;
        private IconButton btnOk;
        private IconButton btnSyncEasyRef;
        private Label lblSyncResult;

        /// <summary>
        /// Fills the form's client area and pads the content so it stays at most 1920 by 600 and
        /// centred. A 2400 by 800 client area gives 240 px left and right and 100 px top and
        /// bottom; a 1500 by 500 area falls back to 20 px each. DrawInterface is not called here,
        /// so the grid holds whatever was drawn before.
        /// </summary>
        public static GameOfficialTable ShowOverForm(Form mainForm)
        {
            var gof = new GameOfficialTable();
            int paddingLeftRight = 20;
            if (mainForm.ClientRectangle.Width > 1920)
                paddingLeftRight = (mainForm.ClientRectangle.Width - 1920) / 2;

            int paddingTopBottom = 20;
            if (mainForm.ClientRectangle.Height > 600)
                paddingTopBottom = (mainForm.ClientRectangle.Height - 600) / 2;

            gof.pAllControls.Padding = new Padding(paddingLeftRight, paddingTopBottom, paddingLeftRight, paddingTopBottom);
            // pTop starts hidden in InitializeComponent, so only the overlay shows the OK and sync
            // buttons.
            gof.pTop.Visible = true;
            mainForm.Controls.Add(gof);
            gof.SetBounds(0, 0, mainForm.ClientRectangle.Width, mainForm.ClientRectangle.Height);

            // The paddings are recomputed on each resize in the same way as at open, so the
            // content stays centred.
            EventHandler resize = (sender, e) => {
                gof.SetBounds(0, 0, mainForm.ClientRectangle.Width, mainForm.ClientRectangle.Height);
                paddingLeftRight = mainForm.ClientRectangle.Width > 1920 ? (mainForm.ClientRectangle.Width - 1920) / 2 : 20;
                paddingTopBottom = mainForm.ClientRectangle.Height > 600 ? (mainForm.ClientRectangle.Height - 600) / 2 : 20;
                gof.pAllControls.Padding = new Padding(paddingLeftRight, paddingTopBottom, paddingLeftRight, paddingTopBottom);
            };
            // The handler is kept in a local so the Closed handler can unsubscribe it; otherwise
            // the form would keep resizing a disposed control.
            mainForm.Resize += resize;
            gof.Visible = true;
            isAlreadyVisible = true;
            gof.BringToFront();
            gof.Focus();
            // Teardown runs when Close is raised, usually by the OK button: unhook the resize,
            // detach from the form, then dispose.
            gof.Closed += (sender, e) =>
            {
                mainForm.Resize -= resize;
                mainForm.Controls.Remove(gof);
                gof.Visible = false;
                isAlreadyVisible = false;
                gof.Dispose();
            };
            return gof;
        }

        /// <summary>
        /// Raised by Close and the OK button; ShowOverForm depends on it to remove and dispose the
        /// overlay.
        /// </summary>
        public event EventHandler Closed;

        public void Close()
        {
            OnClosed();
        }

        protected virtual void OnClosed()
        {
            Closed?.Invoke(this, EventArgs.Empty);
        }

        private void CloseButtonClicked(object sender, EventArgs e)
        {
            OnClosed();
        }
        /// <summary>
        /// Holds the officials keyed by functionName; every lookup takes the first match, so a
        /// duplicate function code is ignored after its first entry.
        /// </summary>
        private List<clsGameOfficial> gameOfficials = new List<clsGameOfficial>();
        /// <summary>
        /// When true, Textbox_Validated reparses a box even if the user did not change it.
        /// </summary>
        private bool forceValidation = false;
        private IContainer components = null;


        public GameOfficialTable()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Returns the live list, so callers see and can change the same records the control edits.
        /// </summary>
        public List<clsGameOfficial> GetGameOfficials
        {
            get
            {
                return gameOfficials;
            }
        }

        public bool showCommercialPermit { get; set; }

        /// <summary>
        /// Gives the surname in upper case followed by the first name; for example, surname "ab"
        /// and first name "cd" give "AB cd". A missing function yields "". A found entry needs a
        /// non-null personName, because ToUpper is called on it.
        /// </summary>
        public string GetSpecificGameOfficialName(string functionName)
        {
            var found = gameOfficials.Where(g => g.functionName == functionName).FirstOrDefault();
            if (found == null)
                return "";
            return found.personName.ToUpper() + " " + found.personFirstName;
        }

        /// <summary>
        /// When nothing matches, the returned record is new and is not added to the list, so
        /// changes made to it are not kept.
        /// </summary>
        public clsGameOfficial GetSpecificGameOfficial(string functionName)
        {
            var found = gameOfficials.Where(g => g.functionName == functionName).FirstOrDefault();
            if (found == null)
                return new clsGameOfficial { functionName = functionName };
            return found;
        }

        public void ResetGameOfficials()
        {
            gameOfficials.Clear();
        }

        public void SetForceValidation(bool value)
        {
            forceValidation = value;
        }

        /// <summary>
        /// Permits live in two plain string fields, not in the officials list; DrawInterface shows
        /// them and CustomValue_Validated writes edits back.
        /// </summary>
        public void SetCommercialPermit(string value, bool isHome)
        {
            if (isHome)
            {
                commercialPermitHome = value;
            }
            else
            {
                commercialPermitAway = value;
            }
        }

        public string GetCommercialPermit(bool isHome)
        {
            return isHome ? commercialPermitHome : commercialPermitAway;
        }

        string commercialPermitHome;
        string commercialPermitAway;

        /// <summary>
        /// No duplicate check; a second entry with an existing functionName is never found by the
        /// lookups or shown by DrawInterface.
        /// </summary>
        public void AddGameOfficial(clsGameOfficial gameOfficial)
        {
            gameOfficials.Add(gameOfficial);
        }

        /// <summary>
        /// Clears and rebuilds both grids from the current list and permit fields, so it must be
        /// called again after the data changes for the boxes to reflect it.
        /// </summary>
        public void DrawInterface(bool drawFullscreen = false)
        {

            // Fullscreen uses 10 pt labels and 12 pt boxes; otherwise 7 pt and 8 pt.
            int officialTitleFontsize = drawFullscreen ? 10 : 7;
            int officialFontsize = drawFullscreen ? 12 : 8;
            btnSyncEasyRef.Text = Language.Current["635"].ToString();
            dateTable.Visible = showCommercialPermit;

            // pBottom keeps its designer height of 41 when the permit row is hidden.
            if (dateTable.Visible)
            {
                pBottom.Height = drawFullscreen ? 90 : 45;
            }

            // Maps each function code to its Language.Current key for the caption; a code missing
            // from the map is shown raw as its caption.
            Dictionary<string, int> functionNameMap = new Dictionary<string, int>
            {
                { "REF1", 153 },
                { "LINESMAN1", 155 },
                { "GOALJUDGE1", 162 },
                { "SCOREKEEPER", 157 },
                { "REF2", 154 },
                { "LINESMAN2", 156 },
                { "GOALJUDGE2", 163 },
                { "TIMEKEEPER", 158 },
                { "GAMESUPERVISOR", 164 },
                { "GAMESUPERVISORAID", 165 },
                { "MEDICALSTAFF", 365 },
                { "VIDEOGOALJUDGE", 161 },
                { "TMANAGERHOME", 166 },
                { "HEADCOACHHOME", 168 },
                { "ASSCOACHHOME", 170 },
                { "REFCOACH", 498 },
                { "TMANAGERAWAY", 167 },
                { "HEADCOACHAWAY", 169 },
                { "ASSCOACHAWAY", 171 },
                { "COMMERCIALPERMITHOME", 397 },
                { "COMMERCIALPERMITAWAY", 398 },
                { "UNUSED", 399 }
            };

            goffTable.Controls.Clear();
            // goffTable has 4 columns and 5 rows, so these 20 entries fill it row by row: REF1,
            // LINESMAN1, GOALJUDGE1 and SCOREKEEPER form the first row. "UNUSED" becomes an empty
            // label so the last cell stays taken.
            var gameOfficialFunctions = new List<string>(){"REF1", "LINESMAN1", "GOALJUDGE1", "SCOREKEEPER",
                        "REF2", "LINESMAN2", "GOALJUDGE2", "TIMEKEEPER",
                        "GAMESUPERVISOR", "GAMESUPERVISORAID", "MEDICALSTAFF","VIDEOGOALJUDGE",
                        "TMANAGERHOME", "HEADCOACHHOME", "ASSCOACHHOME", "REFCOACH",
                        "TMANAGERAWAY", "HEADCOACHAWAY", "ASSCOACHAWAY", "UNUSED"};

            dateTable.Controls.Clear();
            var commercialPermits = new List<string>()
            {
                "COMMERCIALPERMITHOME", "COMMERCIALPERMITAWAY"
            };

            // When the video goal judge has the same surname and first name as the medical staff
            // entry, the video entry is blanked in the list itself, not just on screen. Two
            // entries that both have empty names also match and are blanked.
            var medicalGameofficial = gameOfficials.Where(g => g.functionName == "MEDICALSTAFF").FirstOrDefault();
            var videoGameofficial = gameOfficials.Where(g => g.functionName == "VIDEOGOALJUDGE").FirstOrDefault();
            if(videoGameofficial!=null && medicalGameofficial!=null && videoGameofficial.personName == medicalGameofficial.personName && videoGameofficial.personFirstName == medicalGameofficial.personFirstName)
            {
                videoGameofficial.personName = "";
                videoGameofficial.personFirstName = "";
                videoGameofficial.goffNr = "";
                videoGameofficial.personNationOlympic = "";
                videoGameofficial.fullPersonName = "";
            }

            var parser = GameOfficialParser.Create();
            foreach (string entry in gameOfficialFunctions)
            {
                if (entry != "UNUSED")
                {
                    clsGameOfficial gameOfficial = gameOfficials.Where(g => g.functionName == entry).FirstOrDefault();
                    // A placeholder for a missing function is shown but not added to the list;
                    // Textbox_Validated adds a record on the first real edit.
                    if (gameOfficial == null)
                    {
                        gameOfficial = new clsGameOfficial();
                        gameOfficial.functionName = entry;
                        gameOfficial.personName = "";
                        gameOfficial.personFirstName = "";
                    }
                    // The function code in Tag is how SetEasyRefGoff later finds this panel and
                    // its text box.
                    var officialTable = new Panel
                    {
                        Dock = DockStyle.Fill,
                        Margin = new Padding(3, 0, 3, 0),
                        Padding = new Padding(0),
                        Tag = gameOfficial.functionName
                    };

                    var lblOfficial = new Label
                    {
                        Text = functionNameMap.ContainsKey(gameOfficial.functionName) ? Language.Current[functionNameMap[gameOfficial.functionName].ToString()] : gameOfficial.functionName,
                        TextAlign = ContentAlignment.MiddleLeft,
                        Font = new Font("Tahoma", officialTitleFontsize, FontStyle.Bold),
                        Dock = DockStyle.Top,
                        Margin = new Padding(0),
                        Padding = new Padding(0),
                        AutoSize = true
                    };

                    var txtOfficial = new TextBox
                    {
                        Text = parser.FormatGameOfficial(gameOfficial),
                        Font = new Font("Tahoma", officialFontsize, FontStyle.Bold),
                        Tag = gameOfficial.functionName,
                        Dock = DockStyle.Fill,
                        Margin = new Padding(0),
                        Padding = new Padding(0),
                    };
                    txtOfficial.GotFocus += HandleTextBoxHasFocus;
                    txtOfficial.LostFocus += HandleTextBoxLostFocus;
                    txtOfficial.TextChanged += HandleTexBoxTextChanged;
                    txtOfficial.BackColor = string.IsNullOrEmpty(txtOfficial.Text) ? System.Drawing.Color.White : System.Drawing.Color.SkyBlue;
                    // The game supervisor aid box gets no Validated handler, so edits to it never
                    // reach the list.
                    if (gameOfficial.functionName != "GAMESUPERVISORAID")
                    {
                        txtOfficial.Validated += Textbox_Validated;
                    }
                    // With WinForms docking the control added last is docked first, so the label
                    // takes the top edge and the text box fills what remains.
                    officialTable.Controls.Add(txtOfficial);
                    officialTable.Controls.Add(lblOfficial);
                    goffTable.Controls.Add(officialTable);
                }
                else
                {
                    goffTable.Controls.Add(new Label { Text = "" });
                }
            }

            foreach(string entry in commercialPermits)
            {
                if (entry != "UNUSED")
                {
                    clsGameOfficial gameOfficial = gameOfficials.Where(g => g.functionName == entry).FirstOrDefault();
                    if (gameOfficial == null)
                    {
                        gameOfficial = new clsGameOfficial();
                        gameOfficial.functionName = entry;
                        gameOfficial.personName = "";
                        gameOfficial.personFirstName = "";
                    }
                    var officialTable = new Panel
                    {
                        Dock = DockStyle.Fill,
                        Margin = new Padding(0),
                        Padding = new Padding(0),
                    };

                    var lblOfficial = new Label
                    {
                        Text = Language.Current[functionNameMap[entry].ToString()],
                        TextAlign = ContentAlignment.MiddleLeft,
                        Font = new Font("Tahoma", officialTitleFontsize),
                        Dock = DockStyle.Top,
                        Margin = new Padding(0),
                        Padding = new Padding(0),
                        AutoSize = true
                    };

                    // Permit boxes read from the two permit fields, not from the list.
                    var txtOfficial = new TextBox
                    {
                        Text = entry == "COMMERCIALPERMITHOME" ? commercialPermitHome : commercialPermitAway,
                        Font = new Font("Tahoma", officialFontsize, FontStyle.Bold),
                        Tag = gameOfficial.functionName,
                        Dock = DockStyle.Fill,
                        Margin = new Padding(0),
                        Padding = new Padding(0)
                    };
                    txtOfficial.Validated += CustomValue_Validated;
                    txtOfficial.GotFocus += HandleTextBoxHasFocus;
                    txtOfficial.LostFocus += HandleTextBoxLostFocus;
                    txtOfficial.TextChanged += HandleTexBoxTextChanged;
                    txtOfficial.BackColor = string.IsNullOrEmpty(txtOfficial.Text) ? System.Drawing.Color.White : System.Drawing.Color.SkyBlue;
                    officialTable.Controls.Add(txtOfficial);
                    officialTable.Controls.Add(lblOfficial);
                    dateTable.Controls.Add(officialTable);
                }
                else
                {
                    dateTable.Controls.Add(new Label { Text = "" });
                }
            }

        }

        /// <summary>
        /// While the box has focus it keeps the gold edit colour; text set from code while
        /// unfocused, such as by a sync or a reformat, is recoloured at once.
        /// </summary>
        private void HandleTexBoxTextChanged(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            if (textBox.Focused)    // only do this if focus has changed 
                return;
            textBox.BackColor = string.IsNullOrEmpty(textBox.Text) ? System.Drawing.Color.White : System.Drawing.Color.SkyBlue;
        }

        /// <summary>
        /// Leaving a box shows white when it is empty and sky blue when it is filled.
        /// </summary>
        private void HandleTextBoxLostFocus(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            textBox.BackColor = string.IsNullOrEmpty(textBox.Text) ? System.Drawing.Color.White : System.Drawing.Color.SkyBlue;
        }

        private void HandleTextBoxHasFocus(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            textBox.BackColor = Color.Gold;
        }

        /// <summary>
        /// Copies the permit box text back to the field named by its Tag; other tags are ignored.
        /// </summary>
        private void CustomValue_Validated(object sender, EventArgs e)
        {
            var tboxFun = sender as TextBox;
            var tag = tboxFun.Tag.ToString();
            if (tag == "COMMERCIALPERMITHOME")
                commercialPermitHome = tboxFun.Text;
            if (tag == "COMMERCIALPERMITAWAY")
                commercialPermitAway = tboxFun.Text;
        }

        /// <summary>
        /// Finds or creates the record for the box's function and parses the typed text into it. If
        /// ParseGameOfficial returns null, the record keeps its old values and the box is rewritten
        /// from them, which discards the typed text.
        /// </summary>
        private void Textbox_Validated(object sender, EventArgs e)
        {
            var tbox = sender as TextBox;
            if (!tbox.Modified && !forceValidation)
                return;
            // Cleared before rewriting so the next validation without a user edit is skipped,
            // unless forceValidation is set.
            tbox.Modified = false;
            var function = tbox.Tag.ToString();
            var gameOfficial = gameOfficials.Where(g => g.functionName == function).FirstOrDefault();

            if (gameOfficial == null)
            {
                gameOfficial = new clsGameOfficial { functionName = function };
                gameOfficials.Add(gameOfficial);
            }
            if (gameOfficial != null)
            {
                var parser = GameOfficialParser.Create();

                var parsedGameOfficial = parser.ParseGameOfficial(tbox.Text);
                if (parsedGameOfficial != null)
                {
                    gameOfficial.personName = parsedGameOfficial.personName;
                    gameOfficial.personFirstName = parsedGameOfficial.personFirstName;
                    gameOfficial.goffNr = parsedGameOfficial.goffNr;
                    // Set again so the parsed values never change which function the record
                    // belongs to.
                    gameOfficial.functionName = function;
                }
                // Rewrites the box in the parser's format, so the display matches the stored
                // record.
                tbox.Text = parser.FormatGameOfficial(gameOfficial);
            }
        }



        private void btnSaveSupp_Click(object sender, EventArgs e)
        {
            Close();
        }

        /// <summary>
        /// Reads the server address from a JSON file in the application folder and requests the
        /// officials for the current GAME_ID. It then maps four job codes into the grid and shows
        /// how many entries came back. Any exception, such as a missing file, a network error or
        /// bad JSON, only shows the error text.
        /// </summary>
        private void iconButton1_Click(object sender, EventArgs e)
        {
            lblSyncResult.Text = "";
            try
            {
                var json = File.ReadAllText(Path.Combine(Application.StartupPath, "losConnection.dat"));
                var losData = JsonConvert.DeserializeObject<LosConnectionData>(json);
                using (WebClient client = new WebClient())
                {
                    client.Encoding = System.Text.Encoding.UTF8;

                    string resJson = client.DownloadString($"{losData.EasyRefServerUrlPrefix}?losGameId={Session.Current.Data.GAME_ID}&apiKey=YOUR_API_KEY");

                    var easyref = JsonConvert.DeserializeObject<EasyRefGameOfficialData>(resJson);
                    // Only these four job codes are applied; other entries returned are counted in
                    // the result text but ignored.
                    SetEasyRefGoff(easyref, "SR1", "REF1");
                    SetEasyRefGoff(easyref, "SR2", "REF2");
                    SetEasyRefGoff(easyref, "LP1", "LINESMAN1");
                    SetEasyRefGoff(easyref, "LP2", "LINESMAN2");
                    lblSyncResult.ForeColor = Color.ForestGreen; 
                    lblSyncResult.Text = $"{easyref.Data.Count} {Language.Current["637"].ToString()}";
                }
            }
            catch
            {
                lblSyncResult.ForeColor = Color.Red;
                lblSyncResult.Text = Language.Current["636"].ToString();
            }
        }

        /// <summary>
        /// Does nothing when no entry has the job name. Otherwise it finds the panel and text box
        /// tagged with the function code, writes "Lastname, Firstname" into the box, and swaps the
        /// list record for a new one holding only the function and names.
        /// </summary>
        public void SetEasyRefGoff(EasyRefGameOfficialData data, string jobname, string panelname)
        {
            var jobEntry = data.Data.Where(x => x.Jobname == jobname).FirstOrDefault();
            if (jobEntry != null)
            {
                var panel = goffTable.Controls.OfType<Panel>().Where(x => x.Tag != null && x.Tag.ToString() == panelname).FirstOrDefault();
                if (panel != null)
                {
                    var textbox = panel.Controls.OfType<TextBox>().Where(x => x.Tag != null && x.Tag.ToString() == panelname).FirstOrDefault();
                    if (textbox != null)
                    {
                        textbox.Text = $"{jobEntry.Lastname}, {jobEntry.Firstname}";
                        clsGameOfficial go = new clsGameOfficial
                        {
                            functionName = panelname,
                            personName = jobEntry.Lastname,
                            personFirstName = jobEntry.Firstname
                        };
                        var go1 = gameOfficials.Where(x => x.functionName == panelname).FirstOrDefault();
                        if (go1 != null)
                        {
                            // The old record is dropped, so any goffNr or nation it held is lost
                            // for that function.
                            gameOfficials.Remove(go1);
                        }
                        gameOfficials.Add(go);
                    }
                }
                // Runs validation on the child controls, which lets the Validated handlers act on
                // the new text; it runs even when no panel matched.
                this.ValidateChildren();
            }
        }

        /// <summary>
        /// Disposes the components container when disposing, then lets the base control dispose its
        /// child controls.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds the fixed layout: pAllControls holds pTop docked to the top, pBottom docked to
        /// the bottom and pOfficials filling the middle. Because they are added as pOfficials,
        /// pBottom, pTop, the top and bottom bars are docked first. goffTable's 4 by 5 grid at 25%
        /// and 20% matches the 20 entries DrawInterface adds.
        /// </summary>
        private void InitializeComponent()
        {
            this.goffTable = new TableLayoutPanel();
            this.dateTable = new TableLayoutPanel();
            this.pOfficials = new Panel();
            this.pTop = new Panel();
            this.btnSyncEasyRef = new IconButton();
            this.btnOk = new IconButton();
            this.pBottom = new Panel();
            this.pAllControls = new Panel();
            this.lblSyncResult = new Label();
            this.pOfficials.SuspendLayout();
            this.pTop.SuspendLayout();
            this.pBottom.SuspendLayout();
            this.pAllControls.SuspendLayout();
            this.SuspendLayout();
            // 
            // goffTable
            // 
            this.goffTable.BackColor = Color.White;
            this.goffTable.ColumnCount = 4;
            this.goffTable.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 25F));
            this.goffTable.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 25F));
            this.goffTable.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 25F));
            this.goffTable.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 25F));
            this.goffTable.Dock = DockStyle.Fill;
            this.goffTable.Location = new Point(0, 0);
            this.goffTable.Margin = new Padding(0);
            this.goffTable.Name = "goffTable";
            this.goffTable.RowCount = 5;
            this.goffTable.RowStyles.Add(new RowStyle(SizeType.Percent, 20F));
            this.goffTable.RowStyles.Add(new RowStyle(SizeType.Percent, 20F));
            this.goffTable.RowStyles.Add(new RowStyle(SizeType.Percent, 20F));
            this.goffTable.RowStyles.Add(new RowStyle(SizeType.Percent, 20F));
            this.goffTable.RowStyles.Add(new RowStyle(SizeType.Percent, 20F));
            this.goffTable.Size = new Size(952, 149);
            this.goffTable.TabIndex = 0;
            // 
            // dateTable
            // 
            this.dateTable.BackColor = Color.White;
            this.dateTable.ColumnCount = 2;
            this.dateTable.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 50F));
            this.dateTable.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 50F));
            this.dateTable.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 20F));
            this.dateTable.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 20F));
            this.dateTable.Dock = DockStyle.Fill;
            this.dateTable.Location = new Point(0, 0);
            this.dateTable.Margin = new Padding(0);
            this.dateTable.Name = "dateTable";
            this.dateTable.RowCount = 1;
            this.dateTable.RowStyles.Add(new RowStyle());
            this.dateTable.Size = new Size(952, 41);
            this.dateTable.TabIndex = 1;
            // 
            // pOfficials
            // 
            this.pOfficials.Controls.Add(this.goffTable);
            this.pOfficials.Dock = DockStyle.Fill;
            this.pOfficials.Location = new Point(0, 52);
            this.pOfficials.Margin = new Padding(0);
            this.pOfficials.Name = "pOfficials";
            this.pOfficials.Size = new Size(952, 149);
            this.pOfficials.TabIndex = 0;
            // 
            // pTop
            // 
            this.pTop.Controls.Add(this.lblSyncResult);
            this.pTop.Controls.Add(this.btnSyncEasyRef);
            this.pTop.Controls.Add(this.btnOk);
            this.pTop.Dock = DockStyle.Top;
            this.pTop.Location = new Point(0, 0);
            this.pTop.Name = "pTop";
            this.pTop.Size = new Size(952, 52);
            this.pTop.TabIndex = 0;
            this.pTop.Visible = false;
            // 
            // btnSyncEasyRef
            // 
            this.btnSyncEasyRef.BackColor = SystemColors.Control;
            this.btnSyncEasyRef.FlatAppearance.BorderColor = SystemColors.ControlDark;
            this.btnSyncEasyRef.FlatAppearance.MouseDownBackColor = Color.Gold;
            this.btnSyncEasyRef.FlatAppearance.MouseOverBackColor = Color.SkyBlue;
            this.btnSyncEasyRef.FlatStyle = FlatStyle.Flat;
            this.btnSyncEasyRef.Font = new Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.btnSyncEasyRef.IconChar = IconChar.UserFriends;
            this.btnSyncEasyRef.IconColor = Color.Black;
            this.btnSyncEasyRef.IconFont = IconFont.Auto;
            this.btnSyncEasyRef.IconSize = 32;
            this.btnSyncEasyRef.ImageAlign = ContentAlignment.BottomLeft;
            this.btnSyncEasyRef.Location = new Point(3, 3);
            this.btnSyncEasyRef.Name = "btnSyncEasyRef";
            this.btnSyncEasyRef.Size = new Size(202, 46);
            this.btnSyncEasyRef.TabIndex = 54;
            this.btnSyncEasyRef.Text = "easyRef Sync";
            this.btnSyncEasyRef.TextImageRelation = TextImageRelation.ImageBeforeText;
            this.btnSyncEasyRef.UseVisualStyleBackColor = false;
            this.btnSyncEasyRef.Click += new EventHandler(this.iconButton1_Click);
            // 
            // btnOk
            // 
            this.btnOk.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.btnOk.BackColor = SystemColors.Control;
            this.btnOk.FlatAppearance.BorderColor = SystemColors.ControlDark;
            this.btnOk.FlatAppearance.MouseDownBackColor = Color.Gold;
            this.btnOk.FlatAppearance.MouseOverBackColor = Color.SkyBlue;
            this.btnOk.FlatStyle = FlatStyle.Flat;
            this.btnOk.Font = new Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.btnOk.IconChar = IconChar.Check;
            this.btnOk.IconColor = Color.Black;
            this.btnOk.IconFont = IconFont.Auto;
            this.btnOk.IconSize = 32;
            this.btnOk.ImageAlign = ContentAlignment.BottomLeft;
            this.btnOk.Location = new Point(821, 3);
            this.btnOk.Name = "btnOk";
            this.btnOk.Size = new Size(128, 46);
            this.btnOk.TabIndex = 52;
            this.btnOk.Text = "Ok";
            this.btnOk.TextImageRelation = TextImageRelation.ImageBeforeText;
            this.btnOk.UseVisualStyleBackColor = false;
            this.btnOk.Click += new EventHandler(this.btnSaveSupp_Click);
            // 
            // pBottom
            // 
            this.pBottom.Controls.Add(this.dateTable);
            this.pBottom.Dock = DockStyle.Bottom;
            this.pBottom.Location = new Point(0, 201);
            this.pBottom.Name = "pBottom";
            this.pBottom.Size = new Size(952, 41);
            this.pBottom.TabIndex = 9;
            // 
            // pAllControls
            // 
            this.pAllControls.BackColor = Color.White;
            this.pAllControls.Controls.Add(this.pOfficials);
            this.pAllControls.Controls.Add(this.pBottom);
            this.pAllControls.Controls.Add(this.pTop);
            this.pAllControls.Dock = DockStyle.Fill;
            this.pAllControls.Location = new Point(0, 0);
            this.pAllControls.Name = "pAllControls";
            this.pAllControls.Size = new Size(952, 242);
            this.pAllControls.TabIndex = 9;
            // 
            // lblSyncResult
            // 
            this.lblSyncResult.Font = new Font("Tahoma", 12F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.lblSyncResult.Location = new Point(211, 4);
            this.lblSyncResult.Name = "lblSyncResult";
            this.lblSyncResult.Size = new Size(453, 45);
            this.lblSyncResult.TabIndex = 55;
            this.lblSyncResult.TextAlign = ContentAlignment.MiddleLeft;
            // 
            // GameOfficialTable
            // 
            this.AutoScaleDimensions = new SizeF(7F, 16F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.Controls.Add(this.pAllControls);
            this.Font = new Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.Margin = new Padding(0, 0, 0, 3);
            this.Name = "GameOfficialTable";
            this.Size = new Size(952, 242);
            this.pOfficials.ResumeLayout(false);
            this.pTop.ResumeLayout(false);
            this.pBottom.ResumeLayout(false);
            this.pAllControls.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}

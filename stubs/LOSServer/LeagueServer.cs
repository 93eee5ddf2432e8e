// Part of the LOS stand-in (stubs/LOSServer): the HTTP side. Paths as the callers build them:
//   {prefix}/api/<Method>?...  (011 LOS6WebApi, 002 Splash/Form1, 004 GameReportUploadForm)
//   {prefix}/dp/GetGameReportRefereeForEgrep?... (004 RefereeConfirmation: "/api" replaced by "/dp")
//   {prefix}/easyref?losGameId=&apiKey= (004 GameOfficialTable, EasyRefServerUrlPrefix)
//   {prefix}/ or /status: what has arrived.
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Security.Cryptography;
using System.Text;
using System.Threading;
using HDCryptTools;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace LOSServer
{
    public class LeagueServer
    {
        private readonly LeagueData data;
        private readonly string arrivedDir;
        private readonly HttpListener listener = new HttpListener();
        private readonly object sync = new object();
        private Thread loop;

        public LeagueServer(LeagueData data, string arrivedDir, int port)
        {
            this.data = data;
            this.arrivedDir = arrivedDir;
            listener.Prefixes.Add($"http://localhost:{port}/");
            listener.Prefixes.Add($"http://127.0.0.1:{port}/");
        }

        public void Start()
        {
            Directory.CreateDirectory(arrivedDir);
            listener.Start();
            loop = new Thread(Listen) { IsBackground = true, Name = "LOSServer" };
            loop.Start();
        }

        public void Stop()
        {
            listener.Stop();
            listener.Close();
        }

        private void Listen()
        {
            while (listener.IsListening)
            {
                HttpListenerContext ctx;
                try { ctx = listener.GetContext(); }
                catch (Exception) { return; }
                ThreadPool.QueueUserWorkItem(_ => Serve(ctx));
            }
        }

        private class Reply
        {
            public int Code = 200;
            public string ContentType = "application/json; charset=utf-8";
            public string Body = "";

            public static Reply Json(object o, int code = 200) => new Reply { Code = code, Body = JsonConvert.SerializeObject(o) };
            public static Reply Text(string s, int code = 200) => new Reply { Code = code, ContentType = "text/plain; charset=utf-8", Body = s };
        }

        private void Serve(HttpListenerContext ctx)
        {
            Reply reply;
            string rawUrl = ctx.Request.RawUrl ?? "/";
            try
            {
                int q = rawUrl.IndexOf('?');
                string path = (q < 0 ? rawUrl : rawUrl.Substring(0, q)).TrimEnd('/');
                var query = ParseForm(q < 0 ? "" : rawUrl.Substring(q + 1));
                var form = new NameValueCollection();
                if (ctx.Request.HttpMethod == "POST")
                {
                    using (var reader = new StreamReader(ctx.Request.InputStream, Encoding.UTF8))
                        form = ParseForm(reader.ReadToEnd());
                }
                lock (sync)
                {
                    Log($"{ctx.Request.HttpMethod} {Shorten(rawUrl)}");
                    reply = Dispatch(ctx.Request.HttpMethod, path, query, form);
                }
            }
            catch (Exception ex)
            {
                reply = Reply.Json(ex.Message, 500);
            }

            try
            {
                byte[] body = new UTF8Encoding(false).GetBytes(reply.Body);
                ctx.Response.StatusCode = reply.Code;
                ctx.Response.ContentType = reply.ContentType;
                ctx.Response.ContentLength64 = body.Length;
                ctx.Response.OutputStream.Write(body, 0, body.Length);
                ctx.Response.OutputStream.Close();
            }
            catch (Exception) { }
        }

        private Reply Dispatch(string httpMethod, string path, NameValueCollection q, NameValueCollection form)
        {
            string[] parts = path.Split(new[] { '/' }, StringSplitOptions.RemoveEmptyEntries);
            if (parts.Length == 0 || (parts.Length == 1 && parts[0].Equals("status", StringComparison.OrdinalIgnoreCase)))
                return Reply.Text(StatusPage());

            string area = parts[0].ToLowerInvariant();
            string method = parts.Length > 1 ? parts[1] : "";

            if (area == "easyref" && parts.Length == 1)
                return EasyRef(q);
            if (area == "dp" && method == "GetGameReportRefereeForEgrep")
                return GameReportReferee(q);
            if (area != "api" || parts.Length != 2)
                return Reply.Json("Unknown path " + path, 404);

            if (httpMethod == "POST")
            {
                switch (method)
                {
                    case "ReceiveUploadedGameReport": return ReceiveUploadedGameReport(form);
                    case "SavePlayerRosterForGame": return SavePlayerRosterForGame(form);
                }
                return Reply.Json("Unknown method " + method, 404);
            }

            switch (method)
            {
                case "GetLeagueAccessCodesV2": return LeagueAccessCode(q["password"]);
                case "GetSupplementaryTextFile": return SupplementaryTexts(q["customerName"] ?? "");
                case "GetEmptyGameReportForEgrep": return EmptyGameReport(q, false);
                case "GetEmptyGameReportWithDpLineupForEgrep": return EmptyGameReport(q, true);
                case "GetAdditionalDataForEgrep": return AdditionalData(q);
                case "GetAdditionalDataForPrint": return WithGame(q, "theCurrentGameId", g => Reply.Json(PrintData(data.LeagueOfGame(g))));
                case "GetGameRosterAndLiveStatus": return WithGame(q, "gameId", RosterAndLiveStatus);
                case "GetPresavedGameReportForEgrep": return WithGame(q, "theCurrentGameId", PresavedGameReport);
                case "ReceiveHighlightFromClient": return ReceiveHighlight(q, null);
                case "ReceiveGameHighlightFromClient": return ReceiveHighlight(q, q["jsondata"]);
                case "EligiblePlayers": return RosterList(q, t => LeagueData.Players(t, "eligible").Select(RosterPlayer));
                case "ExtendedEligiblePlayers": return RosterList(q, t => LeagueData.Players(t, "extended").Select(RosterPlayer));
                case "SpecialPlayingPermissionPlayers": return RosterList(q, t => LeagueData.Players(t, "special").Select(RosterPlayer));
                case "EligibleTeamOfficials": return RosterList(q, t => LeagueData.Officials(t, "eligible").Select(TeamOfficial));
                case "ExtendedEligibleTeamOfficials": return RosterList(q, t => LeagueData.Officials(t, "extended").Select(TeamOfficial));
                case "GetGameAccessCode": return WithGame(q, "gameId", g => Reply.Json(new { GameAccessCode = (string)g["accessCode"] }));
                case "DoGameReportAddOnDownload": return WithGame(q, "gameId", g => Reply.Json(new { actions = g["addOnActions"] ?? new JArray() }));
                case "GetBirthdatesFromPlayerIds": return Birthdates(q["playerIds"] ?? "");
                case "CheckGameOkStatusBeforeUpload": return UploadPreCheck(q);
            }
            return Reply.Json("Unknown method " + method, 404);
        }

        #region settings and texts

        private Reply LeagueAccessCode(string password)
        {
            JObject league = data.League(password ?? "");
            // An unknown code gives settings without a customer name, which the client reports as "no settings found".
            string xml = league == null ? "<egrep></egrep>" : data.LeagueSettingsXml(league);
            var compressed = new clsCompressedString(Encoding.UTF8, "HD") { UnCompressed = xml };
            Log(league == null ? $"  unknown league access code '{password}'" : $"  settings of league {league["customerName"]} sent");
            return Reply.Text(compressed.Compressed);
        }

        private Reply SupplementaryTexts(string customerName)
        {
            var container = (JObject)data.Root["supplementaryTexts"];
            // Texts without SettingsId are for every customer; the others only for the customer asking for them.
            var texts = container["TemplateTexts"].Children<JObject>()
                .Where(t => t["SettingsId"].Type == JTokenType.Null
                            || (customerName != "" && string.Equals((string)t["SettingsId"], customerName, StringComparison.OrdinalIgnoreCase)));
            return Reply.Json(new JObject { ["ValidFrom"] = container["ValidFrom"], ["TemplateTexts"] = new JArray(texts) });
        }

        #endregion

        #region game download

        private Reply WithGame(NameValueCollection q, string idParam, Func<JObject, Reply> f)
        {
            JObject game = int.TryParse(q[idParam], out int id) ? data.Game(id) : null;
            return game == null ? Reply.Json($"Game {q[idParam]} not found", 404) : f(game);
        }

        private Reply EmptyGameReport(NameValueCollection q, bool withDpLineup)
        {
            return WithGame(q, "theCurrentGameId", game =>
            {
                bool homeRegular = !"False".Equals(q["homeIsRegular"], StringComparison.OrdinalIgnoreCase);
                bool awayRegular = !"False".Equals(q["awayIsRegular"], StringComparison.OrdinalIgnoreCase);
                JObject league = data.LeagueOfGame(game);
                JObject home = data.HomeTeam(game), away = data.AwayTeam(game);
                return Reply.Json(new JObject
                {
                    ["XmlData"] = GameReportXml.BuildEmptyReport(data, game, homeRegular, awayRegular, withDpLineup),
                    ["GameRuleset"] = new JObject
                    {
                        ["Id"] = game["rulesetId"],
                        ["Name"] = $"{game["periodNum"]}x{game["periodLength"]}",
                        ["PeriodNum"] = game["periodNum"],
                        ["PeriodLengthSek"] = (int)game["periodLength"] * 60,
                        ["OvertimeNum"] = game["overtimeNum"],
                        ["OvertimeLengthSek"] = (int)game["overtimeLength"] * 60,
                        ["ShootoutShots"] = game["gwsShots"],
                    },
                    ["EncounterRuleset"] = league?["encounterRuleset"],
                    ["PenaltyRuleset"] = league?["penaltyRuleset"],
                    ["IsPelromexLeague"] = (bool?)league?["isPelromexLeague"] ?? false,
                    ["SuspendedHomePlayers"] = new JArray(LeagueData.SuspendedPlayers(home).Select(PlayerData)),
                    ["SuspendedAwayPlayers"] = new JArray(LeagueData.SuspendedPlayers(away).Select(PlayerData)),
                    ["ExtendedHomePlayers"] = new JArray(LeagueData.Players(home, "extended").Select(PlayerData)),
                    ["SpecialPlayingPermissionHomePlayers"] = new JArray(LeagueData.Players(home, "special").Select(PlayerData)),
                    ["ExtendedAwayPlayers"] = new JArray(LeagueData.Players(away, "extended").Select(PlayerData)),
                    ["SpecialPlayingPermissionAwayPlayers"] = new JArray(LeagueData.Players(away, "special").Select(PlayerData)),
                });
            });
        }

        private Reply AdditionalData(NameValueCollection q)
        {
            return WithGame(q, "theCurrentGameId", game =>
            {
                JObject home = data.HomeTeam(game), away = data.AwayTeam(game);
                return Reply.Json(new
                {
                    HomeTeamPrimaryColor = (string)home["primaryColor"],
                    HomeTeamCommercialPermit = (string)home["commercialPermit"],
                    AwayTeamPrimaryColor = (string)away["primaryColor"],
                    AwayTeamCommercialPermit = (string)away["commercialPermit"],
                    LeagueData = PrintData(data.LeagueOfGame(game))
                });
            });
        }

        private static object PrintData(JObject league) => new
        {
            EventName = (string)league?["eventName"] ?? "",
            LeagueLogoBase64 = (string)league?["logoBase64"] ?? "",
            Height = (int?)league?["logoHeight"] ?? 1,
            Width = (int?)league?["logoWidth"] ?? 1,
            Headline = (string)league?["headline"] ?? ""
        };

        private Reply RosterAndLiveStatus(JObject game)
        {
            int id = (int)game["id"];
            bool home = data.HomeLineups.ContainsKey(id), away = data.AwayLineups.ContainsKey(id);
            return Reply.Json(new
            {
                RosterStatus = home && away ? "BOTH_SAVED" : home ? "HOME_SAVED" : away ? "AWAY_SAVED" : "NONE_SAVED",
                HomeRosterIsPublic = home,
                AwayRosterIsPublic = away,
                GameStatus = LeagueData.Status(game)
            });
        }

        private Reply PresavedGameReport(JObject game)
        {
            int id = (int)game["id"];
            JObject home = data.HomeTeam(game), away = data.AwayTeam(game);
            return Reply.Json(new
            {
                GameId = id,
                SavedVersionHomeTimestamp = data.HomeLineups.TryGetValue(id, out var h) ? h.SavedAt : (DateTime?)null,
                SavedVersionAwayTimestamp = data.AwayLineups.TryGetValue(id, out var a) ? a.SavedAt : (DateTime?)null,
                HomeTeamLongname = (string)home["name"],
                HomeTeamShortname = (string)home["shortName"],
                AwayTeamLongname = (string)away["name"],
                AwayTeamShortname = (string)away["shortName"]
            });
        }

        private Reply RosterList(NameValueCollection q, Func<JObject, IEnumerable<JObject>> select)
        {
            return WithGame(q, "gameId", game =>
            {
                // Only the two teams of the game have a roster for it.
                int.TryParse(q["teamId"], out int teamId);
                if (teamId != (int)game["homeTeamId"] && teamId != (int)game["awayTeamId"])
                    return Reply.Json(new JArray());
                return Reply.Json(new JArray(select(data.Team(teamId))));
            });
        }

        private static JObject RosterPlayer(JObject p) => new JObject
        {
            ["id"] = p["id"],
            ["lastname"] = p["lastname"],
            ["firstname"] = p["firstname"],
            ["middlename"] = p["middlename"] ?? "",
            ["birthdate"] = Date(p["birthdate"]),
            ["weight"] = p["weight"] ?? 0,
            ["height"] = p["height"] ?? 0,
            ["imageUrl"] = p["imageUrl"] ?? "",
            ["jerseyNr"] = p["jerseyNr"],
            ["position"] = GameReportXml.PositionCode((int)p["positionId"]),
            ["positionId"] = p["positionId"],
            ["captain"] = p["captain"] ?? "",
            ["nation"] = p["nation"] ?? "",
            ["classification"] = p["classification"] ?? "",
            ["licenseNr"] = p["licenseNr"] ?? "",
            ["isExtended"] = (string)p["roster"] == "extended"
        };

        private static JObject TeamOfficial(JObject o) => new JObject
        {
            ["id"] = o["id"],
            ["lastname"] = o["lastname"],
            ["firstname"] = o["firstname"],
            ["middlename"] = o["middlename"] ?? "",
            ["birthdate"] = Date(o["birthdate"]),
            // The job and licence travel as JSON text, the way LastMinuteZeile reads them.
            ["additionalData"] = JsonConvert.SerializeObject(new { job = (string)o["job"], licenseNo = (string)o["licenseNr"] ?? "", licenseVerified = "" }),
            ["isExtended"] = (string)o["roster"] == "extended"
        };

        private static JObject PlayerData(JObject p) => new JObject
        {
            ["JerseyNr"] = int.TryParse((string)p["jerseyNr"], out int nr) ? nr : (int?)null,
            ["Lastname"] = p["lastname"],
            ["Firstname"] = p["firstname"],
            ["Middlename"] = p["middlename"] ?? "",
            ["Id"] = p["id"],
            ["PositionId"] = p["positionId"],
            ["LineupLine"] = p["line"] ?? 0,
            ["Birthdate"] = Date(p["birthdate"]),
            ["Captain"] = p["captain"] ?? "",
            ["Rulename"] = (string)p["roster"],
            ["LicenseNr"] = p["licenseNr"] ?? "",
            ["CareerId"] = 0,
            ["AdditionalInformation"] = (bool?)p["suspended"] == true ? "suspended" : "",
            ["IsStartingPlayer"] = false
        };

        private static JToken Date(JToken t) =>
            t == null || t.Type == JTokenType.Null || (string)t == "" ? JValue.CreateNull() : new JValue(DateTime.Parse((string)t, System.Globalization.CultureInfo.InvariantCulture));

        private Reply Birthdates(string playerIds)
        {
            var ids = playerIds.Split(',').Select(s => int.TryParse(s.Trim(), out int i) ? i : (int?)null).Where(i => i.HasValue).Select(i => i.Value).ToList();
            var found = data.AllPersons().Where(p => ids.Contains((int)p["id"]))
                .Select(p => new JObject { ["PersonId"] = p["id"], ["Birthdate"] = Date(p["birthdate"]) });
            return Reply.Json(new JArray(found));
        }

        #endregion

        #region what clients send

        private Reply ReceiveHighlight(NameValueCollection q, string jsondata)
        {
            return WithGame(q, "gameId", game =>
            {
                int id = (int)game["id"];
                string type = q["type"] ?? "";
                JObject payload = null;
                if (!string.IsNullOrEmpty(jsondata))
                {
                    try { payload = JObject.Parse(jsondata); }
                    catch (JsonException) { return Reply.Json("jsondata is not a JSON object", 400); }
                }
                var entry = new JObject
                {
                    ["gameId"] = id,
                    ["type"] = type,
                    ["origin"] = q["origin"],
                    ["clientUtc"] = q["clientUtc"],
                    ["receivedAt"] = DateTime.Now,
                    ["data"] = payload
                };
                LeagueData.ListOf(data.Highlights, id).Add(entry);
                File.AppendAllText(Path.Combine(arrivedDir, "highlights.jsonl"), entry.ToString(Formatting.None) + Environment.NewLine);

                if (payload != null) ApplyHighlight(game, type, payload);
                Log($"  highlight {type} for game {id}: {payload?.ToString(Formatting.None) ?? ""}");
                return Reply.Json("OK");
            });
        }

        /// <summary>Goal highlights carry the score; a period start moves a scheduled game to live (it stays live until its report is uploaded).</summary>
        private static void ApplyHighlight(JObject game, string type, JObject payload)
        {
            if (type == "GOAL" || type == "GOAL-DELETE")
            {
                var digits = System.Text.RegularExpressions.Regex.Matches((string)payload["Score"] ?? "", @"\d+");
                if (digits.Count == 2)
                {
                    game["homeScore"] = int.Parse(digits[0].Value);
                    game["awayScore"] = int.Parse(digits[1].Value);
                }
            }
            else if (type == "PERIOD")
            {
                int status = LeagueData.Status(game);
                if ((string)payload["EventName"] == "START" && status < 1) game["status"] = 1;
            }
        }

        private Reply UploadPreCheck(NameValueCollection q)
        {
            int.TryParse(q["gameId"], out int id);
            JObject game = data.Game(id);
            bool exists = game != null && q["homeId"] == (string)game["homeTeamId"] && q["awayId"] == (string)game["awayTeamId"];
            if (!exists)
                return Reply.Json(new { GameDoesExist = false, Status = 0, NumberOfOvertimes = 0, NumberOfShootoutShots = 0, GameUploadCalculationRulesetId = (int?)null, RedSignature = "", BlueSignature = "", SmsConfirmationEnabled = (bool?)null, ExtendedStatus = 0 });
            return Reply.Json(new
            {
                GameDoesExist = true,
                Status = LeagueData.Status(game),
                NumberOfOvertimes = (int)game["overtimeNum"],
                NumberOfShootoutShots = (int)game["gwsShots"],
                GameUploadCalculationRulesetId = (int?)game["calculationRulesetId"],
                RedSignature = (string)game["redSignature"] ?? "",
                BlueSignature = (string)game["blueSignature"] ?? "",
                SmsConfirmationEnabled = (bool?)game["smsConfirmation"] ?? false,
                ExtendedStatus = (int?)game["extendedStatus"] ?? 0
            });
        }

        /// <summary>
        /// Keeps the report as a new version. Status 1 (live) marks the game live; a pre-game report (status 0) leaves its
        /// status as it is. A final report completes the game,
        /// or confirms it when the signature codes the game asks for were entered; a game with SMS confirmation gets a
        /// fresh code that the client shows. A confirmed game takes no new report unless its calculation ruleset is 2.
        /// </summary>
        private Reply ReceiveUploadedGameReport(NameValueCollection form)
        {
            int.TryParse(form["gameId"], out int id);
            int.TryParse(form["status"], out int requested);
            JObject game = data.Game(id);
            if (game == null || string.IsNullOrEmpty(form["serializedData"]))
                return Reply.Json(new { Status = -1, SmsReturnCode = "" });

            int status = LeagueData.Status(game);
            if (status == 4 && (int?)game["calculationRulesetId"] != 2)
            {
                Log($"  upload for confirmed game {id} refused");
                return Reply.Json(new { Status = 4, SmsReturnCode = "" });
            }

            string sms = "";
            int result;
            if (requested < 3)
                result = Math.Max(status, requested);
            else
            {
                string red = (string)game["redSignature"] ?? "", blue = (string)game["blueSignature"] ?? "";
                bool signed = (red != "" || blue != "")
                              && (red == "" || string.Equals(red, form["redCode"], StringComparison.OrdinalIgnoreCase))
                              && (blue == "" || string.Equals(blue, form["blueCode"], StringComparison.OrdinalIgnoreCase));
                result = signed ? 4 : 3;
                if (!signed && ((bool?)game["smsConfirmation"] ?? false))
                    data.SmsCodes[id] = sms = NewCode();
            }
            game["status"] = result;

            var uploads = LeagueData.ListOf(data.Uploads, id);
            var upload = new UploadedReport
            {
                Version = uploads.Count + 1,
                ReceivedAt = DateTime.Now,
                UploadUsername = form["uploadUsername"],
                EgrepVersion = form["egrepVersion"],
                RequestedStatus = requested,
                ResultStatus = result
            };
            string dir = Path.Combine(arrivedDir, "uploads");
            Directory.CreateDirectory(dir);
            upload.File = Path.Combine(dir, $"game-{id}-v{upload.Version}.xml");
            File.WriteAllText(upload.File, form["serializedData"]);
            File.WriteAllText(Path.ChangeExtension(upload.File, ".json"), JsonConvert.SerializeObject(new
            {
                gameId = id, upload.Version, upload.ReceivedAt, upload.UploadUsername, upload.EgrepVersion, status = requested,
                blueCode = form["blueCode"], redCode = form["redCode"], errors = form["errors"], jsonEnabled = form["jsonEnabled"],
                result, smsReturnCode = sms
            }, Formatting.Indented));
            uploads.Add(upload);
            Log($"  game report v{upload.Version} of game {id} stored in {upload.File}: status {result}{(sms != "" ? ", SMS code " + sms : "")}");
            return Reply.Json(new { Status = result, SmsReturnCode = sms });
        }

        private static string NewCode()
        {
            const string letters = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789";
            var bytes = new byte[6];
            using (var rng = RandomNumberGenerator.Create()) rng.GetBytes(bytes);
            return new string(bytes.Select(b => letters[b % letters.Length]).ToArray());
        }

        private Reply SavePlayerRosterForGame(NameValueCollection form)
        {
            int.TryParse(form["gameId"], out int id);
            JObject game = data.Game(id);
            string xml = form["xmlstring"] ?? "";
            if (game == null)
                return Reply.Text("Game not found", 404);
            try { new System.Xml.XmlDocument { XmlResolver = null }.LoadXml(xml); }
            catch (System.Xml.XmlException ex) { return Reply.Text("xmlstring is not XML: " + ex.Message, 400); }

            bool home = form["isHomeTeam"] == "1";
            var lineup = new SavedLineup { SavedAt = DateTime.Now, Xml = xml };
            string dir = Path.Combine(arrivedDir, "rosters");
            Directory.CreateDirectory(dir);
            lineup.File = Path.Combine(dir, $"game-{id}-{(home ? "home" : "away")}-{lineup.SavedAt:yyyyMMdd-HHmmss}.xml");
            File.WriteAllText(lineup.File, xml);
            (home ? data.HomeLineups : data.AwayLineups)[id] = lineup;
            Log($"  {(home ? "home" : "away")} lineup of game {id} saved in {lineup.File}");
            return Reply.Text("OK");
        }

        #endregion

        #region referee report (/dp) and easyRef

        private static readonly string[] StatusNames = { "SCHEDULED", "LIVE", "FINISHED", "COMPLETED", "CONFIRMED" };

        /// <summary>
        /// The referee's report on the uploaded versions: its remarks on the latest upload, and on each earlier one as
        /// history. Remarks the data file holds for versions not uploaded yet stay hidden.
        /// </summary>
        private Reply GameReportReferee(NameValueCollection q)
        {
            int.TryParse(q["gameId"], out int id);
            JObject game = data.Game(id);
            if (game == null || q["homeId"] != (string)game["homeTeamId"] || q["awayId"] != (string)game["awayTeamId"])
                return Reply.Json(new { status = "FORBIDDEN", reportJson = (string)null });

            var uploads = LeagueData.ListOf(data.Uploads, id);
            var remarks = (game["refereeRemarks"] ?? new JArray()).Children<JObject>().ToList();
            JObject Version(int v, DateTime? at) => new JObject
            {
                ["gameReportVersion"] = v,
                ["gameReportDate"] = at,
                ["remarks"] = new JArray(remarks.Where(r => (int)r["version"] == v).Select(r => new JObject { ["type"] = r["type"], ["comment"] = r["comment"] }))
            };
            var last = uploads.LastOrDefault();
            var report = Version(uploads.Count, last?.ReceivedAt);
            var notes = game["refereeNotes"] as JObject ?? new JObject();
            report["notesHome"] = notes["notesHome"];
            report["notesAway"] = notes["notesAway"];
            report["notesOfficials"] = notes["notesOfficials"];
            report["remarkHistory"] = new JArray(uploads.Take(uploads.Count - 1).Select(u => Version(u.Version, u.ReceivedAt)));

            int status = LeagueData.Status(game);
            var idBytes = new byte[16];
            BitConverter.GetBytes(id).CopyTo(idBytes, 0);
            return Reply.Json(new
            {
                gameId = new Guid(idBytes),
                status = status >= 0 && status < StatusNames.Length ? StatusNames[status] : status.ToString(),
                statusChangedAt = last?.ReceivedAt,
                statusChangedBy = last?.UploadUsername,
                homeConfirmationAt = (DateTime?)null,
                awayConfirmationAt = (DateTime?)null,
                homeConfirmationBy = (string)null,
                awayConfirmationBy = (string)null,
                editLevel = 0,
                reportJson = report.ToString(Formatting.None)
            });
        }

        private Reply EasyRef(NameValueCollection q)
        {
            var watch = Stopwatch.StartNew();
            if (string.IsNullOrEmpty(q["apiKey"]))
                return Reply.Json(new { StatusId = 401, StatusMsg = "apiKey missing", Data = (object)null, Duration = 0 });
            int.TryParse(q["losGameId"], out int id);
            JObject game = data.Game(id);
            if (game == null)
                return Reply.Json(new { StatusId = 404, StatusMsg = $"No game with LOS id {q["losGameId"]}", Data = new JArray(), Duration = (int)watch.ElapsedMilliseconds });
            return Reply.Json(new { StatusId = 0, StatusMsg = "OK", Data = game["officials"] ?? new JArray(), Duration = (int)watch.ElapsedMilliseconds });
        }

        #endregion

        #region arrivals

        private void Log(string line)
        {
            string stamped = $"{DateTime.Now:yyyy-MM-dd HH:mm:ss} {line}";
            Console.WriteLine(stamped);
            data.Arrivals.Add(stamped);
            if (data.Arrivals.Count > 200) data.Arrivals.RemoveAt(0);
            try { File.AppendAllText(Path.Combine(arrivedDir, "requests.log"), stamped + Environment.NewLine); }
            catch (IOException) { }
        }

        private static string Shorten(string s) => s.Length > 300 ? s.Substring(0, 300) + "..." : s;

        private string StatusPage()
        {
            var sb = new StringBuilder();
            sb.AppendLine("LOS stand-in: games and what clients sent (files in " + arrivedDir + ")");
            sb.AppendLine();
            foreach (var g in data.Games)
            {
                int id = (int)g["id"];
                int status = LeagueData.Status(g);
                sb.AppendLine($"game {id} {g["name"]}: {(status < StatusNames.Length ? StatusNames[status] : status.ToString())}, score {g["homeScore"] ?? 0}:{g["awayScore"] ?? 0}, " +
                              $"highlights {LeagueData.ListOf(data.Highlights, id).Count}, uploaded reports {LeagueData.ListOf(data.Uploads, id).Count}, " +
                              $"saved lineups home {(data.HomeLineups.ContainsKey(id) ? "yes" : "no")} away {(data.AwayLineups.ContainsKey(id) ? "yes" : "no")}" +
                              (data.SmsCodes.TryGetValue(id, out var sms) ? ", last SMS code " + sms : ""));
                foreach (var h in LeagueData.ListOf(data.Highlights, id))
                    sb.AppendLine($"    highlight {h["receivedAt"]:HH:mm:ss} {h["type"]} {h["data"]?.ToString(Formatting.None)}");
                foreach (var u in LeagueData.ListOf(data.Uploads, id))
                    sb.AppendLine($"    report v{u.Version} {u.ReceivedAt:HH:mm:ss} by {u.UploadUsername} -> {u.File}");
            }
            sb.AppendLine();
            sb.AppendLine("last requests:");
            foreach (var line in data.Arrivals) sb.AppendLine("  " + line);
            return sb.ToString();
        }

        private static NameValueCollection ParseForm(string s)
        {
            var result = new NameValueCollection(StringComparer.OrdinalIgnoreCase);
            foreach (var pair in s.Split(new[] { '&' }, StringSplitOptions.RemoveEmptyEntries))
            {
                int eq = pair.IndexOf('=');
                string name = WebUtility.UrlDecode(eq < 0 ? pair : pair.Substring(0, eq));
                string value = eq < 0 ? "" : WebUtility.UrlDecode(pair.Substring(eq + 1));
                result[name] = value;
            }
            return result;
        }

        #endregion
    }
}

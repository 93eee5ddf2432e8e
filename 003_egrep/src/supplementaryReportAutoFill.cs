/*
 * Keeps the supplementary reports of the current game report in step with player and penalty data,
 * always reaching that report through Session.Current.Data.Gamereport. Guest players marked in
 * their license ID, jersey number changes, and match or game-misconduct penalties each produce a
 * SupplementaryReport holding AffectedPerson entries copied from player records. Penalty reports
 * built from the penalty list are named by penalty code, time, jersey and side, and RemoveReports
 * splits that name apart again to drop reports whose penalty is gone. License IDs pass through
 * FormatGPLicenseID before they are stored.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using e_grep.Gamereport;

namespace e_grep
{
    public class SupplementaryReportAutoFill
    {

        /// <summary>
        /// A player counts as a guest when the license ID is exactly X after trimming and
        /// upper-casing, or contains ";X". With any guest, the single GastSpieler report is reused
        /// or created, its person list is rebuilt, and true is returned; with none, any GastSpieler
        /// report is removed and the result tells whether other reports remain.
        /// </summary>
        public static bool AdditionalGuestPlayers()
        {

            CompleteGameReport report = Session.Current.Data.Gamereport;

            List<clsSinglePlayer> tmpHome = report.playersHome.Where(w => (w.gameLicenseID.Trim().ToUpper() == "X") || (w.gameLicenseID.Contains(";X"))).ToList();
            List<clsSinglePlayer> tmpAway = report.playersAway.Where(w => (w.gameLicenseID.Trim().ToUpper() == "X") || (w.gameLicenseID.Contains(";X"))).ToList();


            if (tmpHome.Count() + tmpAway.Count() > 0)
            {
                //supplementary report eintragen

                var suppRep = new SupplementaryReport { ReportName = "GastSpieler", Category = "MISSING_LICENSE", Reason = "" };

                if (report.supplementaryReports.Any(s => s.ReportName == "GastSpieler"))
                {
                    suppRep = report.supplementaryReports.Where(w => w.ReportName == "GastSpieler").First();
                }
                else
                {
                    report.supplementaryReports.Add(suppRep);
                }

                

                
                // Replacing the list rather than appending keeps repeated calls from listing the
                // same guest twice.
                suppRep.AffectedPersons = new List<AffectedPerson>();

                foreach (clsSinglePlayer player in tmpHome)
                {
                    AffectedPerson ap = new AffectedPerson
                    {
                        Lastname = player.lastName,
                        Firstname = player.firstName,
                        Middlename = player.middleName,
                        Birthdate = player.dateOfBirth.Value,
                        IsHomeTeam = true,
                        LicenseNumber = FormatGPLicenseID(player.gameLicenseID)
                    };
                    suppRep.AffectedPersons.Add(ap);
                }

                foreach (clsSinglePlayer player in tmpAway)
                {
                    AffectedPerson ap = new AffectedPerson
                    {
                        Lastname = player.lastName,
                        Firstname = player.firstName,
                        Middlename = player.middleName,
                        Birthdate = player.dateOfBirth.Value,
                        IsHomeTeam = false,
                        LicenseNumber = FormatGPLicenseID(player.gameLicenseID)
                    };
                    suppRep.AffectedPersons.Add(ap);
                }
                return true;
            }
            // The list is refilled in place rather than reassigned, so the report keeps the same
            // list object.
            List<SupplementaryReport> temp = report.supplementaryReports.Where(w => w.ReportName != "GastSpieler").ToList();
            report.supplementaryReports.Clear();
            report.supplementaryReports.AddRange(temp);
            return report.supplementaryReports.Any();
        }

        /// <summary>
        /// Every call adds a new report, so two changes for one player give two reports; a missing
        /// birth date is stored as 1 January 1970.
        /// </summary>
        public static void JNRChange(clsSinglePlayer player, string newJNR)
        {
            CompleteGameReport report = Session.Current.Data.Gamereport;
            string gametimetext = Session.Current.Data.Gamereport.gamedata.currentGameTimeAsText;

            var suppRep = new SupplementaryReport { ReportName = "Trikotnummerwechsel", Category = "OTHER", Reason = "" };
            report.supplementaryReports.Add(suppRep);

            suppRep.AffectedPersons = new List<AffectedPerson>();

            AffectedPerson ap = new AffectedPerson
            {
                Lastname = player.lastName,
                Firstname = player.firstName,
                Middlename = player.middleName,
                Birthdate= player.dateOfBirth ?? new DateTime(1970, 1, 1),
                IsHomeTeam = player.isHomeTeam,
                LicenseNumber = FormatGPLicenseID(player.gameLicenseID)
            };
            suppRep.AffectedPersons.Add(ap);
             
            // Reads the jersey number still on the player as the old value, so this has to run
            // before the player's number is changed; the middle name appears only when it has
            // non-whitespace text.
            suppRep.Reason = ((string.IsNullOrWhiteSpace(player.middleName)) ? (gametimetext + ": " + player.firstName + " " + player.lastName + " wechselt Trikotnummer: " + player.playerJerseyNr) + " -> " + newJNR : (gametimetext + ": " + player.firstName + " " + player.middleName + " " + player.lastName + " wechselt Trikotnummer: " + player.playerJerseyNr) + " -> " + newJNR);
            
        }

        /// <summary>
        /// Looks up a participating player by jersey string on the given side; only when one is
        /// found is the report, named "&lt;penalty&gt; &lt;MM:SS&gt;", added and true returned,
        /// otherwise the report list is untouched.
        /// </summary>
        public static bool PenaltyReport(string penalty, string penaltyMMSS, string jerseynr, bool isHomeTeam, string reason = "")
        {
            //penalty : string 3-4 letters for penaltytype
            //penaltyMMSS : string MM:SS
            //jerseynr : Nummer des Spielers
            //isHometeam : boolean

            CompleteGameReport report = Session.Current.Data.Gamereport;

            //supplementary report eintragen

            var suppRep = new SupplementaryReport 
            { 
                ReportName = $"{penalty} {penaltyMMSS}",
                Category = penalty,
                Reason = reason
            };

           clsSinglePlayer player;

            if (isHomeTeam)
            {
                player = report.playersHome.Where(w => (w.IsParticipating) && (w.playerJerseyNr == jerseynr)).FirstOrDefault();
            } else {
                player = report.playersAway.Where(w => (w.IsParticipating) && (w.playerJerseyNr == jerseynr)).FirstOrDefault();
            }

            if (player != null)
            {
                report.supplementaryReports.Add(suppRep);

                AffectedPerson ap = new AffectedPerson
                {
                    Lastname = player.lastName,
                    Firstname = player.firstName,
                    Middlename = player.middleName,
                    Birthdate = player.dateOfBirth.Value,
                    IsHomeTeam = isHomeTeam,
                    LicenseNumber = FormatGPLicenseID(player.gameLicenseID)
                };

                suppRep.AffectedPersons.Add(ap);
                return true;
            }
            return false;
        }

        /// <summary>
        /// Selects penalties whose type contains MATCH, GAMI or GA-MI and makes sure each has a
        /// report naming its offender; returns true when any such penalty exists, even if no player
        /// matched it.
        /// </summary>
        public static bool PenaltyReport()
        {
            CompleteGameReport report = Session.Current.Data.Gamereport;

            List<clsPenalty> pensToCheck = report.penalties.Where(w=> (w.penaltyType.Contains("MATCH") || w.penaltyType.Contains("GAMI") || w.penaltyType.Contains("GA-MI"))).ToList();

            bool found = false;

            foreach (clsPenalty entry in pensToCheck)
            {
                found = true;
                // Text after ';' is the reason and hyphens are dropped from the code part, so
                // "GA-MI;text" gives category GAMI and reason "text".
                var pentype = entry.penaltyType.Split(';');
                var penalty = string.Join("", pentype[0].Split('-'));
                var penaltyMMSS = GameTime.SecToMMSS(entry.starttime,"");
                var penaltyReason = pentype.Length > 1 ? pentype[1] : "";

                // build supplementary report 
                //supplementary report name = "SCHV 17:00 #1 HOME"

                var reportname = $"{penalty} {penaltyMMSS} #{entry.offender} {(entry.isHomeTeam ? "HOME" : "AWAY")}";
                // The report name takes the form "GAMI 17:00 #1 HOME", the same four
                // space-separated parts RemoveReports expects.
                clsSinglePlayer player = entry.isHomeTeam ? report.playersHome.Where(w => (w.IsParticipating) && (w.JerseyNumberInt == entry.offender)).FirstOrDefault()
                : report.playersAway.Where(w => (w.IsParticipating) && (w.JerseyNumberInt == entry.offender)).FirstOrDefault();

                SupplementaryReport suppRep = report.supplementaryReports.Where(w => w.ReportName.Contains(reportname)).FirstOrDefault();

                // A penalty whose offender is not a participating player on that side gets no
                // report.
                if (player != null)
                {
                    // An existing report keeps its name and reason, and its person list is
                    // replaced so it always holds just the current offender.
                    if (suppRep == null)
                    {
                        // wenn noch keine Meldung vorhanden, neu anlegen

                        suppRep = new SupplementaryReport
                        {
                            ReportName = reportname,
                            Category = penalty,
                            Reason = penaltyReason
                        };

                        AffectedPerson ap = new AffectedPerson
                        {
                            Lastname = player.lastName,
                            Firstname = player.firstName,
                            Middlename = player.middleName,
                            Birthdate = player.dateOfBirth.Value,
                            IsHomeTeam = entry.isHomeTeam,
                            LicenseNumber = FormatGPLicenseID(player.gameLicenseID)
                        };

                        suppRep.AffectedPersons = new List<AffectedPerson>();
                        report.supplementaryReports.Add(suppRep);
                        suppRep.AffectedPersons.Add(ap);
                    }
                    else {
                        // wenn schon vorhanden, dann Update Spieler
                        AffectedPerson ap = new AffectedPerson
                        {
                            Lastname = player.lastName,
                            Firstname = player.firstName,
                            Middlename = player.middleName,
                            Birthdate = player.dateOfBirth.Value,
                            IsHomeTeam = entry.isHomeTeam,
                            LicenseNumber = FormatGPLicenseID(player.gameLicenseID)
                        };
                        suppRep.AffectedPersons.Clear();
                        suppRep.AffectedPersons.Add(ap);
                    }
                }

            }

            return found;
        }

        /// <summary>
        /// Checks only reports with category GAMI or MATCH and a four-part name with "#" in the
        /// third part; others always stay. A report is deleted when its person list is null or no
        /// matching penalty has the same side, start time and jersey; the side comes from the first
        /// affected person, so an empty person list never matches and the report is deleted.
        /// </summary>
        public static void RemoveReports()
        {
            CompleteGameReport report = Session.Current.Data.Gamereport;

            var matchedSupplReports = report.supplementaryReports.Where(w => (w.Category == "GAMI" || w.Category == "MATCH")).ToList();
            var reportsToDelete = new List<string>();

            foreach (SupplementaryReport reportMatch in matchedSupplReports)
            {

                var nameParts = reportMatch.ReportName.Split(' ');
                if (nameParts.Count() == 4)
                {
                    if (nameParts[2].Contains("#"))
                    {
                        GameTime timeSeconds = GameTime.FromMMSS(nameParts[1]);

                        bool? ishome = (reportMatch.AffectedPersons?.Count > 0) ? reportMatch.AffectedPersons.First().IsHomeTeam: (bool?)null;
                        int jerseynr = 0;
                        // A jersey part that is not a number leaves jerseynr at 0.
                        int.TryParse(nameParts[2].Trim('#'), out jerseynr);
                       
                        var gamipenalty = report.penalties.Any(
                                  w => ((w.penaltyType.Contains("MATCH") || w.penaltyType.Contains("GAMI") || w.penaltyType.Contains("GA-MI")) &&
                                  (ishome != null) && (w.isHomeTeam == ishome) &&
                                  (w.starttime == timeSeconds) && (w.offender == jerseynr)));

                        if ((reportMatch.AffectedPersons == null) || (!gamipenalty))
                        {
                            reportsToDelete.Add(reportMatch.ReportName);
                        }
                    }
                }
            }

            // Deletion goes by name, so every report sharing a deleted name is removed.
            var temp = report.supplementaryReports.Where(r => !reportsToDelete.Contains(r.ReportName)).ToList();
            report.supplementaryReports.Clear();
            report.supplementaryReports.AddRange(temp);
        }

        /// <summary>
        /// Turns every ";X" guest marker into "(X)", so "12345;X" becomes "12345(X)", while a plain
        /// "X" is returned unchanged.
        /// </summary>
        private static string FormatGPLicenseID(string licensenumber)
        {
            string rv = licensenumber;

            if (licensenumber.Contains(";X"))
            {
                rv = licensenumber.Replace(";X", "(X)");
            } 

            return rv;
        }


    }
}

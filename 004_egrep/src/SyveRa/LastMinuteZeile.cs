/*
 * Turns either a roster player or a team official into a RosterData entry, and keeps the row's
 * name, position, jersey, license and reason text alongside a Guid and the built entry. Both
 * overloads first set jersey "-1" and an empty license, so null input returns an entry with only
 * those two values set.
 */
using Newtonsoft.Json;
using System;

namespace SyveRa
{
    public class LastMinuteZeile
    {
        public Guid Guid { get; set; }
        public e_grep.UpdateManager.RosterData SinglePlayer { get; set; }
        public string Lastname { get; set; }
        public string Firstname { get; set; }
        public string Middlename { get; set; }
        public string Position { get; set; }
        public string JerseyNr { get; set; }
        public string LicenseNr { get; set; }
        public string Reason { get; set; }

        public e_grep.UpdateManager.RosterData CreateclsSinglePlayer(e_grep.RosterPlayer pl )
        {
            e_grep.UpdateManager.RosterData _csp = new e_grep.UpdateManager.RosterData();
            _csp.gameLicenseID = "";
            _csp.playerJerseyNr = "-1";
            if (pl != null)
            {
                _csp.firstName = pl.firstname;
                _csp.lastName = pl.lastname;
                _csp.middleName = pl.middlename;
                _csp.playerid = pl.id;
                // A null jersey number keeps the "-1" default, and a null license number below
                // keeps the empty string.
                _csp.playerJerseyNr = (pl.jerseyNr == null)? "-1" : pl.jerseyNr;
                _csp.dateOfBirth = pl.birthdate;
                _csp.positionAsString = pl.position;
                _csp.LineupLine = 1;
                _csp.isStartingPlayer = false;
                _csp.gameLicenseID = (pl.licenseNr == null)? "" : pl.licenseNr;
                _csp.captain = "";
            }
            return _csp;

        }

        public e_grep.UpdateManager.RosterData CreateclsSinglePlayer ( e_grep.TeamOfficial to )
        {

            // The template's empty values only give DeserializeAnonymousType the property names
            // and types to read from additionalData.
            var anyomTO = new
            {
                job = "",
                licenseNo = "",
                licenseVerified = ""
            };

            e_grep.UpdateManager.RosterData _csp = new e_grep.UpdateManager.RosterData();
            _csp.gameLicenseID = "";
            _csp.playerJerseyNr = "-1";
            if (to != null)
            {
                // Any exception while parsing is swallowed, leaving jersey "-1" and the empty
                // license in place; on success the job text fills the jersey field.
                try
                {
                var o = JsonConvert.DeserializeAnonymousType(to.additionalData, anyomTO );
                _csp.playerJerseyNr = o.job;
                _csp.gameLicenseID = o.licenseNo;
                } catch { }
                _csp.firstName = to.firstname;
                _csp.lastName = to.lastname;
                _csp.middleName = to.middlename;
                _csp.playerid = to.id;
                _csp.dateOfBirth = to.birthdate;
                // Entries built from officials always carry the position text "TO", whatever the
                // parsed job.
                _csp.positionAsString = "TO";
                _csp.LineupLine = 1;
                _csp.isStartingPlayer = false;
                _csp.captain = "";
                _csp.gameLicenseID = "";

            }
            return _csp;

        }

        public LastMinuteZeile() { }
    }
}

/*
 * Plain property shapes for a referee's game report and its status, with lowercase names that a
 * default JSON serializer uses as keys unchanged; constructors create empty lists so remarks and
 * remarkHistory start non-null.
 */
using System;
using System.Collections.Generic;

namespace LOS6Management.Models.Json
{
    public class GameReportReferee
    {
        public int gameReportVersion { get; set; }
        public DateTime? gameReportDate { get; set; }
        public List<Remark> remarks { get; set; }
        /// <summary>
        /// Home and away notes share NotesTeamOfficial; officials use NotesGameOfficial, which adds
        /// a second comment.
        /// </summary>
        public NotesTeamOfficial notesHome { get; set; }
        public NotesGameOfficial notesOfficials { get; set; }
        public NotesTeamOfficial notesAway { get; set; }

        public GameReportReferee()
        {
            remarks = new List<Remark>();
        }
    }

    public class GameReportRefereeWithHistory : GameReportReferee
    {
        /// <summary>
        /// Holds whole GameReportReferee objects, not just Remark entries.
        /// </summary>
        public List<GameReportReferee> remarkHistory { get; set; }

        public GameReportRefereeWithHistory()
        {
            remarkHistory = new List<GameReportReferee>();
        }
    }

    public class Remark
    {
        public string type { get; set; }

        public string comment { get; set; }
    }

    public class NotesGameOfficial
    {
        public string comment { get; set; }
        public string comment2 { get; set; }
        public string name { get; set; }
    }

    public class NotesTeamOfficial
    {
        public string comment { get; set; }
        public string name { get; set; }
    }

    public class GamereportRefereeStatus
    {
        public string status { get; set; }
        public DateTime? statusChangedAt { get; set; }
        public DateTime? homeConfirmationAt { get; set; }
        public DateTime? awayConfirmationAt { get; set; }
    }

    public class GamereportRefereeFullStatus : GamereportRefereeStatus
    {
        public Guid gameId { get; set; }
        /// <summary>
        /// The report as a JSON string, stored alongside who changed the status and who confirmed
        /// for each team.
        /// </summary>
        public string reportJson { get; set; }
        public string statusChangedBy { get; set; }
        public string homeConfirmationBy { get; set; }
        public string awayConfirmationBy { get; set; }
        public int editLevel { get; set; }

    }

    public class GrrData
    {
        public string grrStatus { get; set; }
        public int losGameStatus { get; set; }
        /// <summary>
        /// Pairs the report object with a status string and an integer game status, so a reader
        /// gets both in one payload.
        /// </summary>
        public GameReportReferee data { get; set; }


    }
}

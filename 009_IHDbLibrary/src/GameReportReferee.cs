/*
 * GameReportReferee holds one referee report for a game as JSON with a string status, who changed
 * it and when, and separate home and away confirmations. GameReportVersion is a required int
 * starting at 0, and nothing here ties it to GameReport.Version.
 */
namespace IHDbLibrary
{
    using System;
    
    [Serializable]
    public class GameReportReferee
    {
        public int Id { get; set; }
        public Nullable<int> GameId { get; set; }
        public string Status { get; set; }
        public string StatusChangedBy { get; set; }
        public Nullable<System.DateTime> StatusChangedAt { get; set; }
        public string HomeConfirmationBy { get; set; }
        public Nullable<System.DateTime> HomeConfirmationAt { get; set; }
        public string AwayConfirmationBy { get; set; }
        public Nullable<System.DateTime> AwayConfirmationAt { get; set; }
        public string ReportJson { get; set; }
        public int GameReportVersion { get; set; }
    
        public virtual Game Game { get; set; }
    }
}

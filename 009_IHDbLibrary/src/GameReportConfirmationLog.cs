/*
 * GameReportConfirmationLog records one confirmation attempt on a game report: its date, a
 * nullable success flag, any data found incorrect, the method used and an official id; every field
 * is nullable.
 */
namespace IHDbLibrary
{
    using System;
    
    [Serializable]
    public class GameReportConfirmationLog
    {
        public int Id { get; set; }
        public Nullable<System.DateTime> ConfirmationDate { get; set; }
        public Nullable<bool> ConfirmationSuccess { get; set; }
        public string IncorrectData { get; set; }
        public Nullable<int> CorrectGameOfficialId { get; set; }
        public Nullable<int> ConfirmationMethod { get; set; }
        public Nullable<int> GameReportId { get; set; }
    
        public virtual GameOfficial GameOfficial { get; set; }
        public virtual GameReport GameReport { get; set; }
    }
}

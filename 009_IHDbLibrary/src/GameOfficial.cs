/*
 * GameOfficial ties a Person to an optional league and holds pass number and signature password
 * and phone fields, together with the game reports and confirmation log rows that point to the
 * official.
 */
namespace IHDbLibrary
{
    using System;
    using System.Collections.Generic;
    
    [Serializable]
    public class GameOfficial
    {
        public GameOfficial()
        {
            // GameReport and GameReport1 are two separate links from GameReport, matching its
            // GameOfficial and GameOfficial1 references; which one follows which id is not stated
            // here.
            this.GameReport = new HashSet<GameReport>();
            this.GameReport1 = new HashSet<GameReport>();
            this.GameReportConfirmationLog = new HashSet<GameReportConfirmationLog>();
        }
    
        public int Id { get; set; }
        public int PersonId { get; set; }
        public string PassNr { get; set; }
        public string SignaturePassword { get; set; }
        public string SignatureCellPhoneNumber { get; set; }
        public Nullable<int> LeagueId { get; set; }
    
        public virtual Person Person { get; set; }
        public virtual League League { get; set; }
        public virtual ICollection<GameReport> GameReport { get; set; }
        public virtual ICollection<GameReport> GameReport1 { get; set; }
        public virtual ICollection<GameReportConfirmationLog> GameReportConfirmationLog { get; set; }
    }
}

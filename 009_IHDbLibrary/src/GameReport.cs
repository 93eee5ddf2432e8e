/*
 * GameReport stores one uploaded version of a game's report: serialized data, the raw uploaded
 * file, uploader and dates, and the signature confirmation state. Several reports can belong to
 * one game, told apart by Version, and nothing here keeps versions unique or increasing.
 */
namespace IHDbLibrary
{
    using System;
    using System.Collections.Generic;
    
    [Serializable]
    public class GameReport
    {
        public GameReport()
        {
            this.Boxscore = new HashSet<Boxscore>();
            this.BoxscoreTeam = new HashSet<BoxscoreTeam>();
            this.GameReportConfirmationLog = new HashSet<GameReportConfirmationLog>();
        }
    
        public int Id { get; set; }
        public int GameId { get; set; }
        public int Version { get; set; }
        public string SerializedData { get; set; }
        public Nullable<int> Status { get; set; }
        public Nullable<System.DateTime> UploadDate { get; set; }
        public string FileVersion { get; set; }
        public byte[] UploadedFile { get; set; }
        public string UploadUser { get; set; }
        public Nullable<System.DateTime> TransferredIntoDB { get; set; }
        public string SignatureConfimationCode { get; set; }
        /// <summary>
        /// RedConfirmationId and BlueConfirmationId are nullable ids pointing at officials, read
        /// through GameOfficial and GameOfficial1; a null id leaves that reference empty.
        /// </summary>
        public Nullable<int> RedConfirmationId { get; set; }
        public Nullable<int> BlueConfirmationId { get; set; }
        public Nullable<System.DateTime> SignatureConfirmationDate { get; set; }
        /// <summary>
        /// GameGeprueft is a nullable int, not a bool, and DatumPruefung is its nullable date.
        /// </summary>
        public Nullable<int> GameGeprueft { get; set; }
        public Nullable<System.DateTime> DatumPruefung { get; set; }
    
        public virtual ICollection<Boxscore> Boxscore { get; set; }
        public virtual ICollection<BoxscoreTeam> BoxscoreTeam { get; set; }
        public virtual GameOfficial GameOfficial { get; set; }
        public virtual GameOfficial GameOfficial1 { get; set; }
        public virtual ICollection<GameReportConfirmationLog> GameReportConfirmationLog { get; set; }
        public virtual Game Game { get; set; }
    }
}

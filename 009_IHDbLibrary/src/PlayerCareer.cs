/*
 * One span of a player's time with a team in a division, from Von to Bis. It carries jersey,
 * position, captaincy, nationality and career-type details, and the suspensions, special playing
 * permissions and last-minute registrations tied to it.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class PlayerCareer
    {
        public PlayerCareer()
        {
            this.LastMinuteRegistration = new HashSet<LastMinuteRegistration>();
            this.Suspension = new HashSet<Suspension>();
            this.SpecialPlayingPermission = new HashSet<SpecialPlayingPermission>();
        }
    
        public int Id { get; set; }
        public int PlayerId { get; set; }
        public int TeamId { get; set; }
        public int DivisionId { get; set; }
        /// <summary>
        /// Von and Bis are non-nullable DateTime values, so unset ones hold DateTime.MinValue.
        /// Nothing here checks that Von comes before Bis or that spans for one player do not
        /// overlap.
        /// </summary>
        public System.DateTime Von { get; set; }
        public System.DateTime Bis { get; set; }
        public Nullable<int> PositionId { get; set; }
        public Nullable<int> JerseyNr { get; set; }
        public Nullable<int> Jersey2Nr { get; set; }
        public string Captain { get; set; }
        public string Line { get; set; }
        public string Nation { get; set; }
        public string Nation2 { get; set; }
        public Nullable<int> CareerTypeId { get; set; }
        public Nullable<decimal> FederationPoints { get; set; }
        /// <summary>
        /// IsDecativated, CountsAsNativePlayer and the other nullable fields have three states, so
        /// null must be handled apart from false.
        /// </summary>
        public Nullable<bool> IsDecativated { get; set; }
        public string PictureShortGuid { get; set; }
        public Nullable<bool> CountsAsNativePlayer { get; set; }
        public string AdditionalInformation { get; set; }
        public Nullable<System.Guid> GPxxGUID { get; set; }
    
        public virtual Division Division { get; set; }
        public virtual ICollection<LastMinuteRegistration> LastMinuteRegistration { get; set; }
        public virtual Player Player { get; set; }
        public virtual Team Team { get; set; }
        public virtual ICollection<Suspension> Suspension { get; set; }
        public virtual ICollection<SpecialPlayingPermission> SpecialPlayingPermission { get; set; }
    }
}

/*
 * Records a permission under a named rule for a target given by a type string and an id, with
 * optional links to a career, a league, a person and an account.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class SpecialPlayingPermission
    {
        public int Id { get; set; }

        public int? CareerId { get; set; } 

        public string TargetType { get; set; } 

        /// <summary>
        /// TargetId only has meaning together with TargetType, and nothing in this class ties the
        /// pair to the Person or Account navigation.
        /// </summary>
        public int? TargetId { get; set; } 

        public string Rulename { get; set; } 

        public DateTime? LastModifiedAt { get; set; } 

        public int? LastModifiedBy { get; set; } 

        public int? LeagueId { get; set; } 

        public virtual Account Account { get; set; } 
        
        public virtual Person Person { get; set; } 
        
        public virtual League League { get; set; } 
        
        public virtual PlayerCareer PlayerCareer { get; set; } 
    }
}

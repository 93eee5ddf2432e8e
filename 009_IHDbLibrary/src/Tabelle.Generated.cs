/*
 * Holds one table snapshot for a division, labelled by Spieltag, Runde, Datum and Bezeichnung,
 * with a live flag, a status and two sets of TabellenZeile rows.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class Tabelle
    {
        /// <summary>
        /// Both row sets start empty rather than null; because both hold TabellenZeile, a row may
        /// be reached from either set depending on which foreign key the mapping uses.
        /// </summary>
        public Tabelle()
        {
            SubTabellenZeile = new HashSet<TabellenZeile>();
            TabellenZeile = new HashSet<TabellenZeile>();
        }
    
        public int Id { get; set; }

        public int DivisionId { get; set; } 

        public int? Spieltag { get; set; } 

        public int? Runde { get; set; } 

        public DateTime? Datum { get; set; } 

        public string Bezeichnung { get; set; } 

        public bool? ShowBonusPoints { get; set; } 

        /// <summary>
        /// IsLive is a plain bool defaulting to false, while ShowBonusPoints is nullable and can
        /// also be null.
        /// </summary>
        public bool IsLive { get; set; } 

        public DateTime? LastUpdate { get; set; } 

        public int? Status { get; set; }

        public virtual Division Division { get; set; } 
        
        public virtual ICollection<TabellenZeile> SubTabellenZeile { get; set; } 
        
        public virtual ICollection<TabellenZeile> TabellenZeile { get; set; }
    }
}

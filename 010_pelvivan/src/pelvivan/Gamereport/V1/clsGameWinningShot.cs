/*
 * Records one game-winning-shot attempt: team side, shooter, goalie and result. Sorting a list of
 * them puts the attempts in gwsShotOrder.
 */
using System;
using System.Runtime.Serialization;


namespace pelvivan.Gamereport.V1
{
   [Serializable()]
    [DataContract()]
   public class clsGameWinningShot : IComparable<clsGameWinningShot>
    {
        [DataMemberAttribute]
        public int id;
        [DataMemberAttribute]
        public bool isHomeTeam;
        [DataMemberAttribute]
        public int player;
        [DataMemberAttribute]
        public bool hasScored;
        [DataMemberAttribute]
        public int goalie;
        [DataMemberAttribute]
        public int gwsShotOrder;

        /// <summary>
        /// Compares only gwsShotOrder, so equal orders count as equal regardless of the other
        /// fields.
        /// </summary>
        public int CompareTo(clsGameWinningShot other)
        {
            return gwsShotOrder.CompareTo(other.gwsShotOrder);
        }


    }
}

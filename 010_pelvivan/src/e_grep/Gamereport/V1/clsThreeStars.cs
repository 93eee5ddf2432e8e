/*
 * Records a game's three star picks, each as a jersey number and a flag for whether that player
 * belongs to the home team, written through DataContract serialization.
 */
using System;
using System.Runtime.Serialization;

namespace e_grep.Gamereport.V1
{
    [Serializable]
    [DataContract()]
    public class clsThreeStars
    {
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int firstStarJerseyNr;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public bool firstStarIsHomeTeam;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int secondStarJerseyNr;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public bool secondStarIsHomeTeam;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int thirdStarJerseyNr;
        [System.Runtime.Serialization.DataMemberAttribute()]
        public bool thirdStarIsHomeTeam;
    }
}

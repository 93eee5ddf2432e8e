using System;

using System.Runtime.Serialization;

namespace pelvivan.Gamereport.V1
{
    /// <summary>
    /// this class contains information about goalie records, that means the association of a goalie jerseyNumber to time spent in game and goals against (without emptynet goals)
    /// </summary>
    [Serializable()]
    [DataContract()]
   public class clsGkRecord
   {
       /// <summary>
       /// goalKeeper is an int while goalie changes use string jersey numbers, so convert before
       /// comparing.
       /// </summary>
       [DataMemberAttribute]
       public int goalKeeper;
       [DataMemberAttribute]
       public bool isHome;
       [DataMemberAttribute]
       public int secondsPlayed;
       /// <summary>
       /// Per the class summary, empty net goals are not counted here.
       /// </summary>
       [DataMemberAttribute]
       public int goalsAgainst;
       
   }
}

/*
 * Records a span of time during which the puck stayed in one zone, with the play direction and the
 * zone it left toward. durationMS and displayedtype are computed DataMember properties with empty
 * setters. displayedtype renders the span as one text line, labeling zones from the home team's
 * view.
 */
using System;
using System.Runtime.Serialization;


namespace pelvivan.Gamereport.V1
{
    [Serializable()]
    [DataContract()]
   public class clsPuckPosition
   {
       [DataMemberAttribute]
       public int id;

       [DataMemberAttribute]
       public int timeBeginMS;

       [DataMemberAttribute]
       public int timeEndMS;

       [DataMemberAttribute]
       public bool homeTeamPlayedLeft;

       [DataMemberAttribute]
       public int zone;


        [DataMemberAttribute]
        public int exitZone;
       /// <summary>
       /// default constructor
       /// </summary>
       public clsPuckPosition()
       {
       }

        /// <summary>
        /// Constructor for playfield displays
        /// </summary>
        /// <param name="beginTimeMS">game time in MS when puck zone starts</param>
        /// <param name="homeTeamIsLeft">needed for whole scorereport logic to remain consistent</param>
        /// <param name="zoneNr">0 for defensive, 1 for neutral, 2 for offensive zone as seen from the home team, respective for the away team</param>
       public clsPuckPosition(int beginTimeMS, bool homeTeamIsLeft, int zoneNr)
       {
           // timeEndMS stays 0 until a caller sets it, and displayedtype reads 0 as "still open".
           // An exitZone of -1 means no exit has been recorded.
           this.timeBeginMS = beginTimeMS;
           this.homeTeamPlayedLeft = homeTeamIsLeft;
           this.zone = zoneNr;
           this.exitZone = -1;
       }

       /// <summary>
       /// returns the difference of timeEndMS and timeStartMS, to measure how long puck was in a zone
       /// </summary>
       [DataMemberAttribute]
       public int durationMS { 
           // A negative span clamps to 0; for example, begin 60000 with end still 0 gives 0
           // instead of -60000.
           get
           {
               if (timeEndMS - timeBeginMS >= 0) return timeEndMS - timeBeginMS;
               else return 0;
           }

           // Empty setter, so an incoming value is discarded.
           set { }
       }

        [DataMemberAttribute]
        public string displayedtype 
        { get {
            string exitString = "";
            string timefrom = ms2mmss(timeBeginMS);
            // An end of 0 prints as "--:--" instead of "00:00".
            string timeto = (timeEndMS == 0) ? "--:--" : ms2mmss(timeEndMS);
            // A negative span, such as an open end after a nonzero begin, prints as "--:--".
            string diff =  (timeEndMS-timeBeginMS >= 0) ? ms2mmss(timeEndMS-timeBeginMS) : "--:--";
            string besetzung = "";
            string play_direction = "";
            // When the home team plays left, zone 0 is the home defensive zone and zone 2 the
            // offensive one; the other branch swaps them. Zone and exit pairs not listed leave the
            // exit text empty, and a zone outside 0 to 2 leaves the zone label empty.
            if (homeTeamPlayedLeft)
            {
                play_direction = ">LEFT2right>";
                if (zone == 0) besetzung = "homeDEF";
                if (zone == 1) besetzung = "homeNEU";
                if (zone == 2) besetzung = "homeOFF";
                if (exitZone == -1) exitString = "";
                if (zone == 0 && exitZone == 1) exitString = ">NEUTRAL";
                if (zone == 0 && exitZone == 2) exitString = ">CLEARING";
                if (zone == 1 && exitZone == 2) exitString = ">ON ATTACK";
                if (zone == 1 && exitZone == 0) exitString = ">ON DEFENSE";
            }
            else
            {
                play_direction = "<RIGHT2left<";
                if (zone == 0) besetzung = "homeOFF";
                if (zone == 1) besetzung = "homeNEU";
                if (zone == 2) besetzung = "homeDEF";
                if (exitZone == -1) exitString = "";
                if (zone == 2 && exitZone == 1) exitString = ">NEUTRAL";
                if (zone == 2 && exitZone == 0) exitString = ">CLEARING";
                if (zone == 1 && exitZone == 0) exitString = ">ON ATTACK";
                if (zone == 1 && exitZone == 2) exitString = ">ON DEFENSE";
            }

            // Example: begin 65000, end 125500, home playing left, zone 0, exit 1 gives "01:05
            // 02:05 01:00 >LEFT2right> homeDEF>NEUTRAL".
            return timefrom + " " + timeto + " " + diff + " " + play_direction + " " + besetzung + exitString;

        }
        set { }
        }

        /// <summary>
        /// Integer division drops the milliseconds, so 60500 gives "01:00". Minutes are not wrapped
        /// at 60.
        /// </summary>
        private string ms2mmss(int value)
        {
            value = value / 1000;
            int minutes = value / 60;
            int seconds = value % 60;
            string mm = minutes.ToString();
            if (minutes < 10) mm = "0" + mm;
            string ss = seconds.ToString();
            if (seconds < 10) ss = "0" + ss;
            return mm + ":" + ss;
        }

        
		
   }
}

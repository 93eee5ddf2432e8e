using System;
using System.Runtime.Serialization;

namespace pelvivan.Gamereport.V1
{
    /// <summary>
    /// Class contains information about a GameOfficial.
    /// </summary>
    [Serializable()]
    [DataContract()]
    public class clsGameOfficial
    {
        /// <summary>
        /// Function of the game official. In most cases his referee or linesmen. Possible values are "REF", "LR", "LL" and "Referee Observer"
        /// </summary>
        public string functionName;
        /// <summary>
        /// The game off.'s full name in one string ("Firstname Lastname")
        /// </summary>
        public string fullPersonName;
        /// <summary>
        /// Name of the game official.
        /// </summary>
        public string personName;
        /// <summary>
        /// Firstname of the game official.
        /// </summary>
        public string personFirstName;
        /// <summary>
        /// object ID of an game official.
        /// </summary>
        public string goffNr
        {
            get; set;
        }
        /// <summary>
        /// Password to check.
        /// </summary>
        public string goffPwd;
        public string personNationOlympic
        {
            get; set;
        }

        public clsGameOfficial()
        {
        }

        /// <summary>
        /// Constructor for the LocalSQL webservice - only needs the two parameters
        /// </summary>
        /// <param name="funcName"></param>
        /// <param name="persName"></param>
        public clsGameOfficial (string funcName, string persName)
        {
            // Only a single name is given here, so fullPersonName repeats personName and no goffNr
            // is set.
            this.functionName = funcName;
            this.personName = persName;
            this.fullPersonName = persName;
        }

        /// <summary>
        /// Constructor for the plverein web service
        /// </summary>
        /// <param name="funcName"></param>
        /// <param name="persName"></param>
        /// <param name="persFirstName"></param>
        /// <param name="persNationOlympic"></param>
        /// <param name="goNr"></param>
        public clsGameOfficial(string funcName, string persName, string persFirstName, string persNationOlympic, string goNr)
        {
            // This overload leaves fullPersonName null, so callers must not rely on it to build a
            // display name.
            this.functionName = funcName;
            this.personName = persName;
            this.goffNr = goNr;
            // The password starts empty, so a check against it has to handle an empty value.
            this.goffPwd = "";
            this.personFirstName = persFirstName;
            this.personNationOlympic = persNationOlympic;
        }

        /// <summary>
        /// Constructor for the plverein web service for the full report
        /// </summary>
        /// <param name="funcName"></param>
        /// <param name="persName"></param>
        /// <param name="persFirstName"></param>
        /// <param name="persNationOlympic"></param>
        /// <param name="goNr"></param>
        /// <param name="fullPersName"></param>
        public clsGameOfficial(string funcName, string persName, string persFirstName, string persNationOlympic, string goNr, string fullPersName)
        {
            // Same as the previous overload but also stores the full name that was passed in.
            this.functionName = funcName;
            this.personName = persName;
            this.fullPersonName = fullPersName;
            this.goffNr = goNr;
            this.goffPwd = "";
            this.personFirstName = persFirstName;
            this.personNationOlympic = persNationOlympic;
        }
    }
}

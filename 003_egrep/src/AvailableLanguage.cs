/*
 * Holds one language choice as a short code, a long name and two flag strings, all set once
 * through the constructor.
 */
namespace e_grep
{
    public class AvailableLanguage
    {
        public string Shortname { get; set; }
        public string Longname { get; set; }
        public string FirstFlag { get; set; }
        public string SecondFlag { get; set; }

        /// <summary>
        /// Stores the arguments unchecked, so nulls pass straight through.
        /// </summary>
        public AvailableLanguage(string shortname, string longname, string firstFlag, string secondFlag)
        {
            this.Shortname = shortname;
            this.Longname = longname;
            this.FirstFlag = firstFlag;
            this.SecondFlag = secondFlag;
        }
    }
}

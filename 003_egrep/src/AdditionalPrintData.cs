/*
 * Holds the values passed along for printing: an event name, a league logo as a Base64 string, a
 * headline, and a width and height.
 */
namespace e_grep
{
    public class AdditionalPrintData
    {
        /// <summary>
        /// The parameterless form sets empty strings and a size of 1 by 1, so no property starts
        /// null or zero.
        /// </summary>
        public AdditionalPrintData()
        {
            this.EventName = "";
            this.LeagueLogoBase64 = "";
            this.Height = 1;
            this.Width = 1;
            this.Headline = "";
        }
        public AdditionalPrintData(string eventName , string logo, int width, int height, string headline)
        {
            this.EventName = eventName;
            this.LeagueLogoBase64 = logo;
            this.Width = width;
            this.Height = height;
            this.Headline = headline;
        }

        public string EventName { get; set; }

        public string LeagueLogoBase64 { get; set; }


        public int Height { get; set; }

        public int Width { get; set; }

        public string Headline { get; set; }


    }
}

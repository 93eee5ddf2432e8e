using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class PenaltyCode
    {
        public int Id { get; set; }
        /// <summary>
        /// PelromexCode is text. Nothing here keeps it unique.
        /// </summary>
        public string PelromexCode { get; set; }
        public string LongDescriptionEN { get; set; }
        public string SytavioCategory { get; set; }
    }
}

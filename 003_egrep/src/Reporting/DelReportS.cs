/*
 * Holds supplementary report template texts: a container pairs a list of texts with a ValidFrom
 * stamp, and each text carries a category, a settings id and the text itself.
 */
using System;
using System.Collections.Generic;

namespace e_grep.Reporting
{
    public class SupplementaryReportTemplateTextContainer
    {
        public DateTime ValidFrom { get; set; }
        public List<SupplementaryReportTemplateText> TemplateTexts { get; set; }

        /// <summary>
        /// Both constructors stamp ValidFrom with the local time at construction and start an empty
        /// list; the second then adds the one text it is given.
        /// </summary>
        public SupplementaryReportTemplateTextContainer()
        {
            ValidFrom = DateTime.Now;
            TemplateTexts = new List<SupplementaryReportTemplateText>();
        }
        public SupplementaryReportTemplateTextContainer(SupplementaryReportTemplateText text)
        {
            ValidFrom = DateTime.Now;
            TemplateTexts = new List<SupplementaryReportTemplateText>();
            TemplateTexts.Add(text);
        }
    }

    public class SupplementaryReportTemplateText
    {
        public string Category { get; set; }
        public string SettingsId { get; set; }
        public string TemplateText { get; set; }

        public SupplementaryReportTemplateText()
        {

        }
    }
}

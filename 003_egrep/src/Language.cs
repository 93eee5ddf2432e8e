/*
 * Loads a table of translated texts from config/Multilanguage.xlsx into one shared instance and
 * looks the texts up by code. InitLanguage must run before the indexer is used, and each call
 * replaces the whole table.
 */
using ClosedXML.Excel;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace e_grep
{
    public class Language
    {
        private Language()
        {
        }

        private Dictionary<string, string> data = new Dictionary<string, string>();

        public static Language Current { get; private set; } = new Language();

        /// <summary>
        /// Throws KeyNotFoundException for a code that is not in the table.
        /// </summary>
        public string this[string code]
        {
            get
            {
                return data[code];
            }
        }

        public void InitLanguage(string language, string startupPath)
        {
            try
            {
                string multiLangPath = Path.Combine(startupPath, "config", "Multilanguage.xlsx");
                var wb = new XLWorkbook(multiLangPath);
                var ws = wb.Worksheets.First();
                var rows = ws.RowsUsed(XLCellsUsedOptions.AllContents, null);
                // The position in this list plus one is the spreadsheet column: "de" is index 1,
                // so it reads column 2 (B), while column A holds the codes. An unknown language
                // gives 0, which is not a 1-based column number.
                var languages = new List<string>() { "Code", "de", "en", "it", "nl", "et" };
                int langPos = languages.IndexOf(language) + 1;
                data.Clear();
                foreach (var row in rows)
                {
                    // Row 1 is the header row and is skipped.
                    if (row.RowNumber() > 1)
                    {
                        data.Add(row.Cell("A").Value.ToString(), row.Cell(langPos).Value.ToString());
                    }
                }
            }
            catch (Exception)
            {
                // Any failure, including a missing file or a code repeated in column A, is
                // rethrown as FileNotFoundException, and the table may be left partly filled since
                // it was already cleared.
                throw new FileNotFoundException();
            }
        }
    }
}

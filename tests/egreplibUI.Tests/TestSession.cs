/*
 * Start writes a settings file, two code files and a language workbook into one fixed temporary
 * folder. It then starts the session and language and sets the live clock. Because the folder name
 * is fixed, every Start overwrites the same files. Field and Call reach private instance members
 * so tests can drive controls as the user would.
 */
using System;
using System.IO;
using System.Reflection;
using ClosedXML.Excel;
using e_grep;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace egreplibUI.Tests
{
    /// <summary>
    /// A session as the program starts it: settings file, penalty and goal code files and the
    /// language sheet in a temporary startup folder; 3 periods of 20 minutes, clock counting up,
    /// live time 25:00 (period 2).
    /// </summary>
    internal static class TestSession
    {
        /// <summary>
        /// Each code becomes one row of the language sheet, with a placeholder text.
        /// </summary>
        private static readonly string[] LanguageCodes = { "33a", "35", "353", "410", "85a", "99a", "239", "243", "244", "245", "246", "248", "459", "461", "462", "463", "464", "465", "466", "467", "468", "552", "553", "554", "555", "556", "557", "558", "559", "560", "571", "572", "573", "2a", "509", "599", "600" };

        public static Session Start()
        {
            // The same folder is used in every run and is not deleted.
            string dir = Path.Combine(Path.GetTempPath(), "egreplibUI.Tests");
            Directory.CreateDirectory(Path.Combine(dir, "settings"));
            Directory.CreateDirectory(Path.Combine(dir, "config"));
            // The penalty and goal file names given here match the files written into config
            // below.
            File.WriteAllText(Path.Combine(dir, "settings", "TEST-settings.xml"),
                "<egrep><outputformat>1</outputformat><penaltyfilepath>penalties.xml</penaltyfilepath><goalfilepath>goals.xml</goalfilepath>" +
                "<periodnum>3</periodnum><periodlength>20</periodlength><overtimenum>1</overtimenum><overtimelength>5</overtimelength><timecountsup>1</timecountsup></egrep>");
            File.WriteAllText(Path.Combine(dir, "config", "penalties.xml"),
                "<penalties><pentype><pelromex>HOOK</pelromex><en>Hooking</en></pentype><pentype><pelromex>TRIP</pelromex><en>Tripping</en></pentype></penalties>");
            File.WriteAllText(Path.Combine(dir, "config", "goals.xml"),
                "<goals><goal><pelromex>EN</pelromex><en>Empty net</en></goal><goal><pelromex>PS</pelromex><en>Penalty shot</en></goal></goals>");
            using (var wb = new XLWorkbook())
            {
                var ws = wb.AddWorksheet("lang");
                // Row 1 is the header, and codes start in row 2 of column A. The texts go in
                // column C, leaving column B empty.
                ws.Cell(1, 1).Value = "Code";
                for (int i = 0; i < LanguageCodes.Length; i++)
                {
                    ws.Cell(i + 2, 1).Value = LanguageCodes[i];
                    ws.Cell(i + 2, 3).Value = "text " + LanguageCodes[i];
                }
                wb.SaveAs(Path.Combine(dir, "config", "Multilanguage.xlsx"));
            }

            Session session = Session.InitSession(dir, "TEST-settings.xml", "en", forceInit: true);
            // The language is set up after the session, from the workbook just written.
            Language.Current.InitLanguage("en", dir);
            // true is the allowTimeReduction flag, so setting 25:00 is not rejected as a move
            // backwards.
            session.LiveSituation.SetCurrentGameTimeAsMMSS("2500", true);
            return session;
        }

        public static T Field<T>(object target, string name)
        {
            // Only non-public instance fields declared on the runtime type are found. A wrong name
            // gives null, and GetValue then throws.
            return (T)target.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(target);
        }

        public static object Call(object target, string name, params object[] args)
        {
            // Only non-public instance methods are found. If the method throws, Invoke wraps the
            // exception in a TargetInvocationException.
            return target.GetType().GetMethod(name, BindingFlags.NonPublic | BindingFlags.Instance).Invoke(target, args);
        }
    }
}

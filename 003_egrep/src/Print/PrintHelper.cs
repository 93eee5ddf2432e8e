/*
 * Formats game officials, player positions and game data into the strings printed on reports. Name
 * helpers combine last name, first name and license number in different layouts. Positions are
 * reduced to D, F or G, and a game second is mapped to its period label.
 */
using e_grep.Gamereport;
using System;

namespace e_grep.Print
{
	public static class PrintHelper
	{
		/// <summary>
		/// Builds the first initial, a dot and the last name, for example "J.Smith". Without a
		/// first name it returns the last name alone.
		/// </summary>
		public static string ShortFirstName(this clsGameOfficial official)
		{
			if (string.IsNullOrEmpty(official.personName) && string.IsNullOrEmpty(official.personFirstName))
				return "";
			else
			if (string.IsNullOrEmpty(official.personFirstName))
				return official.personName;
			else
				return official.personFirstName.Substring(0, 1).ToUpper() + "." + official.personName;
		}

		/// <summary>
		/// Same as ShortFirstName, but with the last name in capitals, for example "J.SMITH".
		/// </summary>
		public static string ShortFirstNameLastNameInCapitalLetters(this clsGameOfficial official)
		{
			if (string.IsNullOrEmpty(official.personName) && string.IsNullOrEmpty(official.personFirstName))
				return "";
			else
			if (string.IsNullOrEmpty(official.personFirstName))
				return official.personName.ToUpper();
			else
				return official.personFirstName.Substring(0, 1).ToUpper() + "." + official.personName.ToUpper();
		}

		/// <summary>
		/// Adds the license number in brackets when it is set, for example "J.SMITH (123)". Without
		/// it the result matches ShortFirstNameLastNameInCapitalLetters.
		/// </summary>
		public static string ShortFirstNameLastNameInCapitalLettersAndNumber(this clsGameOfficial official)
		{
			if (official == null) return "";
			if (string.IsNullOrEmpty(official.personName) && string.IsNullOrEmpty(official.personFirstName) && string.IsNullOrEmpty(official.goffNr))
				return "";
			else
				if (string.IsNullOrEmpty(official.goffNr))
				if (string.IsNullOrEmpty(official.personFirstName))
					return official.personName.ToUpper();
				else
					return string.Format("{0}.{1}", official.personFirstName.Substring(0, 1).ToUpper(), official.personName.ToUpper());
			else
			{
				if (string.IsNullOrEmpty(official.personFirstName))
					return string.Format("{0} ({1})", official.personName.ToUpper(), official.goffNr);
				else
					return string.Format("{0}.{1} ({2})", official.personFirstName.Substring(0, 1).ToUpper(), official.personName.ToUpper(), official.goffNr);
			}
		}

		/// <summary>
		/// Puts the last name in capitals, then the full first name, then the license number in
		/// brackets, for example "SMITH John (123)". Parts that are missing are left out.
		/// </summary>
		public static string LastNameInCapitalLettersFullFirstNameAndNumber(this clsGameOfficial official)
		{
			if (official == null) return "";
			if (string.IsNullOrEmpty(official.personName) && string.IsNullOrEmpty(official.personFirstName) && string.IsNullOrEmpty(official.goffNr))
				return "";
			else
				if (string.IsNullOrEmpty(official.goffNr))
				if (string.IsNullOrEmpty(official.personFirstName))
					return official.personName.ToUpper();
				else
					return string.Format("{0} {1}", official.personName.ToUpper(), official.personFirstName);
			else
			{
				if (string.IsNullOrEmpty(official.personFirstName))
					return string.Format("{0} ({1})", official.personName.ToUpper(), official.goffNr);
				else
					return string.Format("{0} {1} ({2})", official.personName.ToUpper(), official.personFirstName, official.goffNr);
			}
		}

		/// <summary>
		/// Returns an empty string for a null official or a missing number, so callers never get
		/// null.
		/// </summary>
		public static string LicenseNumber(this clsGameOfficial official)
		{
			if (official == null) return "";
			if (string.IsNullOrEmpty(official.goffNr)) return "";

			return official.goffNr;
		}

		/// <summary>
		/// Returns "SMITH John", or just "SMITH" when there is no first name.
		/// </summary>
		public static string LastNameInCapitalLettersFullFirstName(this clsGameOfficial official)
		{
			if (official == null) return "";
			if (string.IsNullOrEmpty(official.personName) && string.IsNullOrEmpty(official.personFirstName))
				return "";
			else
				if (string.IsNullOrEmpty(official.personFirstName))
				return official.personName.ToUpper();
			else
				return string.Format("{0} {1}", official.personName.ToUpper(), official.personFirstName);
		}

		/// <summary>
		/// Reduces detailed position codes to D, F or G. Unknown codes, lower-case codes and null
		/// pass through unchanged.
		/// </summary>
		public static string PositionGroup(this clsSinglePlayer player)
		{
			switch (player.positionAsString)
			{
				case "LD":
				case "RD":
				case "D":
					return "D";

				case "LF":
				case "LW":
				case "RF":
				case "RW":
				case "C":
				case "CE":
				case "F":
					return "F";

				case "G":
				case "GK":
					return "G";

				default:
					return player.positionAsString;
			}
		}

		/// <summary>
		/// Convert game time in seconds to a period string.
		/// Returns 1,2,3,4,OVT,GWS or an empty string.
		/// </summary>
		/// <param name="gameTimeSeconds">gametime in seconds</param>
		/// <param name="gamedata"></param>
		/// <returns>1,2,3,4,OVT,GWS or an empty string</returns>
		public static string PeriodAsString(int gameTimeSeconds, clsGamedata gamedata)
		{
			// Periods are coded internally: 1 to 4 are regular periods, 11 and up are overtimes,
			// and 99 is the shootout.
			int period = 1;
			int gameTime = gameTimeSeconds;

			// Adds one for each regular period end at or before the time. Example with 3 periods
			// of 1200 s at 2500 s: 2500 ≥ 1200 and 2500 ≥ 2400, so the period is 3.
			for (int i = 1; i <= gamedata.periodNum; i++)
			{
				if (gameTime >= gamedata.periodLengthSec * (i))
					period++;
			}

			// Without overtime or shootout, any time after regulation stays in the last period.
			// Example: 3600 s gives 3.
			if (gamedata.overtimeNum == 0 && !gamedata.hasGWS)
				if (period > gamedata.periodNum)
					period = gamedata.periodNum;

			// Time after regulation starts overtime at code 11. Each full overtime length past
			// that adds one, and the count is capped at 10 + overtimeNum unless a shootout
			// follows.
			if (gamedata.overtimeNum > 0)
			{
				if (gameTime - gamedata.periodNum * gamedata.periodLengthSec >= 0)
					period = 11;

				for (int i = 12; i <= 98; i++)
				{
					if (gameTime - gamedata.periodNum * gamedata.periodLengthSec >= gamedata.overtimeLengthSec * (i - 11))
						period++;
				}

				if (!gamedata.hasGWS && period > (10 + gamedata.overtimeNum))
					period = (10 + gamedata.overtimeNum);
			}

			// From the end of regulation plus all overtimes on, a shootout overrides any overtime
			// code.
			if (gamedata.overtimeNum < 99 && gamedata.hasGWS)
				if (gameTime >= gamedata.periodNum * gamedata.periodLengthSec + gamedata.overtimeNum * gamedata.overtimeLengthSec)
					period = 99;

			// All overtimes share the one label OVT.
			if (period >= 11 && period <= 98) period = 11;

			switch (period)
			{
				case 1:
				case 2:
				case 3:
				case 4:
					return period.ToString();

				case 11: return "OVT";
				case 99: return "GWS";

				// This also covers regular periods above 4, which print as an empty string.
				default: return "";
			}
		}

		/// <summary>
		/// Returns the division suffix name, or a single blank if none is set.
		/// </summary>
		/// <param name="gamedata"></param>
		/// <returns></returns>
		public static string DivisionSuffixName(this clsGamedata gamedata)
		{
			return (string.IsNullOrEmpty(gamedata.divisionSuffixname)) ? " " : gamedata.divisionSuffixname;
		}

		/// <summary>
		/// Returns the GameStart.
		/// RealGameStart has priority.
		/// ScheduledGameStart is used if RealGameStart is null or empty.
		/// Format: HH:mm
		/// </summary>
		/// <param name="gamedata"></param>
		/// <returns>Gamestart as HH:mm</returns>
		public static string GameStart(this clsGamedata gamedata)
		{
			// RealGameStart is returned as stored and is not reformatted. Only the scheduled time
			// is formatted as HH:mm.
			return (string.IsNullOrEmpty(gamedata.RealGameStart)) ? gamedata.ScheduledGameStart.ToString("HH:mm") : gamedata.RealGameStart;
		}

	}
}

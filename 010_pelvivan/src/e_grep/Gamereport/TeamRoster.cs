using System;
using System.Collections.Generic;
using System.Linq;

namespace e_grep.Gamereport
{
    public class TeamRoster : List<clsSinglePlayer>
    {
        /// <summary>
        /// Sortiert die Liste mit Spielernummern/IDs nach einer gegebenen Liste. Spieler, die nicht in der Liste stehen, kommen nach Trikotnummer sortiert ans Ende.
        /// </summary>
        /// <param name="list"></param>
        public void SortLike(IEnumerable<clsSinglePlayer> list) {
            // Reference keys are matched by reference, so only the same player objects rank; a
            // duplicate in the list makes ToDictionary throw ArgumentException.
            var indices = list.Select((player, index) => new { player, index })
                .ToDictionary(p => p.player, p => p.index);
            // Players found in the list come first in list order; the rest follow, ordered by
            // JerseyNumberInt.
            Comparison<clsSinglePlayer> comp = (p1, p2) => {
                int index1, index2;
                index1 = indices.TryGetValue(p1, out index1) ? index1 : -1;
                index2 = indices.TryGetValue(p2, out index2) ? index2 : -1;
                // if both are not in the list - sort them by jersey number
                if (index1 >= 0 && index2 == -1) return -1;
                else if (index1 == -1 && index2>=0) return 1;
                else if (index1 >= 0 && index2 >= 0) return index1.CompareTo(index2);
                else return p1.JerseyNumberInt.CompareTo(p2.JerseyNumberInt);
            };
            // List.Sort is unstable, so two unlisted players with equal jersey numbers may swap
            // places.
            this.Sort(comp);
        }
        
        public List<string>GetAllJerseyNumbers()
        {
            return this.Select(player => player.playerJerseyNr).ToList();
        }

        public clsSinglePlayer GetPlayerById(int id)
        {
            return this.FirstOrDefault(p => p.playerid == id);
        }

        /// <summary>
        /// Tries an exact string match first, so "07" only falls back to a numeric match, which
        /// then finds jersey 7.
        /// </summary>
        public clsSinglePlayer GetPlayerByJersey(string jerseyNr)
        {
            clsSinglePlayer player = this.FirstOrDefault(p => p.playerJerseyNr == jerseyNr);
            if (player == null) // try parsing a new integer and comparing it to that
            {
                int jerseyNrInt;
                // A null or non-numeric jersey fails TryParse and the method returns null.
                if (Int32.TryParse(jerseyNr, out jerseyNrInt)) player = this.FirstOrDefault(p => p.JerseyNumberInt == jerseyNrInt);
            }
            return player;
        }
    }
} 

/*
 * Holds a team's players as a list, reorders them to follow a reference sequence, and finds one
 * player by id or by jersey number.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace pelvivan.Gamereport.V1
{
    public class TeamRoster : List<clsSinglePlayer>
    {
        public void SortLike ( IEnumerable<clsSinglePlayer> list )
        {
            // Maps each player to its position in list; ToDictionary throws if the same player
            // appears twice.
            var indices = list.Select ( ( player , index ) => new { player , index } ).ToDictionary ( p => p.player , p => p.index );

            // For list [B, A], the sort yields B, A, then every unlisted player by
            // JerseyNumberInt.
            Comparison<clsSinglePlayer> comparison = ( p1 , p2 ) =>
            {
                int idx1 = indices.TryGetValue ( p1 , out var temp ) ? temp : -1;
                int idx2 = indices.TryGetValue ( p2 , out var temp2 ) ? temp2 : -1;

                if(idx1 >= 0 && idx2 == -1 )
                    return -1; // alle in der Liste sind voher

                if(idx1 == -1 && idx2 >= 0 )
                    return 1; // alle in der Liste sind nachher

                if(idx1 >= 0 && idx2 >= 0 )
                    return idx1.CompareTo ( idx2 ); // beide in der Liste sind

                return p1.JerseyNumberInt.CompareTo ( p2.JerseyNumberInt ); // wir sortieren egal
            };

            this.Sort ( comparison );
        }

        public List<String> GetAllJerseyNumbers()
        {
            return this.Select ( player => player.playerJerseyNr ).ToList ();
        }

        public clsSinglePlayer GetPlayerById(int id)
        {
            // The first match wins; the result is null if no player has that id.
            return this.FirstOrDefault ( p => p.playerid == id );
        }

        public clsSinglePlayer GetPlayerByJersey(string jerseyNr)
        {
            var player = this.FirstOrDefault ( p => p.playerJerseyNr == jerseyNr );
            // If the text does not match exactly, the number is parsed, so "07" still finds jersey
            // 7.
            if(player == null)
            {
                if(int.TryParse ( jerseyNr , out var temp ))
                    player = this.FirstOrDefault ( p => p.JerseyNumberInt == temp );
            }

            return player;
        }
    }
}

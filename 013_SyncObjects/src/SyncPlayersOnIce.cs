/*
 * Holds the player numbers on ice for each side; either list stays null until assigned.
 */
using System.Collections.Generic;

namespace SyncObjects
{
    public class SyncPlayersOnIce
    {
        public const string STORAGE_KEY = "PLAYERS-ONICE";

        public List<int> PlayersHome { get; set; }
        public List<int> PlayersAway { get; set; }
    }
}

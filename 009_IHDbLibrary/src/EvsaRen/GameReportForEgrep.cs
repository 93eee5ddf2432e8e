/*
 * Bundles a game report's raw XML with its game, encounter and penalty rulesets, a league flag,
 * and per-side lists of suspended, extended and special-permission players.
 */
using IHDbLibrary;
using System;
using System.Collections.Generic;

namespace EvsaRen
{
    [Serializable]
    public class GameReportForEgrep
    {
        public string XmlData { get; set; }

        public IHDbLibrary.GameRuleset GameRuleset { get; set; }

        public IHDbLibrary.EncounterRuleset EncounterRuleset { get; set; }

        public IHDbLibrary.PenaltyRuleset PenaltyRuleset { get; set; }

        public bool IsPelromexLeague { get; set; }

        /// <summary>
        /// No constructor fills these lists, so each stays null until it is assigned; check for
        /// null before enumerating.
        /// </summary>
        public List<PlayerData> SuspendedHomePlayers { get; set; }

        public List<PlayerData> SuspendedAwayPlayers { get; set; }

        public List<PlayerData> ExtendedHomePlayers { get; set; }

        public List<PlayerData> SpecialPlayingPermissionHomePlayers { get; set; }

        public List<PlayerData> ExtendedAwayPlayers { get; set; }

        public List<PlayerData> SpecialPlayingPermissionAwayPlayers { get; set; }
    }
}

using System;
using e_grep.Gamereport;

namespace e_grep.Timing
{/// <summary>
 /// Interface for a time provider that supports a current time in a game or its periods and is going to report changes of this time
 /// </summary>
    public interface IGametimeProvider
    {
        /// <summary>
        /// true if seek timer is running. Will not consider "areAllTeamsReady" or "isWaiting"
        /// </summary>
        bool IsRunning { get; }

        /// <summary>
        /// Returns the current game time
        /// </summary>
        GameTime CurrentGameTime { get; }

        /// <summary>
        /// Returns the time of a period, when the period exists in the game. Otherwise the whole game time is returned
        /// </summary>
        string NamedGameTime { get; }

        /// <summary>
        /// The game time has been changed
        /// </summary>
        event EventHandler GameTimeChanged;

        /// <summary>
        /// Is running event
        /// </summary>
        event EventHandler IsRunningChanged;
    }
}

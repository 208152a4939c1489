using System;

namespace Scrabble.Model
{
    /// <summary>
    /// Interface for a single play of the game.
    /// </summary>
    public interface IGameEvent
    {
        /// <summary>The the value of the player that make the play.</summary>
        IPlayer Player { get; }

        /// <summary>The brief description of the action taken.</summary>
        string Description { get; }

        /// <summary>The amount of time used for the play.</summary>
        TimeSpan DurationOfPlay { get; }

        /// <summary>The value of the score for the action taken.</summary>
        int      Score { get; }

        /// <summary>Gets all the tiles placed this event.</summary>
        Tile[]   MovedTiles { get; }

        /// <summary>Returns the string notation of the <c>Play</c>.</summary>
        /// <returns>The notation representing the <c>Play</c>.</returns>
        string ToNotation();

        /// <summary>Returns a record encapsulating the <c>Play</c>.</summary>
        /// <returns>The record of comma separated values representing the <c>Play</c>.</returns>
        RecordOfPlay ToRecordOfPlay();
    }
}

using System;
using System.Collections.Generic;

namespace Scrabble.Model
{
    /// <summary>
    /// This interface encapsulates a player of the game
    /// </summary>
    /// <remarks>
    /// <para>
    /// This interface provide methods and properties for controlling and
    /// obtaining data about the characteristics of a person playing <i>Scrabble</i>.
    /// The interface declares methods for performing the basic play in the game, and 
    /// another for passing your turn - which is useful for tracking player
    /// actions.
    /// </para>
    /// </remarks>
    public interface IPlayer
    {
        /// <summary>The name of the player.</summary>
        string Name { get; }

        /// <summary>The indication if the player is the current active player.</summary>
        bool IsActive { get; }

        /// <summary>Get the score of the player.</summary>
        int CurrentScore { get; }

        /// <summary>The set of all the letters the current player has to place in the game.</summary>
        IEnumerable<Tile> CurrentTiles { get; }

        /// <summary>The amount of time the current player has played.</summary>
        TimeSpan TimeInGame { get; }

        /// <summary>Pass the players turn - record the event.</summary>
        void Pass();

        /// <summary>Try to place the letters on the board.</summary>
        /// <param name="tiles">The <c>Tile</c> to be played.</param>
        /// <param name="vector">The location and formula used to place the letters.</param>
        void PlaceTiles(IEnumerable<Tile> tiles, PlayVector vector);

        /// <summary>Exchange the tiles the current tiles for new ones.</summary>
        /// <param name="tiles">The array size is 7 - the number of tiles passed.</param>
        void ExchangeTiles(Tile[] tiles);
    }
}

using System;
using System.Collections.Generic;
using System.Diagnostics.Contracts;

namespace Scrabble.Model
{
    /// <summary>
    ///     <para>
    ///         This is the contract that a game of <i>Scrabble</i></sup>&reg;</sup> must
    ///         implement. It encapsulates all the properties and operations a client
    ///         will need to fully participate in the game. Events are provided for
    ///         notifying clients of game state changes.
    ///     </para>
    /// </summary>
    public interface IGame
    {
        /// <summary>
        ///     An event that notifies when the active player has changed.
        /// </summary>
        event EventHandler ActivePlayerChanged;

        /// <summary>
        ///     An event that notifies when the pool has changed.
        /// </summary>
        event EventHandler PoolChanged;

        /// <summary>
        ///     An event that notifies when the game is over.
        /// </summary>
        event EventHandler GameOver;

        /// <summary>
        ///     StateOfPlay for the game.
        /// </summary>
        StateOfPlay StateOfPlay { get; }

        /// <summary>
        ///     Get or sets the instance of the time-keeper used to manage duration
        ///     of play.
        /// </summary>
        /// <value>The object that is tracking the time of play.</value>
        ITimeKeeper TimeKeeper { get; set; }

        /// <summary>
        ///     Gets the instance of the <c>Board</c> class used to represent
        ///     placed tiles.
        /// </summary>
        Board Board { get; }

        /// <summary>Gets the tile usage.</summary>
        /// <value>The tile usage.</value>
        IEnumerable<TileStatistics> TileUsage { get; }

        /// <summary>Gets the event log.</summary>
        /// <value>The event log.</value>
        IEnumerable<IGameEvent> EventLog { get; }

        /// <summary>Gets the players.</summary>
        /// <value>The players.</value>
        IEnumerable<IPlayer> Players { get; }

        /// <summary>Gets the active player.</summary>
        /// <value>The active player.</value>
        IPlayer ActivePlayer { get; }

        /// <summary>
        ///     Gets the value indicating whether or not the game has finished.
        /// </summary>
        bool IsGameOver { get; }

        /// <summary>
        ///     Gets the value flagging whether or not tile placement was valid.
        /// </summary>
        /// <param name="at">
        ///     The vector representing the placement of the tiles.
        /// </param>
        /// <returns>The value flagging if placement of tiles was valid.</returns>
        bool IsPlacementValid(PlayVector at);

        /// <summary>
        ///     Gets the int value of the score for a given placement of tiles
        ///     on the board at the specified location, direction, and play style.
        /// </summary>
        /// <param name="tiles">The tiles placed.</param>
        /// <param name="at">
        ///     The combination of location, direction and style of play used to produce
        ///     a score.
        /// </param>
        /// <returns>The score.</returns>
        int ScorePlacement(IEnumerable<Tile> tiles, PlayVector at);

        /// <summary>
        ///     Gets all the word formed by the tiles, and the resulting
        ///     <c>Tuple</c>s are returned in a <c>List</c>.
        /// </summary>
        /// <param name="tiles">The tiles to use in forming the words.</param>
        /// <param name="at">
        ///     The <c>PlayVector</c> used to place the tiles.
        /// </param>
        /// <returns>
        ///     <para>
        ///         A <c>List</c> of <c>List</c>s of <c>Tuple</c>s that perscribe
        ///         how each word is formed, where the cardinality of the Outer
        ///         <c>List</c> is the number of words formed, the cardinality of each
        ///         inner <c>List</c> is the number of letters in the that word, and
        ///         the contents of the <c>Tuple</c>s being the <c>TileInPlay</c> and
        ///		    it's <c>Location</c> on the game board.
        ///     </para>
        /// </returns>
        IEnumerable<IList<TileInPlay>> SetOfWordsFormedBy(IEnumerable<Tile> tiles, PlayVector at);
    }
}

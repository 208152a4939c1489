using System;
using System.Collections.Generic;
using System.Diagnostics.Contracts;
using System.Linq;


namespace Scrabble.Model.Events {
    /// <summary>
    /// An event that occurs during a game of scrabble. Each game has a collection of game events.
    /// Typical events are placing tiles, exchanging tiles, and passing a turn entirely.
    /// </summary>
    internal abstract class GameEvent : IGameEvent {
        /// <summary>
        /// Returns a string that is recognized by the parser as being a command.
        /// </summary>
        protected abstract string TypeOfAction { get; }

        /// <summary>
        /// Constructs a game event.
        /// </summary>
        /// <param name="player">Player that is responsible for event.</param>
        /// <param name="score">Score of event.</param>
        /// <param name="tiles">Tiles that are being used as part of the event.</param>
        protected GameEvent(IPlayer player, int score, IEnumerable<Tile> tiles) {
            Player = player;
            Score = score;
            // Every event starts with zero duration; the caller sets DurationOfPlay afterwards
            // through its public setter.
            DurationOfPlay = TimeSpan.Zero;
            // Null tiles become an empty array, so MovedTiles is never null and later Contains
            // checks need no guard. ToArray also fixes the set at construction, so a lazy sequence
            // is enumerated once.
            MovedTiles = (tiles ?? Enumerable.Empty<Tile>()).ToArray();
        }

        /// <summary>
        /// Player responsible for the event.
        /// </summary>
        public IPlayer Player { get; private set; }

        /// <summary>
        /// Score associated with the event.
        /// </summary>
        public int Score { get; private set; }

        /// <summary>
        /// Duration of time it took the event to complete.
        /// </summary>
        public TimeSpan DurationOfPlay { get; set; }

        /// <summary>
        /// Textual description of the event.
        /// </summary>
        public string Description { get; protected set; }

        /// <summary>
        /// Tiles that were used in the event.
        /// </summary>
        public Tile[] MovedTiles { get; private set; }

        /// <summary>
        /// Returns a command that can be saved and parsed at a later time.
        /// </summary>
        /// <returns>Command that can be saved and parsed at a later time.</returns>
        public virtual string ToNotation() {
            // The base notation is empty, so subclasses that do not override, such as the bonus
            // and deduction events, save only their type and duration.
            return string.Empty;
        }

        /// <summary>
        /// Returns a <see cref="RecordOfPlay"/> instance.
        /// </summary>
        /// <returns>Instance representing this event.</returns>
        public RecordOfPlay ToRecordOfPlay() {
            // TypeOfAction comes first in the record because it tells the parser how to read
            // Notation on replay.
            return new RecordOfPlay {
                    Type = TypeOfAction,
                    DurationOfPlay = DurationOfPlay,
                    Notation = ToNotation()
            };
        }
    }
}

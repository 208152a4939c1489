using System;
using System.Collections.Generic;
using System.Diagnostics.Contracts;
using System.Linq;
using System.Text;


namespace Scrabble.Model.Events {
    /// <summary>
    /// An event that occurs when a player plays a word.
    /// </summary>
    internal class PlayedWordEvent : GameEvent, IPlayWordEvent {
        /// <summary>
        /// Constructs an event instance.
        /// </summary>
        /// <param name="player">Player that triggered the event.</param>
        /// <param name="play">Collection of tiles played.</param>
        /// <param name="score">Score of the word played.</param>
        /// <param name="tiles">Tiles that were played.</param>
        public PlayedWordEvent(IPlayer player, IEnumerable<TileInPlay> play,
                               int score, IEnumerable<Tile> tiles)
                : base(player, score, tiles) {
            // Play is copied to an array once, so PlayVector and NotationFromPlay can index it and
            // read its length without enumerating again.
            Play = play.ToArray();
            // Description is computed here from Play and MovedTiles, so it must come after Play is
            // assigned.
            Description = NotationFromPlay;
        }

        /// <summary>
        /// Tiles that were played.
        /// </summary>
        public TileInPlay[] Play { get; private set; }

        /// <summary>
        /// Whether the tiles were played going across.
        /// </summary>
        public bool PlayedAcross {
            get { return PlayVector.IsAcross; }
        }

        /// <summary>
        /// Location and orientation of play.
        /// </summary>
        public PlayVector PlayVector {
            get {
                // First() throws on an empty play, so a word event needs at least one tile.
                var result = new PlayVector { 
                    StartingLocation = Play.First().Location, 
                    Length = Play.Length 
                };

                // Determine the direction of the play.
                var nextTile = Play.Skip(1).FirstOrDefault();
                // With a single tile there is no second location to compare, so IsAcross keeps its
                // default value.
                if (null != nextTile)
                    result.IsAcross = nextTile.Location.Row == result.StartingLocation.Row;
                
                return result;
            }
        }

        /// <summary>
        /// Returns a string which represents the tiles that were played.
        /// If a tile was already on the board and the currently-played tile intersected
        /// with it, the letter will be surrounded by parentheses.
        /// 
        /// If the played tile is blank, it will be lower-case in the notation.
        /// </summary>
        public string NotationFromPlay {
            get {
                var text = new StringBuilder();
                bool inParens = false;
                foreach (var tile in Play) {
                    // A tile counts as newly placed only if it appears among MovedTiles; otherwise
                    // it was already on the board and is wrapped in parentheses.
                    if (MovedTiles.Contains(tile.Tile)) {
                        // Placed during this play.
                        if (inParens) {
                            // Finish up the parentheses, first.
                            text.Append(')');
                            inParens = false;
                        }
                        // Blanks come out lower-case and letters from the rack upper-case, so
                        // "CaT" means the A was a blank.
                        text.Append(tile.Tile.InitiallyBlank
                                            ? char.ToLower(tile.Tile.Letter)
                                            : char.ToUpper(tile.Tile.Letter));

                    } else {
                        // It was already on the board.
                        if (!inParens) {
                            text.Append('(');
                            inParens = true;
                        }
                        // Letters already on the board are written as stored, with no case change,
                        // so blanks stay distinct from a new blank.
                        text.Append(tile.Tile.Letter);
                    }
                }
                // Closes a run of board tiles that reaches the end of the word, for example
                // "C(AT)".
                if (inParens)
                    text.Append(')');

                return text.ToString();
            }
        }

        /// <summary>
        /// Returns a command that can be saved and parsed at a later time.
        /// </summary>
        /// <returns>Command that can be saved and parsed at a later time.</returns>
        public override string ToNotation() {
            // The saved form is the vector's text, then a space, then the tile notation.
            return string.Format("{0} {1}", PlayVector, NotationFromPlay);
        }

        /// <summary>
        /// Type of action, recognized by the game-log Parser class.
        /// </summary>
        protected override string TypeOfAction { get { return "word:"; } }
    }
}

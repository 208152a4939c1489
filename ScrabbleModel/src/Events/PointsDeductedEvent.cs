using System.Collections.Generic;
using System.Diagnostics.Contracts;
using System.Linq;
using Scrabble.Model.Properties;


namespace Scrabble.Model.Events {
    /// <summary>
    /// An event representing when a player lost the points of the tiles remaining
    /// on her rack at the end of a game.
    /// </summary>
    internal class PointsDeductedEvent : GameEvent {
        /// <summary>
        /// Type of action, recognized by the game-log Parser class.
        /// </summary>
        protected override string TypeOfAction { get { return "less:"; } }

        /// <summary>
        /// Constructs an instance.
        /// </summary>
        /// <param name="player">Player whose points are deducted.</param>
        /// <param name="remainingTiles">Tiles remaining on the rack.</param>
        public PointsDeductedEvent(IPlayer player, IEnumerable<Tile> remainingTiles)
                : base(player, -remainingTiles.Aggregate(0, (result, tile) => result + tile.Points),
                       remainingTiles) {
            // The score passed to the base is the negated sum of the rack's points, for example
            // tiles worth 1, 4 and 10 give -15. An empty rack gives 0.
            Description = Resources.Description_Deduction;
        }
    }
}

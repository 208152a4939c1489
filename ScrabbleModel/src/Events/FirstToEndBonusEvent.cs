using Scrabble.Model.Properties;


namespace Scrabble.Model.Events {
    /// <summary>
    /// An event representing when a player earned points for being the first to
    /// play all her tiles and end the game.
    /// </summary>
    internal class FirstToEndBonusEvent : GameEvent {
        /// <summary>
        /// Constructs a new instance.
        /// </summary>
        /// <param name="player">Player that is responsible for event.</param>
        /// <param name="score">Score of event.</param>
        public FirstToEndBonusEvent(IPlayer player, int score)
                : base(player, score, null) {
            // Passing null for tiles gives this event an empty MovedTiles, since a bonus moves no
            // tiles.
            Description = Resources.Description_EndBonus;
        }

        /// <summary>
        /// Type of action, recognized by the game-log Parser class.
        /// </summary>
        protected override string TypeOfAction { get { return "endbonus:"; } }
    }
}

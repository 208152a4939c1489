using Scrabble.Model.Properties;

namespace Scrabble.Model.Events
{
    /// <summary>Records the passing of a turn.</summary>
    /// <remarks>
    ///     <para>
    ///         A class for encapsulating a pass of the play.
    ///     </para>
    /// </remarks>
    /// <seealso cref="ExchangeTilesEvent"/>
    /// <seealso cref="PlayWordEvents"/>
    internal class SkippedTurnEvent : GameEvent
    {
        /// <summary>Constructs a new instance of the <c>SkippedTurnEvent</c> class.</summary>
        /// <param name="player">The player who skipped the turn.</param>
        public SkippedTurnEvent(IPlayer player) : base (player, 0, null) { Description = Resources.Description_Pass; }

        /// <summary>For internal use only.</summary>
        /// <value>A string encoding the type of action recorded.</value>
        protected override string TypeOfAction { get { return "skip:"; } }
    }
}

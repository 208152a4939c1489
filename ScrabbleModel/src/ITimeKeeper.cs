using System;

namespace Scrabble.Model
{
    /// <summary>
    /// Interface that records the duration of play.
    /// </summary>
    /// <remarks>
    ///     <para>
    /// This interface exposes a property that records the amount of time the game
    ///     has progressed. Interface implementers may chose to leverage the built in
    ///     <c>DateTime</c> functionality, or may chose to implement a timer that
    ///     allow for pausing the game and resuming game play.
    ///     </para>
    ///     <para>
    /// The interface is also a member of the <c>Scrabble.Model</c> package, so that 
    /// advanced timekeeping mechanisms may be implement  without having to provide
    /// a reference to the <c>Scrabble.Client</c> in the implementing project
    /// where these advanced timers are implemented.
    ///     </para>
    /// </remarks>
    public interface ITimeKeeper
    {
        /// <summary>Gets the value indicating how long game play has proceeded.</summary>
        TimeSpan TimeInPlay { get; }
    }
}

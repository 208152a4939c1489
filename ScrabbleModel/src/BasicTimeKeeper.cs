using System;
using System.Linq;

namespace Scrabble.Model
{
    /// <summary>Basic time-keeping.</summary>
    public class BasicTimeKeeper : ITimeKeeper
    {
        private readonly IGame _game;
        private readonly DateTime _timeStarted;

        /// <summary>
        /// The start time is read from the local clock when constructed.
        /// </summary>
        public BasicTimeKeeper (IGame game) : this (game, DateTime.Now) { }

        public BasicTimeKeeper (IGame game, DateTime timeStarted)
        {
            if (game == null) throw new ArgumentNullException(nameof(game));
            _game = game;
            _timeStarted = timeStarted;
        }

        /// <summary>Gets the value indicating how long game play has proceeded.</summary>
        public TimeSpan TimeInPlay
        {
            // Counts from the end of the last logged turn, not from the start, using local time.
            get { return DateTime.Now - this.TimeOfLastPlay; }
        }

        /// <summary>Gets the value indicating the time of the last play.</summary>
        public DateTime TimeOfLastPlay
        {
            get
            {
                // Start time plus every logged turn's duration; an empty log gives the start time
                // itself.
                return _game.EventLog.Aggregate(_timeStarted, (result, record) => result + record.DurationOfPlay);
            }
        }
    }
}

/*
 * Checks the game events and the saved state of play: how a played word is written in coordinate
 * notation and copied into a record, how a deduction scores the tiles left on a rack, how the
 * state survives an XML round trip, how the time keeper adds up logged durations, and that a tile
 * cannot be placed off the board. The At helper builds the tiles in play that these tests place,
 * and LoggedGame is the game that the time-keeper test needs.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml.Serialization;
using Scrabble.Model;
using Scrabble.Model.Events;
using Xunit;

namespace Scrabble.Model.Tests
{
    public class EventTests
    {
        /// <summary>
        /// Blank tiles score 0 and all others score 1, so a blank's tile differs only in points and
        /// the InitiallyBlank flag.
        /// </summary>
        private static TileInPlay At(int row, int column, char letter, bool blank = false)
        {
            var tile = new Tile { Letter = letter, Points = blank ? 0 : 1, InitiallyBlank = blank };
            return new TileInPlay(tile, new BoardLocation { Row = row, Column = column });
        }

        [Theory]
        [InlineData(true, "8H Ca(T)")]
        [InlineData(false, "H8 Ca(T)")]
        public void PlayedWordIsWrittenInNotation(bool across, string expected)
        {
            // C new, a blank standing for A, T already on the board.
            var play = Enumerable.Range(0, 3)
                .Select(i => At(across ? 7 : 7 + i, across ? 7 + i : 7, "CAT"[i], i == 1)).ToArray();
            // The last argument holds only C and the blank A, so T, which is left out, is the
            // letter that the expected notation brackets as already on the board.
            var played = new PlayedWordEvent(null, play, 5, new Tile[] { play[0], play[1] })
                { DurationOfPlay = TimeSpan.FromSeconds(30) };

            var record = played.ToRecordOfPlay();

            // The start square is row 7 and column 7, which gives row 8 and column H; across
            // writes this as 8H and down writes it as H8, while the blank is shown as lowercase a.
            Assert.Equal(expected, played.ToNotation());
            Assert.Equal("word:", record.Type);
            Assert.Equal(expected, record.Notation);
            Assert.Equal(30, record.TotalSecondsInPlay);
        }

        [Fact]
        public void PointsDeductedScoresTheRackNegatively()
        {
            var rack = new[] { new Tile { Points = 1 }, new Tile { Points = 4 }, new Tile { Points = 10 } };

            // The rack holds 1 + 4 + 10 = 15 points, and the deduction scores the negative of
            // that.
            Assert.Equal(-15, new PointsDeductedEvent(null, rack).Score);
        }

        [Fact]
        public void StateOfPlayRoundTripsThroughXmlInWholeSeconds()
        {
            var state = new StateOfPlay {
                Seed = 42,
                NamesOfPlayers = new[] { "Ann", "Bob" },
                EventLog = new[] { new RecordOfPlay {
                    Type = "word:", Notation = "8H CAT", DurationOfPlay = TimeSpan.FromSeconds(12.9) } }
            };
            var serializer = new XmlSerializer(typeof(StateOfPlay));
            var writer = new StringWriter();

            serializer.Serialize(writer, state);
            var read = (StateOfPlay)serializer.Deserialize(new StringReader(writer.ToString()));

            Assert.Equal(42, read.Seed);
            Assert.Equal(state.NamesOfPlayers, read.NamesOfPlayers);
            var record = Assert.Single(read.EventLog);
            Assert.Equal(("word:", "8H CAT"), (record.Type, record.Notation));
            // The record was given 12.9 seconds but reads back as 12, so the fraction of a second
            // is lost in the XML.
            Assert.Equal(TimeSpan.FromSeconds(12), record.DurationOfPlay);
        }

        [Fact]
        public void TimeOfLastPlayAddsTheLoggedDurationsToTheStart()
        {
            var start = new DateTime(2020, 1, 1, 12, 0, 0);
            var log = new IGameEvent[] {
                new SkippedTurnEvent(null) { DurationOfPlay = TimeSpan.FromMinutes(2) },
                new SkippedTurnEvent(null) { DurationOfPlay = TimeSpan.FromSeconds(30) }
            };

            var keeper = new BasicTimeKeeper(new LoggedGame(log), start);

            // The two logged durations, 2 minutes and 30 seconds, add up to 150 seconds past the
            // start.
            Assert.Equal(start.AddSeconds(150), keeper.TimeOfLastPlay);
        }

        [Fact]
        public void TileInPlayRefusesALocationOffTheBoard()
        {
            // Column 15 is one past the last zero-based column of the 15-square board.
            Assert.Throws<ArgumentOutOfRangeException>(() => At(7, 15, 'A'));
        }

        /// <summary>A game that has only an event log.</summary>
        private class LoggedGame : IGame
        {
            /// <summary>
            /// Only EventLog and TimeKeeper hold values; the events drop their handlers and every
            /// other member throws.
            /// </summary>
            public LoggedGame(IEnumerable<IGameEvent> log) { EventLog = log; }
            public IEnumerable<IGameEvent> EventLog { get; }
            public event EventHandler ActivePlayerChanged { add { } remove { } }
            public event EventHandler PoolChanged { add { } remove { } }
            public event EventHandler GameOver { add { } remove { } }
            public StateOfPlay StateOfPlay => throw new NotImplementedException();
            public ITimeKeeper TimeKeeper { get; set; }
            public Board Board => throw new NotImplementedException();
            public IEnumerable<TileStatistics> TileUsage => throw new NotImplementedException();
            public IEnumerable<IPlayer> Players => throw new NotImplementedException();
            public IPlayer ActivePlayer => throw new NotImplementedException();
            public bool IsGameOver => throw new NotImplementedException();
            public bool IsPlacementValid(PlayVector at) => throw new NotImplementedException();
            public int ScorePlacement(IEnumerable<Tile> tiles, PlayVector at) => throw new NotImplementedException();
            public IEnumerable<IList<TileInPlay>> SetOfWordsFormedBy(IEnumerable<Tile> tiles, PlayVector at)
                => throw new NotImplementedException();
        }
    }
}

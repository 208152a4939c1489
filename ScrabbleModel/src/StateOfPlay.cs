using System;
using System.Collections.Generic;
using System.Xml.Serialization;

namespace Scrabble.Model {
    /// <summary>
    /// Complete state of Scrabble game, such as seed of board, number
    /// of players, tiles, etc.
    /// </summary>
    [Serializable]
    [XmlRoot("ScrabbleGame")]
    public class StateOfPlay {
        /// <summary>
        /// Seed used for initialization of board.
        /// </summary>
        [XmlAttribute] public int Seed;

        /// <summary>
        /// Names of players.
        /// </summary>
        [XmlArray] public string[] NamesOfPlayers;

        /// <summary>
        /// List of events executed.
        /// </summary>
        [XmlArray] public RecordOfPlay[] EventLog;
    }
}

using System;
using System.Xml.Serialization;


namespace Scrabble.Model {
    /// <summary>
    /// An object instance that represents a single event that occurred during a game.
    /// </summary>
    [Serializable]
    public class RecordOfPlay {
        /// <summary>
        /// Type of action that was performed. This is a string recognized by the Parser
        /// class, such as "word:", or "endbonus:".
        /// </summary>
        [XmlAttribute] public string Type;

        /// <summary>
        /// Textual notation representing the event.
        /// </summary>
        [XmlElement] public string Notation;

        /// <summary>
        /// Duration of time it took the event to complete.
        /// </summary>
        [XmlIgnore]
        public TimeSpan DurationOfPlay { get; set; }

        /// <summary>
        /// Total number of seconds it took the event to complete.
        /// </summary>
        [XmlAttribute("DurationOfPlay")]
        public int TotalSecondsInPlay {
            // The cast drops fractions of a second, so 12.9 seconds is saved as 12 and reads back
            // as 12.
            get { return (int)DurationOfPlay.TotalSeconds; }
            // XML reads and writes only this whole-second value, because DurationOfPlay itself is
            // ignored by the serializer.
            set { DurationOfPlay = TimeSpan.FromSeconds(value); }
        }
    }
}

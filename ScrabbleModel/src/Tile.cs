namespace Scrabble.Model
{
    /// <summary>A letter tile.</summary>
    public class Tile
    {
        /// <summary>The letter shown on the tile; for a blank, the letter it stands for.</summary>
        public char Letter { get; set; }

        /// <summary>The points the tile scores.</summary>
        public int Points { get; set; }

        /// <summary>Whether the tile was a blank when drawn.</summary>
        public bool InitiallyBlank { get; set; }
    }
}

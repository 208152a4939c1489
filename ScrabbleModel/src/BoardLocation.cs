namespace Scrabble.Model
{
    /// <summary>A square of the 15x15 board, by zero-based row and column.</summary>
    public class BoardLocation
    {
        /// <summary>The number of rows and of columns on the board.</summary>
        private const int BoardSize = 15;

        /// <summary>The zero-based row.</summary>
        public int Row { get; set; }

        /// <summary>The zero-based column.</summary>
        public int Column { get; set; }

        /// <summary>Whether the location lies on the board.</summary>
        public bool IsWithinBounds
        {
            get { return Row >= 0 && Row < BoardSize && Column >= 0 && Column < BoardSize; }
        }
    }
}

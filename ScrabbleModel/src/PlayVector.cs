namespace Scrabble.Model
{
    /// <summary>Where a play starts, how many squares it covers, and its direction.</summary>
    public class PlayVector
    {
        /// <summary>The location of the first tile.</summary>
        public BoardLocation StartingLocation { get; set; }

        /// <summary>The number of tiles in the play.</summary>
        public int Length { get; set; }

        /// <summary>Whether the play goes across; otherwise it goes down.</summary>
        public bool IsAcross { get; set; }

        /// <summary>
        /// The coordinate notation: row number then column letter across ("8H"), column letter
        /// then row number down ("H8").
        /// </summary>
        public override string ToString()
        {
            var row = (StartingLocation.Row + 1).ToString();
            var column = ((char)('A' + StartingLocation.Column)).ToString();
            return IsAcross ? row + column : column + row;
        }
    }
}

namespace Scrabble.Model
{
    /// <summary>The board on which the tiles are placed.</summary>
    public class Board
    {
    }
}

namespace Scrabble.Model
{
    /// <summary>The usage of a kind of tile.</summary>
    public class TileStatistics
    {
    }
}

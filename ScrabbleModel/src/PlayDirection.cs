namespace Scrabble.Model
{
    /// <summary>The direction of play represented in the notation of THE.OXFORD.FILES.</summary>
    public enum PlayDirection { Across, Down }
}

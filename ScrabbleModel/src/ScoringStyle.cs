namespace Scrabble.Model
{
    /// <summary>Defines the possible scoring modes for a given location of play.</summary>
    public enum ScoringStyle { LetterOnly, DoubleLetter, TripleLetter, DoubleWord, TripleWord }
}

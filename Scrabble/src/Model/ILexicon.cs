using System.Collections.Generic;

namespace Scrabble.Model
{
    /// <summary>
    /// <para>
    /// Lexicon is used instead of using Dictionary because there can be words that have the same spelling,
    /// but two distinct meanings.  Example:  Lether is a measurement of distance.  Leather is used in upholstry.
    /// What remains constant between the two is:  LETHER == LEATHER.  This is not a spelling competition, 
    /// it's a scrabble game.  We use the same spelling for scoring, recognizing that misspelled words are now
    /// not going to be valid in the game.
    /// </para>
    /// <para>
    /// This class ignores case for all inputs.  The probability of note is that a user may have a "shift-lock"
    /// key in effect when the program is first loaded, or upon subsequent uses.
    /// </para>
    /// </summary>
    public interface ILexicon
    {
        /// <summary>
        /// Gets all words in the lexicon, with natural (case insentive) alphabetical ordering.
        /// This is kind of a resetive accessor for the linq bulk manipulators (ForEach for example) to use.
        /// </summary>
        IEnumerable<string> AllWords { get; }

        /// <summary>
        /// <para>This method allows for games whose rules allow a player to not play all tiles</para>
        /// <para>It lets a player play a single tile, and place it on the board such that a pre-existing word is lengthened
        /// </para>
        /// </summary>
        /// <param name="letters">The letters are additive to the specified prefix</param>
        /// <returns></returns>
        IEnumerable<string> AllWordsComposedOf(string letters);

        /// <summary>
        /// <para>This method allows for games whose rules allow a player to not play all tiles</para>
        /// <para>It lets a player play a single tile, and place it on the board such that a pre-existing word is lengthened
        /// from a letter added to the start of a word, rather than the "normal" case of a played tile added to the end</para>
        /// </summary>
        /// <param name="prefix">The letters are additive to the specified prefix</param>
        /// <returns></returns>
        IEnumerable<string> AllWordsStartingWith(string prefix);


        /// <summary>
        /// Attempts to look up the given word in this Lexicon.
        /// </summary>
        /// <param name="word">The word to lookup, spelled as a string.</param>
        /// <returns>true if the word exists in this lexicon, false otherwise.</returns>
        bool Contains(string word);
    }
}

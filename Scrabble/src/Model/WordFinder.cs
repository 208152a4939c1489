/*
 * Finds lexicon words that are anagrams of the given letters, with each '?' standing for any
 * letter A to Z. Blanks are first expanded into concrete strings, each reduced to a sorted
 * upper-case key, and a word matches when its length is equal and its own key is among them.
 */
using System.ComponentModel.Composition;
using System.Collections.Generic;
using System.Linq;

namespace Scrabble.Model
{
    [Export(typeof(IWordFinder))]
    public class WordFinder : IWordFinder
    {
        [Import] private ILexicon Lexicon{ get; set; }

        IEnumerable<string> IWordFinder.FindWordsComposedOf(string letters)
        {
            // Distinct drops repeated keys, as in 'A?B' where the A and B fillings give identical
            // keys.
            var searchKeys = ReplaceBlanks(letters).Select(Canonicalize).Distinct().ToArray();
       
            return Lexicon.AllWords.Where
            (
                word => word.Length == letters.Length // Lengths must match
            )
            .Where
            (
                word => searchKeys.Contains(Canonicalize(word))  // Search key must match
            );
        }

        /// <summary>
        /// Recurses once per blank, so n blanks yield 26^n strings; 'A?' yields 'AA' through 'AZ'.
        /// </summary>
        private static IEnumerable<string> ReplaceBlanks(string letters)
        {
            var indexOfBlank = letters.IndexOf('?');
            if(indexOfBlank != -1)
            {
                return "ABCDEFGHIJKLMNOPQRSTUVWXYZ".Select
                (
                    ch => letters.Substring(0, indexOfBlank)
                    + ch
                    + letters.Substring(indexOfBlank + 1)
                )
                .SelectMany(ReplaceBlanks);
            }
            else
            {
                return new[]{letters};
            }
        }

        /// <summary>
        /// Sorting makes anagrams equal: 'tea' and 'EAT' both become 'AET'.
        /// </summary>
        private static string Canonicalize(string letters)
        {
            var characters = letters.ToUpperInvariant().ToCharArray();
            System.Array.Sort(characters);
            return new string(characters);
        }        
    }
}

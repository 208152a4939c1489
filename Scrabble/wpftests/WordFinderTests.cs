/*
 * Builds the word finder through MEF composition with a stub lexicon and checks which listed words
 * it reports as made from a given set of letters, where case and order are ignored and '?' stands
 * for any one letter.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel.Composition;
using System.ComponentModel.Composition.Hosting;
using Scrabble.Model;
using Xunit;

namespace Scrabble.Tests
{
    public class WordFinderTests
    {
        /// <summary>
        /// Only AllWords returns data; the other members throw, so a finder that called them would
        /// fail this test.
        /// </summary>
        [Export(typeof(ILexicon))]
        public class Lexicon : ILexicon
        {
            public IEnumerable<string> AllWords
            {
                get { return new[] { "ate", "EAT", "Tea", "tee", "eats", "oat" }; }
            }

            public IEnumerable<string> AllWordsComposedOf(string letters) { throw new NotSupportedException(); }

            public IEnumerable<string> AllWordsStartingWith(string prefix) { throw new NotSupportedException(); }

            public bool Contains(string word) { throw new NotSupportedException(); }
        }

        [Fact]
        public void FindsTheWordsOfTheSameLettersInAnyOrderAndCaseWithBlanks()
        {
            var container = new CompositionContainer(new TypeCatalog(typeof(WordFinder), typeof(Lexicon)));
            var finder = container.GetExportedValue<IWordFinder>();

            // "tEa" matches ate, EAT and Tea; tee needs a second E, eats has an extra S, and oat
            // needs an O, so all three are left out.
            Assert.Equal(new[] { "ate", "EAT", "Tea" }, finder.FindWordsComposedOf("tEa"));
            // With the blank taking the place of O, oat now matches as well; tee still needs two
            // E's besides the T, and eats is one letter too long.
            Assert.Equal(new[] { "ate", "EAT", "Tea", "oat" }, finder.FindWordsComposedOf("T?a"));
        }
    }
}

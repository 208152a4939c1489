/*
 * Contract for looking up words spelled from a given letter set.
 */
using System.Collections.Generic;

namespace Scrabble.Model
{
    public interface IWordFinder
    {
        IEnumerable<string> FindWordsComposedOf(string letters);        
    }
}

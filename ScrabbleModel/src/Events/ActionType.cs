/*
 * Defines colon-terminated string constants naming game actions: passing, exchanging, playing a
 * word, deducting, and end bonus.
 */
namespace Scrabble.Model.Events
{
    static class ActionType
    {
        public const string Pass = "skip:";
        public const string Exchange = "swap:";
        public const string Play = "word:";
        public const string Deduct = "less:";

        public const string EndBonus = "endbonus:";
    }
}

using System.Windows.Controls;

namespace Scrabble.Controls
{
    /// <summary>
    /// The text box in which SuggestionsView takes the letters to search for.
    /// </summary>
    public class SearchTextBox : TextBox
    {
    }
}

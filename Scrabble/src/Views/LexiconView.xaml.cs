/*
 * Code-behind for the lexicon view, whose construction does nothing beyond loading its XAML
 * markup.
 */
using Caliburn.Micro;
using Scrabble.Annotations;
using Scrabble.ViewModels;
using Scrabble.Controls;

namespace Scrabble.Views
{
    /// <summary>
    /// Interaction logic for LexiconView
    /// </summary>
    public partial class LexiconView
    {
        public LexiconView()
        {
            // Must run before any named XAML element is used.
            InitializeComponent();
        }
    }
}

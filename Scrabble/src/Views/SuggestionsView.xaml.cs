/*
 * A WPF window whose content comes entirely from its XAML markup.
 */
namespace Scrabble.Views {

    /// <summary>
    /// SuggestionsView
    /// </summary>
    public partial class SuggestionsView : System.Windows.Window {

        public SuggestionsView() {
            InitializeComponent();
        }
    }
}

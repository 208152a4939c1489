/*
 * Code-behind whose constructor only loads the game view's XAML-declared content.
 */
using Caliburn.Micro;
using System.Windows;
using System.Windows.Controls;
using Scrabble.Annotations;

namespace Scrabble.Views
{
    /// <summary>
    /// Interaction logic for GameView.xaml
    /// </summary>
    public partial class GameView
    {
        public GameView()
        {
            // Without this call, elements named in the XAML remain null.
            InitializeComponent();
        }
    }
}

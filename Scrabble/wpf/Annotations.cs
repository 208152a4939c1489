// GameView.xaml.cs and LexiconView.xaml.cs import this namespace but use nothing from it.
namespace Scrabble.Annotations
{
}

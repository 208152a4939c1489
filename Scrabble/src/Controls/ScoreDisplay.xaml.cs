/*
 * Declares two event-handler delegates and a search-timing mode whose two values are numbered
 * explicitly.
 */
using System.Windows;
using Scrabble.Model;

namespace Scrabble.Controls {
    public delegate void SquareClickedEventHandler(object sender, SquareClickedEventArgs args);
    /// <summary>
    /// Declared inside Scrabble.Controls, so code in this namespace sees this type ahead of
    /// System.Windows.DragEventHandler.
    /// </summary>
    public delegate void DragEventHandler(object sender, DragEventArgs args);

    public enum SearchMode
    {
        Instant = 0,
        Delayed = 1,
    }
}

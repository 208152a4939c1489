using System;

namespace Scrabble.Controls
{
    /// <summary>
    /// Passed to a SquareClickedEventHandler; it carries nothing that the handlers read.
    /// </summary>
    public class SquareClickedEventArgs : EventArgs
    {
    }
}

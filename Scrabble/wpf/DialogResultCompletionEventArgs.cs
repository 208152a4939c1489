using System;

namespace Scrabble.Tasks
{
    /// <summary>
    /// Passed by IDialog.Completed; it carries nothing that the handlers read.
    /// </summary>
    public class DialogResultCompletionEventArgs : EventArgs
    {
    }
}

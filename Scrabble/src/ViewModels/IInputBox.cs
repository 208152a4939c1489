using Scrabble.Model;

namespace Scrabble.ViewModels
{
    /// <summary>
    /// Interface design to allow arbitrary composition of a text string ending in a "_"
    /// such that framework classes can be decorated, composed, and still properly express behavior
    /// that transcends the view-bindings model/behavior/collaboration/context
    /// </summary>
    public interface IInputBox
    {
        /// <summary>
        /// Gets or sets the last placed location used to start a search.  This is cached
        /// such that utilities like "Cancel" can have the x,y coordinates to repopulate the actual
        /// play board from a cached copy of the state of the game before any tiles were played.
        /// </summary>
        BoardLocation AnchorLocation { get; set; }
    }
}

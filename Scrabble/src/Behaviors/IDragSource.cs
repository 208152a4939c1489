using System.Windows;

namespace Scrabble.Behaviors
{
    /// <summary>
    /// Used primarily (but not exclusively) for Drag events.
    /// IDragSource is used to return the object being dragged so that 
    /// the AdornerService can be updated with information on how
    /// to remove the Adorner and where to add it to
    /// </summary>
    public interface IDragSource
    {
        object Data { get; }

        Size Size { get; }

        Point DragOffset { get; }

        /// <summary>
        /// Settable, so code other than the drag source can show or hide the adorner.
        /// </summary>
        bool IsAdornerVisible { get; set; }

        void UpdatePosition();
    }
}

namespace Scrabble.ViewModels
{
    /// <summary>
    /// Marks an item that an associated view can show as selected.
    /// </summary>
    public interface ISelectable
    {
        /// <summary>
        /// Gets or sets a value indicating whether an associated view implementation should mark this as <see cref="IsSelected">Selected</see>.
        /// </summary>
        bool IsSelected { get; set; }
    }
}

namespace Scrabble.Model
{
    /// <summary>Implementors are game events where a player places zero or more tiles on the board.</summary>
    public interface IPlayWordEvent
    {
        /// <summary>The location the tiles were placed.</summary>
        PlayVector PlayVector { get; }
    }
}

namespace Scrabble.ViewModels
{
    /// <summary>
    /// A move is built tile by tile and ends in PlayProposedWord or CancelPlay;
    /// ReturnLastTileToRack takes back one tile at a time.
    /// </summary>
    public interface IPlayingContext
    {
        /// <summary>
        /// Plays the specified letter onto the game board.  This published method is primarily used
        /// as the backing store for mouse driven game play.
        /// </summary>
        /// <param name="letter">The letter to play, as a tile, onto the game board</param>
        void PlayTileFromRack(char letter);


        /// <summary>
        /// Returns the last tile played back into the tile rack.
        /// </summary>
        void ReturnLastTileToRack();

        /// <summary>
        /// Notifies the game to play the proposed word, contingent upon its validity.
        /// </summary>
        void PlayProposedWord();
    
        /// <summary>
        /// Notifies the game to cancel out from any proposed play, and to return all tiles to the player's rack.
        /// </summary>
        void CancelPlay();

    }
}

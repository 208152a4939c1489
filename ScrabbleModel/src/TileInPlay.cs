using System;


namespace Scrabble.Model {
    /// <summary>
    /// A tile with a location.
    /// </summary>
    public sealed class TileInPlay {
        /// <summary>
        /// The tile that is in play.
        /// </summary>
        public Tile Tile { get; private set; }

        /// <summary>
        /// The location of the tile.
        /// </summary>
        public BoardLocation Location { get; private set; }

        /// <summary>
        /// Constructs a new instance.
        /// </summary>
        /// <param name="tile"><see cref="Tile"/> instance.</param>
        /// <param name="location">Location of <paramref name="tile"/>.</param>
        /// <exception cref="ArgumentNullException"><paramref name="tile"/> is <c>null</c>.</exception>
        /// <exception cref="ArgumentNullException"><paramref name="location"/> is <c>null</c>.</exception>
        /// <exception cref="ArgumentOutOfRangeException"><paramref name="location"/> is not within bounds.</exception>
        public TileInPlay(Tile tile, BoardLocation location) {
            // The contracts run before any assignment, so a rejected argument never leaves a
            // half-built tile.
            if (null == tile) throw new ArgumentNullException(nameof(tile));
            if (null == location) throw new ArgumentNullException(nameof(location));
            // Only locations on the board are accepted, so Location is always within bounds once
            // construction succeeds.
            if (!location.IsWithinBounds) throw new ArgumentOutOfRangeException(nameof(location));
            Tile = tile;
            Location = location;
        }

        /// <summary>
        /// Uses the <see cref="Tile"/> object it represents.
        /// </summary>
        /// <param name="play">Current instance.</param>
        public static implicit operator Tile(TileInPlay play) {
            // A null TileInPlay throws here instead of converting to a null Tile.
            return play.Tile;
        }
    }
}

namespace Scrabble.Model
{
    /// <summary>
    /// This interface describes a sequence of pseudo-random numbers .
    /// </summary>
    public interface IRandomNumberSeries
    {
        /// <summary>The seed used to generate pseudo-random numbers.</summary>
        int Seed { get; }

        /// <summary>Calculates the next random number in pseudo-random number series.</summary>
        /// <param name="maximumValue">The maximum value of the next random number.</param>
        /// <returns>One more than the maximum value possible.</returns>
        int Next(int maximumValue);
    }
}

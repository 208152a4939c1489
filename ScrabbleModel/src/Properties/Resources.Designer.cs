using System.Resources;

namespace Scrabble.Model.Properties
{
    /// <summary>A strongly-typed resource class, for looking up localized strings.</summary>
    internal class Resources
    {
        private static readonly ResourceManager resourceMan =
            new ResourceManager("Scrabble.Model.Properties.Resources", typeof(Resources).Assembly);

        /// <summary>Looks up a localized string similar to Passed the turn.</summary>
        internal static string Description_Pass
        {
            get { return resourceMan.GetString("Description_Pass"); }
        }

        /// <summary>Looks up a localized string similar to Bonus for ending first.</summary>
        internal static string Description_EndBonus
        {
            get { return resourceMan.GetString("Description_EndBonus"); }
        }

        /// <summary>Looks up a localized string similar to Points left on the rack deducted.</summary>
        internal static string Description_Deduction
        {
            get { return resourceMan.GetString("Description_Deduction"); }
        }
    }
}

/*
 * Declares a class with a public and an internal constructor, neither of which sets any state.
 */
namespace TaxisDrvAPI
{
    using System;

    public class HlaseniePolohyPars
    {
        public HlaseniePolohyPars()
        {
        }

        internal HlaseniePolohyPars(String xml)
        {
        }
    }
}

/*
 * Message filter holding an array of message types, which is null until assigned.
 */
namespace TaxisDrvAPI
{
    public class TaxisFilterSpravy
    {
        public TaxisFilterSpravy()
        { }

        private TypSpravy[] typySpravy;
        public TypSpravy[] TypySprav
        {
            get { return typySpravy; }
            set { typySpravy = value; }
        }

    }
}

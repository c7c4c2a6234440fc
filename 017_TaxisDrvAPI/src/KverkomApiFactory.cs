/*
 * Builds a TaxisKverkomAPI by passing the settings, logger, provider name, cash register code and
 * currency straight to its constructor.
 */
namespace TaxisDrvAPI
{
    internal static class KverkomApiFactory
    {

        internal static TaxisKverkomAPI getTaxisKverkomApi(TaxisKverkomSettings settings, object logger, string provider,
            string cashRegisterCode, string mena)
        {
            return new TaxisKverkomAPI(settings, logger, provider, cashRegisterCode, mena);
        }
    }
}

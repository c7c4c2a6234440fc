/*
 * Groups service message type constants. Only VymenaChdu is defined.
 */
using Newtonsoft.Json;

namespace TaxisDrvAPI
{
    public class TypyServisnejSpravy
    {
        public const string VymenaChdu = "@TAXIS_CHDU_CHNG";
    }
}

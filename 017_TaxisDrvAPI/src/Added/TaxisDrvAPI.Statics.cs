using System.Globalization;
using System.IO;
using System.Reflection;

namespace TaxisDrvAPI
{
    // Static helpers of the API class that its other files read.
    public partial class TaxisDrvAPI
    {
        /// <summary>Numbers written into request data use the invariant culture.</summary>
        internal static readonly CultureInfo InvariantCultureInfo = CultureInfo.InvariantCulture;

        /// <summary>Amounts shown to the user are formatted in Slovak.</summary>
        internal static readonly CultureInfo DefaultAppCulture = new CultureInfo("sk-SK");

        /// <summary>Culture of amounts the API parses and prints (en-US, as the driver).</summary>
        internal static readonly CultureInfo xd = new CultureInfo(1033);
    }
}

namespace TaxisDrvAPI
{
    // Members of the API class that the licence client reads; they stand as in TaxisDrvAPI.2.cs,
    // which is out of the build.
    public partial class TaxisDrvAPI
    {
        /// <summary>Software licence ticket of the application, when it has one.</summary>
        internal static SoftverLicencia objSoftverLicenc;

        /// <summary>
        /// The QR payment constants are read through the API class as TaxisDrvAPI.Utils.
        /// </summary>
        internal class Utils : global::TaxisKverkom.Utils
        {
        }
    }

    /// <summary>A software licence ticket the licence server gets with each report.</summary>
    internal sealed class SoftverLicencia
    {
        private readonly string ticket;

        internal SoftverLicencia(string ticket)
        {
            this.ticket = ticket;
        }

        internal string GetSoftverLicTicket()
        {
            return ticket;
        }
    }
}

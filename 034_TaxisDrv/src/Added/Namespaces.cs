// Namespaces that files of this part import but whose types live elsewhere in the part (or
// nowhere): declaring them lets those using directives resolve.
namespace TaxisDrv.CHDU.Receipts { }
namespace TaxisDrv.CHDU.Commands { }
namespace TaxisDrv.CHDU.Interface { }
namespace TaxisDrv.Helper { }
namespace TaxisDrv.XmlElements { }
namespace TaxisDrv.Transport { }
namespace TaxisDrv.Transport.PPDrv { }
namespace TaxisDrv.Sign { }
namespace TaxisDrv.Devices { }
namespace TaxisDrv.Utils { }
namespace Contracts { }
// The vendor library TaxisDrvLib.Xades (XAdES signatures) is not in the repository; the part
// imports its Signature namespace and calls nothing from it.
namespace TaxisDrvLib.Xades.Signature { }

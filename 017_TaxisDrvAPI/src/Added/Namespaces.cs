// Namespaces that files of this part import while nothing of theirs is called (or whose types live
// elsewhere in the part): declaring them lets those using directives resolve.
namespace TaxisDrv.EETService { }
namespace TaxisDrv.Managed { }
namespace TaxisDrv.Service { }
namespace TaxisDrv.Dail { }
namespace TaxisDrv.Backup { }
namespace TaxisDrv.Iface { }
namespace TaxisDrv.PDFPrinting { }
namespace TaxisDrvAPI.WatchDog { }
namespace TaxisDrvAPI.Util { }
namespace TaxisDrvAPI.PowerShift { }
namespace TaxisDrvAPI.PowerShift.V2 { }
namespace TaxisDrvAPI.Rest { }
namespace TaxisDrvAPI.ServiceProcess { }
namespace TaxisDrvAPI.PDF { }
namespace TaxisDrvAPI.Properties { }
// Vendor libraries that are not in the repository and of which nothing is called here.
namespace DocLib { }
namespace Profesia.Helpers { }
namespace PosLib { }
namespace Talterix.Pos { }
namespace TaxisZenvafen { }
namespace TaxisZenvafen.client { }
namespace TaxisZenvafen.DataSignatures { }
namespace TaxisZenvafen.DataSignatures.DataSignatureProviders { }
namespace TaxisZenvafen.Crypto { }
namespace TalterixPosLibService { }
namespace TalterixPosLibService.Service { }
namespace TalterixPosUtils { }

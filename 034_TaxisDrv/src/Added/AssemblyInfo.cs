using System.Runtime.CompilerServices;

[assembly: InternalsVisibleTo("TaxisDrv.Tests")]

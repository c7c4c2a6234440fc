using System.Runtime.CompilerServices;

[assembly: InternalsVisibleTo("TaxisDrvAPI.Tests")]

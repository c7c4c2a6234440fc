// Stands in for the _Application interface of the Outlook object model (Microsoft.Office.Interop.Outlook):
// 014's AplikaciaWinEcoSun declares a field of it; the stand-in Application class answers the calls.
namespace Microsoft.Office.Interop.Outlook
{
    public interface _Application { }
}

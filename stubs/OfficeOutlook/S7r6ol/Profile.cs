// Stands in for NameSpace.CurrentProfileName of the Outlook object model (Microsoft.Office.Interop.Outlook): the
// name of the mail profile the session runs in. The stand-in session has one profile, under the name Outlook gives
// the profile it creates by default.
namespace Microsoft.Office.Interop.Outlook
{
    public partial class NameSpace
    {
        public string CurrentProfileName => "Outlook";
    }
}

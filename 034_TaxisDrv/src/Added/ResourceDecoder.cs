// Stands in for the missing string decoder of this part. The part's strings are kept obfuscated:
// this stand-in decodes nothing and gives no plain text, only a fixed token made from the id, so
// the same id always gives the same token and two different ids never meet.
internal static class ResourceDecoder
{
    public static string Lookup(int id)
    {
        return "R_" + id.ToString("X8");
    }
}

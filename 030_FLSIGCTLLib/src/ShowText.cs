/*
 * Text placement choices, where 1, 2 and 4 are separate bits and TxtDontShow is 0.
 */
namespace FLSIGCTLLib
{
    public enum ShowText
    {
        TxtDontShow = 0,
        TxtShowLeft = 1,
        TxtShowCenter = 2,
        TxtShowRight = 4
    }
}

/*
 * Result codes for markup operations, with mkupSuccess as 0.
 */
namespace FLSIGCTLLib
{
    public enum MarkupStatus
    {
        mkupSuccess,
        mkupDocError,
        mkupEltNotFound,
        mkupEltNotEmpty,
        mkupEltEmpty,
        mkupError
    }
}

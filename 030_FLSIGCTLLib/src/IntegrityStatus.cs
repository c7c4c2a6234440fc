/*
 * Outcomes returned by CheckIntegrity, numbered 0 (IntegrityOK) through 6 (IntegrityUnsupported).
 */
namespace FLSIGCTLLib
{
    public enum IntegrityStatus
    {
        IntegrityOK,
        IntegrityFail,
        IntegrityMissing,
        IntegrityWrongType,
        IntegrityInsufficientData,
        IntegrityUncertain,
        IntegrityUnsupported
    }
}

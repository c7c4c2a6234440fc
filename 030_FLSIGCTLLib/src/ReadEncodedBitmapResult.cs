/*
 * Outcomes of ReadEncodedBitmap, with ReadEncodedBitmapOK as 0 and every failure a nonzero code.
 */
namespace FLSIGCTLLib
{
    public enum ReadEncodedBitmapResult
    {
        ReadEncodedBitmapOK,
        ReadEncodedBitmapFileNotFound,
        ReadEncodedBitmapNotImage,
        ReadEncodedBitmapSigDataNotFound,
        ReadEncodedBitmapEncrypted,
        ReadEncodedBitmapDecryptFailed
    }
}

/*
 * Options for RenderBitmap and Picture. Each value is a distinct single bit, for example 2048 is
 * bit 11 and 4096 is bit 12, so options combine with bitwise OR.
 */
namespace FLSIGCTLLib
{
    public enum RBFlags
    {
        RenderOutputBinary = 2048,
        RenderOutputFilename = 4096,
        RenderOutputPicture = 2097152,
        RenderOutputBase64 = 8192,
        RenderBackgroundTransparent = 65536,
        RenderColor1BPP = 131072,
        RenderColor24BPP = 262144,
        RenderColor32BPP = 524288,
        RenderColorAntiAlias = 1048576,
        RenderEncodeData = 4194304,
        RenderWatermark = 8388608,
        RenderClipped = 16777216,
        RenderRelative = 33554432
    }
}

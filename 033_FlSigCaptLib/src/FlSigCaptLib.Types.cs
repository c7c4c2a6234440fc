// Types of the signature-capture type library that Interop.FlSigCaptLib.cs names but does not hold,
// written from their uses. The COM classes that implement them are not to be had here:
// stubs/SignaturePad stands in for them.
namespace FlSigCaptLib
{
    /// <summary>
    /// Outcome of IDynamicCapture3.Capture; numbered like eSealCaptureResult of the same library.
    /// </summary>
    public enum DynamicCaptureResult
    {
        DynCaptOK = 0,
        DynCaptCancel = 1,
        DynCaptPadError = 100,
        DynCaptError = 0x65
    }

    /// <summary>
    /// Button of the capture window (FireClick, ButtonClick).
    /// </summary>
    public enum CaptWndButton
    {
    }

    public enum eSealHAlign
    {
    }

    public enum eSealVAlign
    {
    }

    public interface IDynamicCapture2
    {
    }

    public interface _DynamicCaptureInternal : _IDynamicCaptureInternal
    {
    }
}

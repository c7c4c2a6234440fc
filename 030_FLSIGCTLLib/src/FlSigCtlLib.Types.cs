// Types of the signature-pad control's type library that the interop files name but do not hold,
// written from their uses (members only where a file or caller uses them). The COM classes that
// implement them are not to be had here: stubs/SignaturePad stands in for them.
namespace FLSIGCTLLib
{
    /// <summary>
    /// The signature control: holds the licence and, after a capture, the captured signature.
    /// </summary>
    public interface ISigCtl
    {
        string Licence { get; set; }
        object Signature { get; set; }
    }

    public interface ISigCtl2 : ISigCtl
    {
    }

    /// <summary>
    /// Time zone in which ISigObj's When is read.
    /// </summary>
    public enum TimeZone
    {
        TimeLocal
    }

    /// <summary>
    /// How RenderRect fits the signature into the rectangle.
    /// </summary>
    public enum DisplayMode
    {
        DspForceFit
    }

    /// <summary>
    /// Kind of additional data asked of ISigObj.get_AdditionalData.
    /// </summary>
    public enum CaptData
    {
    }

    /// <summary>
    /// Result of ISigObj.CheckSignedData.
    /// </summary>
    public enum SignedData
    {
    }

    /// <summary>
    /// Hash of the signed document, given to CheckSignedData.
    /// </summary>
    public interface IHash
    {
    }

    public interface IKey
    {
        void Set(KeyType Type, object Value);
    }

    public interface Key : IKey
    {
    }

    public interface IOnLoadHandler
    {
        void OnLoad();
    }

    public interface OnLoadHandler : IOnLoadHandler
    {
    }

    /// <summary>
    /// Result of ISigObj4.ImportIso.
    /// </summary>
    public interface IImportIsoRetVal
    {
    }

    /// <summary>
    /// Extra data given to ISigObj4.ImportIso.
    /// </summary>
    public interface AdditionalImportIsoData
    {
    }
}

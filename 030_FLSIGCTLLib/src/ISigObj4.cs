/*
 * Managed view of a COM dual interface that extends ISigObj3 with signature-object operations:
 * keyed data access, clearing, integrity and signed-data checks, rendering to device contexts,
 * files or pictures, and ISO import and export. Every member is an extern InternalCall, so the
 * runtime forwards each call to the COM object and marshals arguments as the attributes specify.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace FLSIGCTLLib
{
    /// <summary>
    /// Because the interface is flagged dual and dispatchable, callers can reach its members
    /// through the vtable or through IDispatch by the DispId values below.
    /// </summary>
    [ComImport]
    [Guid("20000093-228C-4784-B8BF-97B3A840E1D0")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ISigObj4 : ISigObj3
    {
        /// <summary>
        /// SpecialName marks this as the getter of an indexed property keyed by CaptData, and the
        /// VARIANT result arrives as a boxed object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [SpecialName]
        object get_AdditionalData([In] CaptData DataType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(20)]
        void Clear();
        /// <summary>
        /// Key is an optional VARIANT, and the outcome comes back as an IntegrityStatus value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(21)]
        IntegrityStatus CheckIntegrity([In][Optional][MarshalAs(UnmanagedType.Struct)] object Key);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(22)]
        SignedData CheckSignedData([In][MarshalAs(UnmanagedType.Interface)] IHash Hash);
        /// <summary>
        /// Handles and coordinates are 32-bit ints, and omitted arguments default to ink width 0.7,
        /// color 0, Line false, Zoom 100 and Rotation 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23)]
        void Render([In] int hDCTarg, [In] int hDCRef, [In] int x, [In] int y, [In] float InkWidth = 0.7f, [In][ComAliasName("stdole.OLE_COLOR")] uint InkColor = 0u, [In] bool Line = false, [In] short Zoom = 100, [In] short Rotation = 0);
        /// <summary>
        /// Takes the same defaults as Render, plus Option, which defaults to DspForceFit and sets
        /// how the drawing fits the Left, Top, Right, Bottom box.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(24)]
        void RenderRect([In] int hDCTarg, [In] int hDCRef, [In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In] float InkWidth = 0.7f, [In][ComAliasName("stdole.OLE_COLOR")] uint InkColor = 0u, [In] DisplayMode Option = DisplayMode.DspForceFit, [In] short Zoom = 100, [In] short Rotation = 0);
        /// <summary>
        /// get_ExtraData and set_ExtraData share DispId 12, so together they form one read-write
        /// property indexed by a string key, with both strings marshalled as BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [SpecialName]
        string get_ExtraData([In][MarshalAs(UnmanagedType.BStr)] string Key);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]
        [SpecialName]
        void set_ExtraData([In][MarshalAs(UnmanagedType.BStr)] string Key, [In][MarshalAs(UnmanagedType.BStr)] string pVal);
        /// <summary>
        /// FHidden hides this from type-library browsers, and Value is passed as a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(25)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        bool SetProperty([In][MarshalAs(UnmanagedType.BStr)] string Name, [In][MarshalAs(UnmanagedType.Struct)] object Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(26)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetProperty([In][MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// Unlike Render, every argument is required, and Flags takes a bitwise combination of
        /// RBFlags values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(27)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object RenderBitmap([In][MarshalAs(UnmanagedType.BStr)] string OutputFilename, [In] int DimensionX, [In] int DimensionY, [In][MarshalAs(UnmanagedType.BStr)] string MimeType, [In] float InkWidth, [In][ComAliasName("stdole.OLE_COLOR")] uint InkColor, [In][ComAliasName("stdole.OLE_COLOR")] uint BackgroundColor, [In] float PaddingX, [In] float PaddingY, [In] RBFlags Flags);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(28)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [return: ComAliasName("stdole.IPictureDisp")]
        stdole.IPictureDisp Picture([In] int DimensionX, [In] int DimensionY, [In][MarshalAs(UnmanagedType.BStr)] string MimeType, [In] float InkWidth, [In][ComAliasName("stdole.OLE_COLOR")] uint InkColor, [In][ComAliasName("stdole.OLE_COLOR")] uint BackgroundColor, [In] float PaddingX, [In] float PaddingY, [In] RBFlags Flags);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(29)]
        ReadEncodedBitmapResult ReadEncodedBitmap([In][MarshalAs(UnmanagedType.Struct)] object Bitmap);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(30)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IImportIsoRetVal ImportIso([In][MarshalAs(UnmanagedType.Struct)] object iso, [In] uint ImportIsoFlags, [In][MarshalAs(UnmanagedType.Interface)] AdditionalImportIsoData pAdditionalImportIsoData);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(31)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object ExportIso([In] uint ExportIsoFlags);
    }
}

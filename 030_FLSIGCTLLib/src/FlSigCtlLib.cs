/*
 * Declares managed views of three COM interfaces, each exposed as both a dispatch and a vtable
 * interface, and each one extending the one before it. No code runs here: every member is
 * InternalCall, so the runtime forwards each call to the COM object behind the reference and
 * marshals arguments as BSTRs, VARIANTs or interface pointers. The CLR does not build a derived
 * COM interface's vtable from its base, so each later interface repeats every earlier member with
 * new, in the same order, and then adds its own. Callers pick the newest interface the object
 * supports and get the full member set through that one reference.
 */
namespace FLSIGCTLLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;

    /// <summary>
    /// Flags 4160 equal 0x1040, which is FDispatchable plus FDual in TypeLibTypeFlags. Members can
    /// therefore be reached by vtable slot or by the DispId shown on each one, and both routes have
    /// to stay in step with the COM type library.
    /// </summary>
    [ComImport, Guid("DCB4391F-BA9B-4753-B673-E281F91B9397"), TypeLibType((short) 4160)]
    public interface ISigObj
    {
        /// <summary>
        /// UnmanagedType.Struct marshals the object as a VARIANT. The value can be any
        /// VARIANT-compatible type, such as an array or a string, so callers have to check its
        /// runtime type.
        /// </summary>
        [DispId(1)]
        object SigData { [DispId(1), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Struct)] get; [DispId(1), MethodImpl(MethodImplOptions.InternalCall)][param: In, MarshalAs(UnmanagedType.Struct)] set; }
        /// <summary>
        /// DispId 0 makes SigText the default member, so late-bound callers that read or assign the
        /// object itself, with no member name, reach this property.
        /// </summary>
        [DispId(0)]
        string SigText { [DispId(0), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0), MethodImpl(MethodImplOptions.InternalCall)][param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(3)]
        bool IsCaptured { [DispId(3), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(4)]
        int Width { [DispId(4), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(5)]
        int Height { [DispId(5), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(6)]
        string Who { [DispId(6), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(7)]
        string Why { [DispId(7), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// This parameterized property compiles as an indexer named When. C# callers write obj[tz]
        /// or obj[] and get TimeLocal by default, while late-bound callers use the name When with
        /// DispId 8.
        /// </summary>
        [DispId(8), IndexerName("When")]
        DateTime this[[In] TimeZone TZ = TimeZone.TimeLocal] { [DispId(8), MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// AdditionalData takes an argument, so it appears here as an explicit get_ method rather
        /// than a C# property. The VARIANT it returns depends on the CaptData value passed in.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_AdditionalData([In] CaptData DataType);
        [DispId(10)]
        string Ink { [DispId(10), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(10), MethodImpl(MethodImplOptions.InternalCall)][param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(20), MethodImpl(MethodImplOptions.InternalCall)]
        void Clear();
        /// <summary>
        /// Key is optional and has no default. For a COM interop call, C# lets callers omit it and
        /// passes Type.Missing, which reaches the object as a parameter-not-found VARIANT.
        /// </summary>
        [DispId(0x15), MethodImpl(MethodImplOptions.InternalCall)]
        IntegrityStatus CheckIntegrity([Optional, In, MarshalAs(UnmanagedType.Struct)] object Key);
        [DispId(0x16), MethodImpl(MethodImplOptions.InternalCall)]
        SignedData CheckSignedData([MarshalAs(UnmanagedType.Interface), In] IHash Hash);
        /// <summary>
        /// Device-context handles arrive as 32-bit ints. The default values are compiled into each
        /// caller, so changing a default here has no effect on already built callers until they are
        /// recompiled. InkColor is an OLE_COLOR, and 0u is black.
        /// </summary>
        [DispId(0x17), MethodImpl(MethodImplOptions.InternalCall)]
        void Render([In] int hDCTarg, [In] int hDCRef, [In] int x, [In] int y, [In] float InkWidth = 0.7f, [In, ComAliasName("stdole.OLE_COLOR")] uint InkColor = 0u, [In] bool Line = false, [In] short Zoom = 100, [In] short Rotation = 0);
        /// <summary>
        /// Does the same as Render but draws into a bounding rectangle instead of at a point.
        /// Option chooses how the ink fits the rectangle, with DspForceFit as the default.
        /// </summary>
        [DispId(0x18), MethodImpl(MethodImplOptions.InternalCall)]
        void RenderRect([In] int hDCTarg, [In] int hDCRef, [In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In] float InkWidth = 0.7f, [In, ComAliasName("stdole.OLE_COLOR")] uint InkColor = 0u, [In] DisplayMode Option = DisplayMode.DspForceFit, [In] short Zoom = 100, [In] short Rotation = 0);
    }

    /// <summary>
    /// This interface uses the same flags as ISigObj. It must list all of ISigObj's members first,
    /// in ISigObj's exact order, so that its vtable slots line up with the native layout before the
    /// new members.
    /// </summary>
    [ComImport, Guid("26E59DD5-389B-4D42-ABEC-0FE6B957296D"), TypeLibType((short) 4160)]
    public interface ISigObj2 : ISigObj
    {
        /// <summary>
        /// new only hides the inherited C# member. A call through an ISigObj2 reference uses this
        /// interface's slot, while a call through an ISigObj reference uses the base slot, and both
        /// reach the same COM method.
        /// </summary>
        [DispId(1)]
        new object SigData { [DispId(1), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Struct)] get; [DispId(1), MethodImpl(MethodImplOptions.InternalCall)][param: In, MarshalAs(UnmanagedType.Struct)] set; }
        [DispId(0)]
        new string SigText { [DispId(0), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0), MethodImpl(MethodImplOptions.InternalCall)][param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(3)]
        new bool IsCaptured { [DispId(3), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(4)]
        new int Width { [DispId(4), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(5)]
        new int Height { [DispId(5), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(6)]
        new string Who { [DispId(6), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(7)]
        new string Why { [DispId(7), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(8), IndexerName("When")]
        new DateTime this[[In] TimeZone TZ = TimeZone.TimeLocal] { [DispId(8), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        new object get_AdditionalData([In] CaptData DataType);
        [DispId(10)]
        new string Ink { [DispId(10), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(10), MethodImpl(MethodImplOptions.InternalCall)][param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(20)]
        new void Clear();
        [DispId(0x15), MethodImpl(MethodImplOptions.InternalCall)]
        new IntegrityStatus CheckIntegrity([Optional, MarshalAs(UnmanagedType.Struct), In] object Key);
        [DispId(0x16), MethodImpl(MethodImplOptions.InternalCall)]
        new SignedData CheckSignedData([In, MarshalAs(UnmanagedType.Interface)] IHash Hash);
        [DispId(0x17), MethodImpl(MethodImplOptions.InternalCall)]
        new void Render([In] int hDCTarg, [In] int hDCRef, [In] int x, [In] int y, [In] float InkWidth = 0.7f, [In, ComAliasName("stdole.OLE_COLOR")] uint InkColor = 0u, [In] bool Line = false, [In] short Zoom = 100, [In] short Rotation = 0);
        [DispId(0x18), MethodImpl(MethodImplOptions.InternalCall)]
        new void RenderRect([In] int hDCTarg, [In] int hDCRef, [In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In] float InkWidth = 0.7f, [In, ComAliasName("stdole.OLE_COLOR")] uint InkColor = 0u, [In] DisplayMode Option = DisplayMode.DspForceFit, [In] short Zoom = 100, [In] short Rotation = 0);
        /// <summary>
        /// CrossedOut is the first member that exists only in ISigObj2. It is read-only, so callers
        /// cannot clear or set the state through this interface.
        /// </summary>
        [DispId(13)]
        bool CrossedOut { [DispId(13), MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// ExtraData is a keyed string property, split into get_ and set_ methods that share DispId
        /// 12. Dispatch tells the two apart by invoke kind, property get versus property put, not
        /// by DispId.
        /// </summary>
        [DispId(12), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ExtraData([In, MarshalAs(UnmanagedType.BStr)] string Key);
        /// <summary>
        /// pVal is the value stored under Key. Both strings are passed as BSTRs, and a null C#
        /// string arrives as a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(12)]
        void set_ExtraData([In, MarshalAs(UnmanagedType.BStr)] string Key, [In, MarshalAs(UnmanagedType.BStr)] string pVal);
        /// <summary>
        /// TypeLibFunc 0x40 is FHidden, so browsers hide this member, but early-bound and
        /// late-bound callers can still use it. It accepts any VARIANT value and reports success as
        /// a bool.
        /// </summary>
        [DispId(0x19), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
        bool SetProperty([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Struct)] object Value);
        /// <summary>
        /// This is the read side of SetProperty. It returns a VARIANT whose type depends on Name,
        /// so the result has to be checked before it is cast.
        /// </summary>
        [TypeLibFunc((short) 0x40), DispId(0x1a), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetProperty([In, MarshalAs(UnmanagedType.BStr)] string Name);
    }

    /// <summary>
    /// The flag value 0x1040 matches the decimal 4160 used on the two earlier interfaces. ISigObj3
    /// repeats all of ISigObj2, including its hidden members, before its three new methods, so the
    /// order of members in this block must not change.
    /// </summary>
    [ComImport, TypeLibType((short) 0x1040), Guid("4FCEFD0C-1054-47F0-AF82-4BD571D50A88")]
    public interface ISigObj3 : ISigObj2
    {
        /// <summary>
        /// This restates ISigObj2's members for ISigObj3's vtable. It adds no new behavior; calls
        /// made through an ISigObj3 reference simply resolve to these slots.
        /// </summary>
        [DispId(1)]
        new object SigData { [DispId(1), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Struct)] get; [DispId(1), MethodImpl(MethodImplOptions.InternalCall)][param: In, MarshalAs(UnmanagedType.Struct)] set; }
        [DispId(0)]
        new string SigText { [DispId(0), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0), MethodImpl(MethodImplOptions.InternalCall)][param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(3)]
        new bool IsCaptured { [DispId(3), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(4)]
        new int Width { [DispId(4), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(5)]
        new int Height { [DispId(5), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(6)]
        new string Who { [DispId(6), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(7)]
        new string Why { [DispId(7), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(8), IndexerName("When")]
        new DateTime this[[In] TimeZone TZ = TimeZone.TimeLocal] { [DispId(8), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        new object get_AdditionalData([In] CaptData DataType);
        [DispId(10)]
        new string Ink { [DispId(10), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(10), MethodImpl(MethodImplOptions.InternalCall)][param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(20)]
        new void Clear();
        [DispId(0x15), MethodImpl(MethodImplOptions.InternalCall)]
        new IntegrityStatus CheckIntegrity([Optional, MarshalAs(UnmanagedType.Struct), In] object Key);
        [DispId(0x16), MethodImpl(MethodImplOptions.InternalCall)]
        new SignedData CheckSignedData([In, MarshalAs(UnmanagedType.Interface)] IHash Hash);
        [DispId(0x17), MethodImpl(MethodImplOptions.InternalCall)]
        new void Render([In] int hDCTarg, [In] int hDCRef, [In] int x, [In] int y, [In] float InkWidth = 0.7f, [In, ComAliasName("stdole.OLE_COLOR")] uint InkColor = 0u, [In] bool Line = false, [In] short Zoom = 100, [In] short Rotation = 0);
        [DispId(0x18), MethodImpl(MethodImplOptions.InternalCall)]
        new void RenderRect([In] int hDCTarg, [In] int hDCRef, [In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In] float InkWidth = 0.7f, [In, ComAliasName("stdole.OLE_COLOR")] uint InkColor = 0u, [In] DisplayMode Option = DisplayMode.DspForceFit, [In] short Zoom = 100, [In] short Rotation = 0);
        [DispId(13)]
        new bool CrossedOut { [DispId(13), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(12), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        new string get_ExtraData([In, MarshalAs(UnmanagedType.BStr)] string Key);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(12)]
        new void set_ExtraData([In, MarshalAs(UnmanagedType.BStr)] string Key, [In, MarshalAs(UnmanagedType.BStr)] string pVal);
        [DispId(0x19), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
        new bool SetProperty([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Struct)] object Value);
        [DispId(0x1a), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
        [return: MarshalAs(UnmanagedType.Struct)]
        new object GetProperty([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// Renders the signature to an image file named by OutputFilename. The image has the given
        /// pixel size and MimeType, with separate ink and background OLE_COLORs and X and Y
        /// padding. Unlike Render, none of its parameters have defaults, so every argument must be
        /// supplied. The result comes back as a VARIANT.
        /// </summary>
        [DispId(0x1b), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object RenderBitmap([In, MarshalAs(UnmanagedType.BStr)] string OutputFilename, [In] int DimensionX, [In] int DimensionY, [In, MarshalAs(UnmanagedType.BStr)] string MimeType, [In] float InkWidth, [In, ComAliasName("stdole.OLE_COLOR")] uint InkColor, [ComAliasName("stdole.OLE_COLOR"), In] uint BackgroundColor, [In] float PaddingX, [In] float PaddingY, [In] RBFlags Flags);
        /// <summary>
        /// Takes the same image settings as RenderBitmap, minus the filename, and returns an
        /// in-memory stdole IPictureDisp. The caller owns that COM reference and can release it
        /// with Marshal.ReleaseComObject.
        /// </summary>
        [DispId(0x1c), MethodImpl(MethodImplOptions.InternalCall)]
        [return: ComAliasName("stdole.IPictureDisp")]
        [return: MarshalAs(UnmanagedType.Interface)]
        IPictureDisp Picture([In] int DimensionX, [In] int DimensionY, [MarshalAs(UnmanagedType.BStr), In] string MimeType, [In] float InkWidth, [In, ComAliasName("stdole.OLE_COLOR")] uint InkColor, [In, ComAliasName("stdole.OLE_COLOR")] uint BackgroundColor, [In] float PaddingX, [In] float PaddingY, [In] RBFlags Flags);
        /// <summary>
        /// Accepts a bitmap as a VARIANT, for example a byte array or a filename string depending
        /// on what the COM object accepts. The outcome is reported as a ReadEncodedBitmapResult
        /// value rather than an exception, so callers have to inspect it.
        /// </summary>
        [DispId(0x1d), MethodImpl(MethodImplOptions.InternalCall)]
        ReadEncodedBitmapResult ReadEncodedBitmap([In, MarshalAs(UnmanagedType.Struct)] object Bitmap);
    }
}

/*
 * Declares managed views of COM types from a signature-capture type library, so .NET code can call
 * them without a hand-written wrapper. Members marked InternalCall have no managed body: the
 * runtime forwards each call to the underlying COM object, marshalling strings as BSTR and object
 * arguments as VARIANT. IDynamicCapture3 and the eSeal interfaces start captures and return their
 * outcomes as enum values. _IDynamicCaptureEvents and its four matching delegates describe the
 * notifications that come back: pen down, pen up, button click and capture end.
 */
namespace FlSigCaptLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Flags 4288 (0x10C0) mark the interface dual, non-extensible and dispatchable, so it can be
    /// called through its vtable or by DispId through IDispatch; for vtable calls the declaration
    /// order of members matters.
    /// </summary>
    [ComImport, TypeLibType((short)4288), Guid("048EF18C-9066-4516-BCCA-C7057B73BEDE")]
    public interface IDynamicCapture3 : IDynamicCapture2
    {
        /// <summary>
        /// Capture takes the signature control as a typed ISigCtl2 reference; Who, Why, What and
        /// Key are optional VARIANTs that the caller may leave out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        DynamicCaptureResult Capture([In] [MarshalAs(UnmanagedType.Interface)] FLSIGCTLLib.ISigCtl2 SigCtl, [In, MarshalAs(UnmanagedType.Struct), Optional] object Who, [In, MarshalAs(UnmanagedType.Struct), Optional] object Why, [In, MarshalAs(UnmanagedType.Struct), Optional] object What, [In, MarshalAs(UnmanagedType.Struct), Optional] object Key);

        /// <summary>
        /// TypeLibFunc 0x40 is the hidden flag, so SetProperty and GetProperty stay out of
        /// type-library browsers but remain callable; each takes the property name as a BSTR and
        /// the value as a VARIANT.
        /// </summary>
        [DispId(2), TypeLibFunc((short)0x40), MethodImpl(MethodImplOptions.InternalCall)]
        bool SetProperty([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Struct)] object Value);

        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short)0x40), DispId(3)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetProperty([In, MarshalAs(UnmanagedType.BStr)] string Name);

        /// <summary>
        /// Unlike Capture, BeginCapture takes SigCtl as an optional VARIANT rather than an
        /// interface, and it has no Key argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
        DynamicCaptureResult BeginCapture([In, MarshalAs(UnmanagedType.Struct), Optional] object SigCtl, [In, MarshalAs(UnmanagedType.Struct), Optional] object Who, [In, MarshalAs(UnmanagedType.Struct), Optional] object Why, [In, MarshalAs(UnmanagedType.Struct), Optional] object What);

        /// <summary>
        /// FireClick passes a CaptWndButton value into the component, the same type that
        /// ButtonClick on _IDynamicCaptureEvents reports outward.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(7)]
        void FireClick([In] CaptWndButton Btn);
    }

    /// <summary>
    /// Seal settings are properties with DispIds 1 to 11, Capture uses DispId 20, and the hidden
    /// property accessors use 0x15 (21) and 0x16 (22).
    /// </summary>
    [ComImport, TypeLibType((short)4288), Guid("AC3902EC-A0DC-4429-AEA8-4FBA1CAE24E9")]
    public interface IeSeal
    {
        [DispId(1)]
        string URL { [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(2)]
        eSealHAlign HAlign { [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] [param: In] set; }
        [DispId(3)]
        eSealVAlign VAlign { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] [param: In] set; }
        [DispId(4)]
        short HScale { [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] [param: In] set; }
        [DispId(5)]
        short VScale { [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] [param: In] set; }
        [DispId(6)]
        short Transparency { [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] [param: In] set; }
        [DispId(7)]
        bool CacheImage { [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] [param: In] set; }
        /// <summary>
        /// Width, Height and Id have getters only, so code that assigns them through this interface
        /// does not compile.
        /// </summary>
        [DispId(8)]
        int Width { [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] get; }
        [DispId(9)]
        int Height { [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] get; }
        [DispId(10)]
        string Name { [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(11)]
        string Id { [MethodImpl(MethodImplOptions.InternalCall), DispId(11)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        /// <summary>
        /// When Mode is left out, DefaultParameterValue supplies esSignatureOptional, so
        /// Capture(ctl) sends the value 2.
        /// </summary>
        [DispId(20), MethodImpl(MethodImplOptions.InternalCall)]
        eSealCaptureResult Capture([In, MarshalAs(UnmanagedType.Interface)] FLSIGCTLLib.ISigCtl2 SigCtl, [In, Optional, DefaultParameterValue(eSealCaptureMode.esSignatureOptional)] eSealCaptureMode Mode, [In, MarshalAs(UnmanagedType.Struct), Optional] object Who, [In, MarshalAs(UnmanagedType.Struct), Optional] object Why, [In, MarshalAs(UnmanagedType.Struct), Optional] object What, [In, MarshalAs(UnmanagedType.Struct), Optional] object Key);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x15), TypeLibFunc((short)0x40)]
        bool SetProperty([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Struct)] object Value);

        [TypeLibFunc((short)0x40), DispId(0x16), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetProperty([In, MarshalAs(UnmanagedType.BStr)] string Name);
    }

    /// <summary>
    /// IeSeal2 repeats Capture, SetProperty and GetProperty with the same DispIds as IeSeal, so
    /// late-bound calls by DispId reach the same members through either interface.
    /// </summary>
    [ComImport, TypeLibType((short)4288), Guid("6E23D9B5-08E7-412B-A21F-1E2C4D74E803")]
    public interface IeSeal2 : IeSeal
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(20)]
        eSealCaptureResult Capture([In, MarshalAs(UnmanagedType.Interface)] FLSIGCTLLib.ISigCtl2 SigCtl, [In, Optional, DefaultParameterValue(eSealCaptureMode.esSignatureOptional)] eSealCaptureMode Mode, [In, MarshalAs(UnmanagedType.Struct), Optional] object Who, [In, MarshalAs(UnmanagedType.Struct), Optional] object Why, [In, MarshalAs(UnmanagedType.Struct), Optional] object What, [In, MarshalAs(UnmanagedType.Struct), Optional] object Key);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short)0x40), DispId(0x15)]
        bool SetProperty([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Struct)] object Value);
        [return: MarshalAs(UnmanagedType.Struct)]
        [TypeLibFunc((short)0x40), DispId(0x16), MethodImpl(MethodImplOptions.InternalCall)]
        object GetProperty([In, MarshalAs(UnmanagedType.BStr)] string Name);
    }

    /// <summary>
    /// ComImport with a Guid lets new _DynamicCaptureInternalClass() create the COM object by its
    /// class id; ClassInterface 0 (None) means no class interface is generated, and each extern
    /// method forwards to that instance.
    /// </summary>
    [ComImport, Guid("A6128684-BB9E-4F13-8B9B-384E2B291C0A"), TypeLibType(2), ClassInterface((short)0)]
    public class _DynamicCaptureInternalClass : _IDynamicCaptureInternal, _DynamicCaptureInternal
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PenDown();
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PenUp();
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ButtonClick([In] CaptWndButton Btn);
        /// <summary>
        /// Here CaptureEnded carries the result as a short, while the event of the same name on
        /// _IDynamicCaptureEvents carries a DynamicCaptureResult plus the signature object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void CaptureEnded([In] short result);
    }

    /// <summary>
    /// InterfaceType 2 makes this a dispatch-only interface, so its methods are reached by DispId
    /// through IDispatch::Invoke rather than by vtable slot.
    /// </summary>
    [ComImport, InterfaceType(2), TypeLibType((short)0x1000), Guid("CA058F67-923F-4F12-A135-4DC6C1A8BBBE")]
    public interface _IDynamicCaptureEvents
    {
        /// <summary>
        /// PreserveSig keeps the COM signature as declared instead of turning a failing HRESULT
        /// into a managed exception.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void PenDown();

        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void PenUp();

        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ButtonClick([In] CaptWndButton Btn);

        /// <summary>
        /// SigObj is an optional VARIANT delivered together with the capture result.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CaptureEnded([In] DynamicCaptureResult result, [In, MarshalAs(UnmanagedType.Struct), Optional] object SigObj);
    }

    /// <summary>
    /// ComVisible(false) keeps these delegate types out of any exported type library; each has the
    /// same parameters as one _IDynamicCaptureEvents method, so a handler matches its event by
    /// signature.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IDynamicCaptureEvents_ButtonClickEventHandler([In] CaptWndButton Btn);

    [ComVisible(false)]
    public delegate void _IDynamicCaptureEvents_CaptureEndedEventHandler([In] DynamicCaptureResult result, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SigObj);

    [ComVisible(false)]
    public delegate void _IDynamicCaptureEvents_PenDownEventHandler();

    [ComVisible(false)]
    public delegate void _IDynamicCaptureEvents_PenUpEventHandler();

    /// <summary>
    /// InterfaceType 1 makes this an IUnknown-only interface, called through its vtable in
    /// declaration order, so these four methods must keep their order.
    /// </summary>
    [ComImport, InterfaceType(1), Guid("CE2A63E4-76E0-4A27-B6B9-902EA2EDDE53"), TypeLibType((short)0x100)]
    public interface _IDynamicCaptureInternal
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PenDown();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PenUp();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ButtonClick([In] CaptWndButton Btn);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CaptureEnded([In] short result);
    }

    /// <summary>
    /// These values cross to the COM side as plain integers, so their numbers must stay as
    /// declared.
    /// </summary>
    public enum eSealCaptureMode
    {
        esRequireSignature = 0,
        esNoSignature = 1,
        esSignatureOptional = 2
    }

    /// <summary>
    /// The hex values are 0x65 = 101 and 0x67 = 103, so results fall into 0 to 1, 100 to 103, 200
    /// and 300; Capture returns these exact numbers.
    /// </summary>
    public enum eSealCaptureResult
    {
        esCaptureOK = 0,
        esCaptureCancel = 1,
        esCaptureError = 0x65,
        esCaptureNoImage = 300,
        esCaptureNotLicensed = 0x67,
        esCapturePadError = 100,
        esCaptureAbort = 200
    }
}

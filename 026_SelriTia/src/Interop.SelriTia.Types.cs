// Types of the AXA terminal's type library (SelriTia) that the interop files name but do not hold, written from
// their uses: the event sink interface that IBririBexComEvents_SinkHelper implements (its methods), the event
// interface that IBririBexComEvents_EventProvider serves (its add_/remove_ methods), the delegates it takes, and
// the terminal object BririBexCom with the members 041's PlatobnyTerminalAXA calls. The COM class itself is not to
// be had here.
using System.Runtime.InteropServices;

namespace SelriTia
{
    [ComVisible(false)]
    public delegate void IBririBexComEvents_OnShowRespEventHandler([In] [MarshalAs(UnmanagedType.BStr)] string Text, [In] [Out] ref short RetVal);

    [ComVisible(false)]
    public delegate void IBririBexComEvents_OnProcessOKEventHandler([In] [MarshalAs(UnmanagedType.BStr)] string SrcDevId, [In] [MarshalAs(UnmanagedType.BStr)] string DstDevId, [In] [MarshalAs(UnmanagedType.BStr)] string SessionID, [In] [MarshalAs(UnmanagedType.BStr)] string Action, [In] [MarshalAs(UnmanagedType.BStr)] string IdTrnx, [In] [MarshalAs(UnmanagedType.BStr)] string RespCode, [In] [MarshalAs(UnmanagedType.BStr)] string Data);

    [ComVisible(false)]
    public delegate void IBririBexComEvents_OnDecisEventEventHandler([In] [MarshalAs(UnmanagedType.BStr)] string Text, [In] [MarshalAs(UnmanagedType.BStr)] string Values, [In] [MarshalAs(UnmanagedType.BStr)] string Timeout, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string RetVal);

    [ComVisible(false)]
    public delegate void IBririBexComEvents_OnDataReqEventEventHandler([In] [MarshalAs(UnmanagedType.BStr)] string Text, [In] [MarshalAs(UnmanagedType.BStr)] string Values, [In] [MarshalAs(UnmanagedType.BStr)] string Timeout, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string RetVal);

    /// <summary>
    /// The terminal's outgoing (event) interface; the provider looks its connection point up by this id.
    /// </summary>
    [ComImport]
    [Guid("57E76855-F870-4D68-8EB6-AE7DAD5FA02D")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IBririBexComEvents
    {
        void OnAckTimeOut();
        void OnRespTimeOut();
        void OnFailed();
        void OnConnect();
        void OnShowResp(string Text, ref short RetVal);
        void OnPrintResp(string Text, int Dest, int Inmed, int Timeout, ref short RetVal);
        void OnProcessOK(string SrcDevId, string DstDevId, string SessionID, string Action, string IdTrnx, string RespCode, string Data);
        void OnDisconnect();
        void OnDecisEvent(string Text, string Values, string Timeout, ref string RetVal);
        void OnDataReqEvent(string Text, string Values, string Timeout, ref string RetVal);
        void OnWaiting(ref int RetVal);
    }

    /// <summary>
    /// The terminal's events as .NET events, served by IBririBexComEvents_EventProvider.
    /// </summary>
    [ComVisible(false)]
    [ComEventInterface(typeof(IBririBexComEvents), typeof(IBririBexComEvents_EventProvider))]
    public interface IBririBexComEvents_Event
    {
        event IBririBexComEvents_OnAckTimeOutEventHandler OnAckTimeOut;
        event IBririBexComEvents_OnRespTimeOutEventHandler OnRespTimeOut;
        event IBririBexComEvents_OnFailedEventHandler OnFailed;
        event IBririBexComEvents_OnConnectEventHandler OnConnect;
        event IBririBexComEvents_OnShowRespEventHandler OnShowResp;
        event IBririBexComEvents_OnPrintRespEventHandler OnPrintResp;
        event IBririBexComEvents_OnProcessOKEventHandler OnProcessOK;
        event IBririBexComEvents_OnDisconnectEventHandler OnDisconnect;
        event IBririBexComEvents_OnDecisEventEventHandler OnDecisEvent;
        event IBririBexComEvents_OnDataReqEventEventHandler OnDataReqEvent;
        event IBririBexComEvents_OnWaitingEventHandler OnWaiting;
    }

    /// <summary>
    /// The terminal's incoming interface: connection and session settings, and the transactions (each answers a
    /// result code; the terminal's replies come as events).
    /// </summary>
    public interface IBririBexCom
    {
        bool Connected { get; set; }
        string TcpHost { get; set; }
        string TcpPort { get; set; }
        string SrcDevId { get; set; }
        string DstDevId { get; set; }
        string SessionID { get; set; }
        bool DebugLog { get; set; }
        string LogFile { get; set; }
        bool LogCom { get; set; }
        int Open_Session();
        int Close_Session(string RespCode);
        int Test();
        int Purchase(string Amount, string IdTrnx, string Data1, string Data2, string Data3);
        int RetMerch(string Amount, string IdTrnx);
        int CloseDay(string IdTrnx);
        int TestLine(string IdTrnx);
        int Subtotals(string IdTrnx);
    }

    /// <summary>
    /// The terminal object (class id 10C96AC3-4922-44FD-9E67-344BF0DE1619): its methods and its events.
    /// </summary>
    public interface BririBexCom : IBririBexCom, IBririBexComEvents_Event
    {
    }

    internal sealed partial class IBririBexComEvents_EventProvider
    {
        event IBririBexComEvents_OnAckTimeOutEventHandler IBririBexComEvents_Event.OnAckTimeOut { add { add_OnAckTimeOut(value); } remove { remove_OnAckTimeOut(value); } }
        event IBririBexComEvents_OnRespTimeOutEventHandler IBririBexComEvents_Event.OnRespTimeOut { add { add_OnRespTimeOut(value); } remove { remove_OnRespTimeOut(value); } }
        event IBririBexComEvents_OnFailedEventHandler IBririBexComEvents_Event.OnFailed { add { add_OnFailed(value); } remove { remove_OnFailed(value); } }
        event IBririBexComEvents_OnConnectEventHandler IBririBexComEvents_Event.OnConnect { add { add_OnConnect(value); } remove { remove_OnConnect(value); } }
        event IBririBexComEvents_OnShowRespEventHandler IBririBexComEvents_Event.OnShowResp { add { add_OnShowResp(value); } remove { remove_OnShowResp(value); } }
        event IBririBexComEvents_OnPrintRespEventHandler IBririBexComEvents_Event.OnPrintResp { add { add_OnPrintResp(value); } remove { remove_OnPrintResp(value); } }
        event IBririBexComEvents_OnProcessOKEventHandler IBririBexComEvents_Event.OnProcessOK { add { add_OnProcessOK(value); } remove { remove_OnProcessOK(value); } }
        event IBririBexComEvents_OnDisconnectEventHandler IBririBexComEvents_Event.OnDisconnect { add { add_OnDisconnect(value); } remove { remove_OnDisconnect(value); } }
        event IBririBexComEvents_OnDecisEventEventHandler IBririBexComEvents_Event.OnDecisEvent { add { add_OnDecisEvent(value); } remove { remove_OnDecisEvent(value); } }
        event IBririBexComEvents_OnDataReqEventEventHandler IBririBexComEvents_Event.OnDataReqEvent { add { add_OnDataReqEvent(value); } remove { remove_OnDataReqEvent(value); } }
        event IBririBexComEvents_OnWaitingEventHandler IBririBexComEvents_Event.OnWaiting { add { add_OnWaiting(value); } remove { remove_OnWaiting(value); } }
    }
}

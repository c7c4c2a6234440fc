/*
 * Delegate types for the events of a COM source interface, hidden from COM by ComVisible(false);
 * five take no arguments, and two return a value through a ref parameter.
 */
namespace SelriTia
{
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IBririBexComEvents_OnAckTimeOutEventHandler();

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IBririBexComEvents_OnConnectEventHandler();

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IBririBexComEvents_OnDisconnectEventHandler();

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IBririBexComEvents_OnFailedEventHandler();
    
    /// <summary>
    /// Text arrives as a COM BSTR, and RetVal is In/Out, so a handler reads the incoming short and
    /// may overwrite it for the caller.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IBririBexComEvents_OnPrintRespEventHandler([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text, [System.Runtime.InteropServices.In] int Dest, [System.Runtime.InteropServices.In] int Inmed, [System.Runtime.InteropServices.In] int Timeout, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref short RetVal);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IBririBexComEvents_OnRespTimeOutEventHandler();

    /// <summary>
    /// RetVal is an In/Out int, so whatever the handler assigns is what the event's raiser reads
    /// back.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IBririBexComEvents_OnWaitingEventHandler([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref int RetVal);
}

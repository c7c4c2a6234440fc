''' <summary>
''' Registers a MyTraceListner in the process-wide Trace.Listeners collection and re-raises each
''' line it receives as its own TraceTextInfo event, so a consumer gets trace output as text. Start
''' must come before Stop, and both act only when Start received True. Text passes from a Trace call
''' to MyTraceListner.WriteLine, then to InfoTraceText, then to TraceTextInfo subscribers.
''' </summary>
Public Class TraceToInfo

    Public Enabled As Boolean
    Public WithEvents objTraceListener As MyTraceListner
    Public Event TraceTextInfo(ByVal sender As Object, ByVal ltext As String)

    Private IDListenera As Integer

    ''' <summary>
    ''' Spustenie a inicializacia trace listenera.
    ''' </summary>
    ''' <param name="lEnabled">
    '''  Či sa má tracovanie zapnúť.
    ''' </param>
    Public Sub Start(ByVal lEnabled As Boolean)

        Me.Enabled = lEnabled
        If Enabled Then
            objTraceListener = New MyTraceListner
            AddHandler objTraceListener.TraceTextInfo, AddressOf InfoTraceText
            IDListenera = Trace.Listeners.Add(objTraceListener)
        End If

    End Sub

    ''' <summary>
    ''' Ukončenie sledovania trace listenera.
    ''' </summary>
    Public Sub [Stop]()

        If Me.Enabled Then
            Trace.Listeners.Remove(objTraceListener)
            ' Trace.Close flushes and closes every listener still in the shared collection, not
            ' just this one.
            Trace.Close()
            RemoveHandler objTraceListener.TraceTextInfo, AddressOf InfoTraceText
        End If

    End Sub

    Private Sub InfoTraceText(ByVal sender As Object, ByVal ltext As String)

        RaiseEvent TraceTextInfo(sender, ltext)

    End Sub

End Class

'-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------

Public Class MyTraceListner
    Inherits TraceListener

    Public Event TraceTextInfo(ByVal sender As Object, ByVal ltext As String)

    Public Overloads Sub Write()
        Dim lText As String
        lText = String.Empty
        Write(lText)
    End Sub


    ''' <summary>
    ''' Write text is discarded, so only WriteLine output reaches TraceTextInfo.
    ''' </summary>
    Public Overrides Sub Write(ByVal message As String)

    End Sub


    ''' <summary>
    ''' WriteLine() forwards an empty string, so subscribers still receive an event, with empty
    ''' text.
    ''' </summary>
    Public Overloads Sub WriteLine()
        Dim lText As String
        lText = String.Empty
        WriteLine(lText)
    End Sub

    Public Overrides Sub WriteLine(ByVal message As String)

        ' The sender is this listener; TraceToInfo passes it through unchanged.
        RaiseEvent TraceTextInfo(Me, message)

    End Sub
End Class

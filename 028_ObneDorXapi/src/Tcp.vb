' Wraps a client socket that connects asynchronously, keeps one receive pending at all times and
' reports everything through events. Connect creates a new socket and starts the connection.
' ConnectCallBack finishes it, starts the receive loop and then raises Connected. Each
' ReceiveCallBack decodes the buffer as ASCII, strips CR, LF and NUL, logs the text, raises
' DataArrival and re-arms Receive. Send encodes ASCII and raises DataSended once the send
' completes. Errors surface as ConnectError while connecting and as ConnectionBroken elsewhere.
Imports System.Net.Sockets

Public Class Tcp
    Private _Port As Integer = 0
    Private _Host As String = "localhost"
    ''' <summary>
    ''' Passed to the socket constructor in Connect, together with InterNetwork and Stream.
    ''' </summary>
    Private _Protocol As System.Net.Sockets.ProtocolType = ProtocolType.Tcp
    Private Socket As System.Net.Sockets.Socket
    Private aBuffer As Byte()
    ''' <summary>
    ''' ReDim takes this as the upper bound, so each read buffer holds 1025 bytes.
    ''' </summary>
    Private aBufferLenght As Integer = 1024
    Private LogSubor As String

    Public Event Connected()
    Public Event ConnectError(ByVal ex As Exception)
    Public Event Disconnected()
    Public Event DataSended()
    Public Event DataArrival(ByVal cData As String, ByVal nLenght As Long)
    Public Event ConnectionBroken(ByVal ex As Exception)

    Sub New(ByVal pLogSubor As String)
        LogSubor = pLogSubor
    End Sub

    Public Property Port As Integer
        Get
            Return _Port
        End Get
        Set(value As Integer)
            _Port = value
        End Set
    End Property

    Public Property Host As String
        Get
            Return _Host
        End Get
        Set(value As String)
            _Host = value
        End Set
    End Property

    Public Property Protocol As System.Net.Sockets.ProtocolType
        Get
            Return _Protocol
        End Get
        Set(value As System.Net.Sockets.ProtocolType)
            _Protocol = value
        End Set
    End Property

    ''' <summary>
    ''' False when no socket exists yet, or when reading Connected throws on a closed socket.
    ''' </summary>
    Public ReadOnly Property IsConnected() As Boolean
        Get
            Dim b As Boolean = False

            Try
                If Socket IsNot Nothing Then
                    b = Socket.Connected
                End If
            Catch ex As Exception
                b = False
            End Try

            Return b
        End Get
    End Property

    ''' <summary>
    ''' Appends the text plus two CRLFs to the file given to the constructor; failures are swallowed
    ''' so logging cannot break the socket callbacks.
    ''' </summary>
    Private Sub ZapisLog(ByVal pData As String)
        If String.IsNullOrEmpty(LogSubor) Then Exit Sub

        Try
            My.Computer.FileSystem.WriteAllText(LogSubor, String.Format("{0}{1}{2}", pData, vbCrLf, vbCrLf), True)

        Catch ex As Exception

        End Try
    End Sub

    Public Sub Connect()
        ' An existing live connection is closed first, so its Disconnected event fires before the
        ' new attempt starts.
        If IsConnected Then Disconnect()

        Try
            Socket = New System.Net.Sockets.Socket(AddressFamily.InterNetwork, SocketType.Stream, _Protocol)
            Socket.BeginConnect(_Host, _Port, AddressOf ConnectCallBack, Nothing)

        Catch ex As Exception
            RaiseEvent ConnectionBroken(ex)

        End Try
    End Sub

    ''' <summary>
    ''' This and the other callbacks run on the socket's completion thread, so their events are not
    ''' raised on the thread that called Connect.
    ''' </summary>
    Private Sub ConnectCallBack(ByVal ar As IAsyncResult)
        Try
            Socket.EndConnect(ar)

        Catch ex As Exception
            RaiseEvent ConnectError(ex)
            Return

        End Try

        Receive()

        RaiseEvent Connected()
    End Sub

    Private Sub Receive()
        ' A fresh zeroed array per read leaves the unused tail as NULs, which ReceiveCallBack
        ' removes; for "OK" CR LF, the 1025 decoded chars become "OK".
        ReDim aBuffer(aBufferLenght)
        If Not IsConnected Then Exit Sub

        Try
            Socket.BeginReceive(aBuffer, 0, aBuffer.Length, SocketFlags.None, AddressOf ReceiveCallBack, Nothing)

        Catch ex As Exception
            RaiseEvent ConnectionBroken(ex)

        End Try
    End Sub

    Private Sub ReceiveCallBack(ByVal ar As IAsyncResult)
        ' After a close, the loop stops here and Receive is not called again.
        If Not IsConnected Then Exit Sub

        Try
            Socket.EndReceive(ar)

        Catch ex As Exception
            RaiseEvent ConnectionBroken(ex)
            Return

        End Try

        Dim nData As String = ByteArrayToString(aBuffer)
        ' Line breaks are removed, so a read carrying only CR LF becomes empty and raises no
        ' DataArrival; nLenght is the stripped length.
        nData = nData.Replace(Chr(13), "").Replace(Chr(10), "").Replace(Chr(0), "")

        If Not String.IsNullOrEmpty(nData) Then
            Debug.Print(String.Format("RECEIVE: {0}", nData))
            ZapisLog(String.Format("{0:dd.MM.yyyy HH:mm:ss} RECEIVE:{1}{2}", Now(), vbCrLf, nData))
            RaiseEvent DataArrival(nData, nData.Length)
        End If

        Receive()
    End Sub

    Public Sub Disconnect()
        If Not IsConnected Then Exit Sub

        Try
            Socket.Shutdown(SocketShutdown.Both)
            Socket.Close()

        Catch ex As Exception
            RaiseEvent ConnectionBroken(ex)

        End Try

        ' Raised even when Shutdown or Close threw, in that case after ConnectionBroken.
        RaiseEvent Disconnected()
    End Sub

    Public Sub Send(ByVal cData As String)
        Dim aData() As Byte = StringToByteArray(cData)
        ' When not connected the text is dropped without any event.
        If Not IsConnected Then Exit Sub
        Debug.Print(String.Format("SEND: {0}", cData))
        ZapisLog(String.Format("{0:dd.MM.yyyy HH:mm:ss} SEND:{1}{2}", Now(), vbCrLf, cData))

        Try
            Socket.BeginSend(aData, 0, aData.Length, SocketFlags.None, AddressOf SendCallBack, Nothing)

        Catch ex As Exception
            RaiseEvent ConnectionBroken(ex)

        End Try
    End Sub

    Private Sub SendCallBack(ByVal ar As IAsyncResult)
        If Not IsConnected Then Exit Sub

        Try
            Socket.EndSend(ar)

        Catch ex As Exception
            RaiseEvent ConnectionBroken(ex)
            Return

        End Try

        RaiseEvent DataSended()
    End Sub

    ''' <summary>
    ''' ASCIIEncoding turns characters above 127 into '?', and decoding does the same for bytes
    ''' above 127.
    ''' </summary>
    Private Function StringToByteArray(ByVal Text As String) As Byte()
        Dim encoding As New System.Text.ASCIIEncoding
        Return encoding.GetBytes(Text)
    End Function

    Private Function ByteArrayToString(ByVal Text As Byte()) As String
        Dim encoding As New System.Text.ASCIIEncoding
        Return encoding.GetString(Text)
    End Function
End Class

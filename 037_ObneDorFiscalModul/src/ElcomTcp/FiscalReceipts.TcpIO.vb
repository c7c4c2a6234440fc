' Sends and receives text messages over one TCP connection, encoded as UTF-8 and terminated by a
' NUL character. Connect must succeed before Send or Read. Read polls the socket every 10 ms and
' joins chunks until the terminator arrives or the timeout passes. BufferReset discards pending
' input. When logging is on, each message is appended with a timestamp to the file set by
' LogNastavitCestu.
Imports System.Net.Sockets
Imports System.Threading

Namespace ElcomTcp
    Friend Class TcpIO

        ''' <summary>
        ''' Pause in milliseconds between polls in Read.
        ''' </summary>
        Const TreadSleepReadCyklus As Integer = 10 'ako dlho ma cakat pri ziadnom bufferi,

        Private TcpClient As TcpClient
        Private TcpStream As NetworkStream
        Private LogCesta As String
        Private _LogZapnuty As Boolean = False

        Sub New()
        End Sub

        Friend Property LogZapnuty() As Boolean
            Get
                Return _LogZapnuty
            End Get
            Set(ByVal value As Boolean)
                _LogZapnuty = value
            End Set
        End Property

        Private Sub Log(ByVal Text As String)
            StrToFile(Text, LogCesta, True)
        End Sub

        Private Function SendData(ByVal Data As String) As eTcpIOChyby
            ' The NUL terminator is what Read on the other side waits for.
            Dim buffer() As Byte = System.Text.Encoding.UTF8.GetBytes(String.Format("{0}{1}", Data, Chr(0)))
            Dim s As String = String.Format("{2}>>>SEND{2}{1}{2}{2}{0}{2}", Data, Now, vbCrLf)
            TcpStream.Write(buffer, 0, buffer.Length)


            If LogZapnuty Then Log(s)


            Return eTcpIOChyby.OK
        End Function

        Private Function ReadData(ByRef Data As String) As eTcpIOChyby
            ' VB array bounds are inclusive, so the buffer holds ReceiveBufferSize + 1 bytes.
            Dim BufferRead(TcpClient.ReceiveBufferSize) As Byte
            Dim pocet As Integer = TcpClient.Available

            ' Checks Available first, so an idle socket returns ZiadneData instead of blocking in
            ' Read.
            If pocet = 0 Then Return eTcpIOChyby.ZiadneData

            pocet = TcpStream.Read(BufferRead, 0, BufferRead.Length)
            Data = System.Text.Encoding.UTF8.GetString(BufferRead, 0, pocet)
            Dim s As String = String.Format("{2}<<<RECEIVE{2}{1}{2}{2}{0}{2}", Data, Now, vbCrLf)

            If LogZapnuty Then Log(s)
            Return eTcpIOChyby.OK
        End Function

        Public Function Send(ByVal Data As String) As eTcpIOChyby


            If Not IsConnected() Then
                Return eTcpIOChyby.Nepripojene
            End If

            Return SendData(Data)

        End Function

        ''' <summary>
        ''' TimeOut is in milliseconds. Data excludes the trailing NUL; an empty message is reported
        ''' as TimeOut.
        ''' </summary>
        Public Function Read(ByRef Data As String, ByVal TimeOut As Integer) As eTcpIOChyby
            Dim DataTemp As String
            Dim Data2 As String = ""

            If Not IsConnected() Then
                Return eTcpIOChyby.Nepripojene
            End If

            Data = ""


            Dim FTimeOut As Date = Now.AddMilliseconds(TimeOut)
            While FTimeOut > Now
                DataTemp = ""
                If ReadData(DataTemp) = eTcpIOChyby.OK Then
                    Data2 &= DataTemp
                    ' The joined text must end with NUL; until then chunks keep accumulating
                    ' across polls.
                    If Data2.EndsWith(Chr(0)) Then
                        Data = Left(Data2, Data2.Length - 1)
                        Exit While
                    End If
                End If

                Thread.Sleep(TreadSleepReadCyklus)
            End While

            If String.IsNullOrEmpty(Data) Then
                Read = eTcpIOChyby.TimeOut
            Else
                Read = eTcpIOChyby.OK
            End If


        End Function

        ''' <summary>
        ''' Creates a new client on each call. Host-not-found maps to NenajdenyServer; any other
        ''' socket error falls through to the Connected check and returns NeznamaChyba.
        ''' </summary>
        Public Function Connect(ByVal Adresa As String, ByVal Port As Integer) As eTcpIOChyby
            TcpClient = New TcpClient()

            Try
                TcpClient.Connect(Adresa, Port)
            Catch ex As SocketException
                Select Case ex.ErrorCode
                    Case 11001 '  [No such host is known] 
                        Return eTcpIOChyby.NenajdenyServer
                End Select
            End Try

            If TcpClient.Connected Then
                TcpStream = TcpClient.GetStream()
            Else
                Return eTcpIOChyby.NeznamaChyba
            End If

            Return eTcpIOChyby.OK
        End Function

        ''' <summary>
        ''' Shuts down both directions and then closes the stream. A SocketException returns before
        ''' the references are cleared.
        ''' </summary>
        Public Function DisConnect() As eTcpIOChyby

            If Not TcpClient Is Nothing Then
                Try
                    TcpClient.Client.Shutdown(SocketShutdown.Both)
                    TcpStream.Close()
                    TcpStream.Dispose()
                Catch ex As SocketException
                    Return eTcpIOChyby.NeznamaChyba
                End Try
            End If

            TcpClient = Nothing
            TcpStream = Nothing


            Return eTcpIOChyby.OK
        End Function

        Public Function IsConnected() As Boolean
            ' TcpClient.Connected reflects the last socket operation, so a dropped peer may still
            ' count as connected until a read or write fails.
            If Not TcpClient Is Nothing And Not TcpStream Is Nothing AndAlso TcpClient.Connected Then
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Drains pending input so that an old reply is not taken as the answer to the next
        ''' command.
        ''' </summary>
        Public Sub BufferReset()
            Dim data As String = ""
            If IsConnected() Then
                Do
                    Thread.Sleep(1)
                Loop While ReadData(data) <> eTcpIOChyby.ZiadneData
            End If
        End Sub

        Public Sub LogNastavitCestu(ByVal Cesta As String)
            LogCesta = Cesta
        End Sub

    End Class
End Namespace

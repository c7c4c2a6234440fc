' Wraps one set of remote-server connection settings and carries out file operations with them:
' upload, download, rename, size query, directory create and remove, file delete, and flat or
' recursive listing. Each public method switches on Typ and forwards to a private method for one
' of two engines, either System.Net FtpWebRequest or a WinSCP Session. Both engines build their
' request URL or SessionOptions from the same read-only fields, so one instance always talks to
' one server with one account. Many paths report errors through a ByRef message string, and the
' events Zaciatok, Priebeh and Koniec report start, progress and end. The FtpWebRequest paths save
' the process-wide ServicePointManager certificate callback, swap in OnValidateCertificate for
' SSL, and put the saved one back on the paths that return normally.
Imports System.IO
Imports System.Net
Imports ObneDor.Fw.Base
Imports WinSCP

''' <summary>
''' Every setting is held in a ReadOnly field set by a constructor. Another server, account or base
''' directory therefore needs a new instance.
''' </summary>
Public Class PrenosFTP
    ''' <summary>
    ''' Takes each connection setting separately. pAdresar is the remote base directory that later
    ''' URLs and remote paths put between host:port and the item name. An empty value makes those
    ''' methods address the server root, or the session's current directory, directly.
    ''' </summary>
    Public Sub New(ByVal pTyp As eTypPripojenia,
                   ByVal pServer As String, ByVal pPort As Integer,
                   ByVal pUzivatel As String, ByVal pHeslo As String,
                   ByVal pPasivne As Boolean, ByVal pSsl As Boolean, ByVal pAdresar As String,
                   ByVal pWinSCPHostKeyFingerprint As String)

        Me.Typ = pTyp
        Me.Server = pServer
        Me.Port = pPort
        Me.Uzivatel = pUzivatel
        Me.Heslo = pHeslo
        Me.Pasivne = pPasivne
        Me.Ssl = pSsl
        Me.Adresar = pAdresar
        ' An empty fingerprint is later handed to WinSCP as Nothing. When Ssl is set, the WinSCP
        ' methods refuse to connect without a fingerprint.
        Me.WinSCPHostKeyFingerprint = pWinSCPHostKeyFingerprint
    End Sub
    ''' <summary>
    ''' Copies the same settings from a tPripojenieFTP record. Its WinScpKey member supplies the
    ''' host key fingerprint.
    ''' </summary>
    Public Sub New(ByVal pPripojenie As tPripojenieFTP)
        Me.Typ = pPripojenie.Typ
        Me.Server = pPripojenie.Server
        Me.Port = pPripojenie.Port
        Me.Uzivatel = pPripojenie.Uzivatel
        Me.Heslo = pPripojenie.Heslo
        Me.Pasivne = pPripojenie.Pasivne
        Me.Ssl = pPripojenie.Ssl
        Me.Adresar = pPripojenie.Adresar
        Me.WinSCPHostKeyFingerprint = pPripojenie.WinScpKey
    End Sub

    ''' <summary>
    ''' Installed as the global ServicePointManager callback while an SSL request runs. It accepts
    ''' the server certificate only when the platform reported no policy errors, so an untrusted or
    ''' name-mismatched certificate makes the TLS handshake fail.
    ''' </summary>
    Private Function OnValidateCertificate(ByVal sender As Object,
                                           ByVal certificate As System.Security.Cryptography.X509Certificates.X509Certificate,
                                           ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain,
                                           ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function

    ''' <summary>
    ''' Raised once a transfer or session is about to start, with a text naming the server.
    ''' </summary>
    Public Event Zaciatok(ByVal pInfoText As String)
    ''' <summary>
    ''' Raised with a label and a whole-number percentage. On the System.Net upload it comes from
    ''' bytes read over file length. On WinSCP it comes from the session's progress fraction.
    ''' </summary>
    Public Event Priebeh(ByVal pSubor As String, ByVal pPercenta As Integer)
    ''' <summary>
    ''' Raised when an operation ends. In the WinSCP methods this includes failures after the
    ''' session was created, so a handler cannot treat it as a success signal.
    ''' </summary>
    Public Event Koniec()

    ''' <summary>
    ''' Selects the engine every public method dispatches to. A value that is neither NET nor WinSCP
    ''' makes the dispatchers fall through to their default False or Nothing.
    ''' </summary>
    Private ReadOnly Typ As eTypPripojenia
    Private ReadOnly Server As String
    Private ReadOnly Port As Integer
    Private ReadOnly Uzivatel As String
    Private ReadOnly Heslo As String
    ''' <summary>
    ''' True selects passive data connections, through UsePassive for System.Net and through FtpMode
    ''' for WinSCP.
    ''' </summary>
    Private ReadOnly Pasivne As Boolean
    ''' <summary>
    ''' For System.Net this turns on explicit FTPS through EnableSsl. For WinSCP it switches the
    ''' protocol from FTP to SFTP, which is why those methods then require a host key fingerprint.
    ''' </summary>
    Private ReadOnly Ssl As Boolean
    Private ReadOnly Adresar As String
    Private ReadOnly WinSCPHostKeyFingerprint As String

    ''' <summary>
    ''' Uploads one local file. All four public upload overloads funnel into the private
    ''' five-argument UploadFile, passing Nothing or empty strings for the sources they do not use.
    ''' </summary>
    Public Function UploadFile(ByVal pSubor As IO.FileInfo, ByRef pChyba As String) As Boolean
        Return Me.UploadFile(pChyba, pSubor, Nothing, String.Empty, String.Empty)
    End Function

    ''' <summary>
    ''' Uploads every file of the array in array order. On the System.Net path the first failed file
    ''' ends the batch.
    ''' </summary>
    Public Function UploadFile(ByRef pChyba As String, ByVal pSubory() As IO.FileInfo) As Boolean
        Return Me.UploadFile(pChyba, Nothing, pSubory, String.Empty, String.Empty)
    End Function

    ''' <summary>
    ''' Wraps the full local path in a FileInfo. A file that does not exist is reported later by the
    ''' engine method's Exists check, not here.
    ''' </summary>
    Public Function UploadFile(ByRef pChyba As String, ByVal pSuborFullName As String) As Boolean
        Return UploadFile(pChyba, New IO.FileInfo(pSuborFullName), Nothing, String.Empty, String.Empty)
    End Function
    ''' <summary>
    ''' Uploads the files in the local folder pSuborCesta that match the wildcard pSuborMaska, for
    ''' example C:\out with *.xml. The System.Net path searches only the folder itself, not its
    ''' subfolders.
    ''' </summary>
    Public Function UploadFile(ByRef pChyba As String, ByVal pSuborCesta As String, ByVal pSuborMaska As String) As Boolean
        Return Me.UploadFile(pChyba, Nothing, Nothing, pSuborCesta, pSuborMaska)
    End Function

    ''' <summary>
    ''' Shared dispatcher for the upload overloads. Any mix of single file, array, and folder plus
    ''' mask is accepted, and each engine handles them in that order.
    ''' </summary>
    Private Function UploadFile(ByRef pChyba As String, ByVal pSubor As IO.FileInfo, ByVal pSubory() As IO.FileInfo, ByVal pSuborCesta As String, ByVal pSuborMaska As String) As Boolean
        Select Case Me.Typ
            Case eTypPripojenia.NET
                Return Me.UploadFile_NET(pChyba, pSubor, pSubory, pSuborCesta, pSuborMaska)
            Case eTypPripojenia.WinSCP
                Return Me.UploadFile_WinSCP(pChyba, pSubor, pSubory, pSuborCesta, pSuborMaska)
        End Select
        ' Reached only when Typ matches neither engine.
        Return False
    End Function

    ''' <summary>
    ''' Creates one remote directory under Adresar by sending the raw FTP MKD command through
    ''' FtpWebRequest.
    ''' </summary>
    Private Function MakeDir_Net(ByRef pChyba As String, ByVal menoPriecnka As String, ByVal pSuborCesta As String, ByVal pSuborMaska As String) As Boolean
        Dim request As FtpWebRequest = Nothing
        Dim adresa As String
        Dim buffer(10240 - 1) As Byte
        Dim lenght As Integer
        Dim percenta As Integer

        pChyba = String.Empty

        ' In a Boolean function Return Nothing yields False, so an empty name returns False with
        ' the message set.
        If String.IsNullOrEmpty(menoPriecnka) Then
            pChyba = "Meno priečinka je prázdne"
            Return Nothing
        End If
        If Not menoPriecnka.EndsWith("/") Then menoPriecnka = menoPriecnka & "/"

        ' The current global callback is saved because ServicePointManager settings are
        ' process-wide. The SSL branch replaces it, and the saved value is written back before the
        ' normal returns below.
        Dim vOldCallBack As Net.Security.RemoteCertificateValidationCallback = Net.ServicePointManager.ServerCertificateValidationCallback
        If Me.Adresar.IsEmpty Then
            adresa = String.Format("ftp://{0}:{1}/{2}", Me.Server, Me.Port, menoPriecnka)
        Else
            adresa = String.Format("ftp://{0}:{1}/{2}/{3}", Me.Server, Me.Port, Me.Adresar, menoPriecnka)
        End If

        ' Create parses the URI and returns a WebRequest, which is then assigned to an
        ' FtpWebRequest variable. A malformed address, such as a server name with illegal
        ' characters, throws here and its message becomes the result.
        Try
            request = System.Net.FtpWebRequest.Create(adresa)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return Nothing

        request.Credentials = New Net.NetworkCredential(Me.Uzivatel, Me.Heslo)
        request.Method = "MKD"
        ' KeepAlive True lets the control connection stay open in the connection pool after this
        ' request. The upload, rename and delete methods use False instead.
        request.KeepAlive = True
        request.UseBinary = True
        request.UsePassive = Me.Pasivne
        request.EnableSsl = Me.Ssl
        ' Timeout is in milliseconds, so the synchronous request may wait ten seconds.
        request.Timeout = 10000
        If request.EnableSsl = True Then
            Try
                ' From here until the restore, every TLS connection in the process is checked by
                ' OnValidateCertificate. Expect100Continue is also set globally.
                Net.ServicePointManager.ServerCertificateValidationCallback = New Net.Security.RemoteCertificateValidationCallback(AddressOf OnValidateCertificate)
                Net.ServicePointManager.Expect100Continue = True
            Catch ex As Exception
                pChyba = ex.Message
            End Try
            If pChyba.IsNotEmpty Then
                Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
                Return False
            End If
        End If

        ' GetResponse sends the command synchronously. Here the response body is not read.
        Dim response As FtpWebResponse = request.GetResponse()
        If pChyba.IsNotEmpty Then
            Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
            Return False
        End If
        RaiseEvent Koniec()
        Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
        Return True
    End Function

    ''' <summary>
    ''' Uploads each source through the single-file overload, which opens a separate request per
    ''' file. The first failure ends the batch, so files sent earlier stay on the server and later
    ''' files are not sent.
    ''' </summary>
    Private Function UploadFile_NET(ByRef pChyba As String, ByVal pSubor As IO.FileInfo, ByVal pSubory() As IO.FileInfo, ByVal pSuborCesta As String, ByVal pSuborMaska As String) As Boolean
        ' A message already present in pChyba aborts before anything is sent. Callers that reuse
        ' one variable across calls must clear it first.
        If pChyba.IsNotEmpty() = True Then Return False

        ' ok starts True, so a call with no sources at all, with no file, no array and no folder
        ' with mask, reports success without contacting the server.
        Dim ok As Boolean = True
        If pSubor IsNot Nothing Then
            ok = Me.UploadFile_NET(pChyba, pSubor)
            If Not ok Then Return ok
        End If
        If pSubory IsNot Nothing AndAlso pSubory.Length > 0 Then
            For Each sf In pSubory
                ok = Me.UploadFile_NET(pChyba, sf)
                If Not ok Then Return ok
            Next
        End If

        If pSuborCesta.IsNotEmpty AndAlso pSuborMaska.IsNotEmpty Then
            ' GetFiles returns full local paths of the matching files in that folder only. An
            ' empty result uploads nothing and leaves ok True, and a folder that does not exist
            ' throws from here.
            Dim vSubory() As String = IO.Directory.GetFiles(pSuborCesta, pSuborMaska, IO.SearchOption.TopDirectoryOnly)
            For Each sf In vSubory
                ok = Me.UploadFile_NET(pChyba, New IO.FileInfo(sf))
                If Not ok Then Return ok
            Next
        End If

        Return ok
    End Function

    Private Function UploadFile_NET(ByRef pChyba As String, ByVal pSubor As IO.FileInfo) As Boolean
        Dim request As FtpWebRequest = Nothing
        Dim responseStream As IO.Stream = Nothing
        Dim adresa As String
        Dim buffer(10240 - 1) As Byte
        Dim lenght As Integer
        Dim percenta As Integer

        ' Clearing the message first lets the later IsNotEmpty checks see only errors from this
        ' call. The batch caller relies on this to read each file's outcome.
        pChyba = String.Empty

        If pSubor Is Nothing Then
            pChyba = "Parameter je Nothing!"
            Return Nothing
        End If

        ' Existence is checked before any network work, so a missing local file costs no
        ' connection and returns False.
        If Not pSubor.Exists Then
            pChyba = String.Format("Súbor ""{0}"" neexistuje!", pSubor.FullName)
            Return Nothing
        End If

        Dim vOldCallBack As Net.Security.RemoteCertificateValidationCallback = Net.ServicePointManager.ServerCertificateValidationCallback
        If Me.Adresar.IsEmpty Then
            adresa = String.Format("ftp://{0}:{1}/{2}", Me.Server, Me.Port, pSubor.Name)
        Else
            adresa = String.Format("ftp://{0}:{1}/{2}/{3}", Me.Server, Me.Port, Me.Adresar, pSubor.Name)
        End If

        Try
            request = System.Net.FtpWebRequest.Create(adresa)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return Nothing

        request.Credentials = New Net.NetworkCredential(Me.Uzivatel, Me.Heslo)
        request.Method = Net.WebRequestMethods.Ftp.UploadFile
        ' KeepAlive False closes the control connection once this upload completes, so each file
        ' of a batch logs in anew.
        request.KeepAlive = False
        request.UseBinary = True
        request.UsePassive = Me.Pasivne
        request.EnableSsl = Me.Ssl
        request.Timeout = 10000

        If request.EnableSsl = True Then
            Try
                Net.ServicePointManager.ServerCertificateValidationCallback = New Net.Security.RemoteCertificateValidationCallback(AddressOf OnValidateCertificate)
                Net.ServicePointManager.Expect100Continue = True
            Catch ex As Exception
                pChyba = ex.Message
            End Try
            If pChyba.IsNotEmpty Then
                Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
                Return False
            End If
        End If

        Try
            ' GetRequestStream connects, logs in and opens the data connection. Login and
            ' permission errors therefore appear here, before any byte of the local file is read.
            responseStream = request.GetRequestStream()
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then
            Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
            Return False
        End If

        ' The Using block closes the local file even if reading or writing throws.
        Using vRead As IO.Stream = IO.File.OpenRead(pSubor.FullName)
            RaiseEvent Zaciatok(String.Format("FTP pripojenie: {0}", Me.Server))
            Do
                ' Read returns 0 only at end of file, which ends the Do loop. A shorter read in
                ' the middle still keeps the loop going.
                lenght = vRead.Read(buffer, 0, buffer.Length)

                If lenght > 0 Then
                    responseStream.Write(buffer, 0, lenght)

                    ' The length guard keeps the ratio defined. With a zero length the division
                    ' would give NaN, which Convert.ToInt32 cannot convert.
                    If vRead.Length > 0 Then
                        ' Position over Length gives the share already sent. For example, after
                        ' the second chunk of a 40960-byte file this is 20480 / 40960 * 100 = 50.
                        ' A file smaller than one chunk jumps straight to 100.
                        percenta = Convert.ToInt32((vRead.Position / vRead.Length) * 100)
                        ' A percentage that rounds to 0 is not reported, so a very large file may
                        ' send a few chunks before the first Priebeh.
                        If percenta > 0 Then
                            RaiseEvent Priebeh(String.Format("Upload: {0}", pSubor.Name), percenta)
                        End If
                    End If
                End If
            Loop While lenght > 0
        End Using
        ' Closing the request stream finishes the STOR transfer and lets the server store the
        ' file.
        responseStream.Close()

        RaiseEvent Koniec()
        ' Restores the callback saved at the start, so later requests in the process go back to
        ' their previous validation.
        Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
        Return True
    End Function

    ''' <summary>
    ''' Opens a WinSCP session and creates Adresar/menoPriecnka, or just menoPriecnka when Adresar
    ''' is empty. When a local folder and a mask are both given, it also uploads the matching files
    ''' into Adresar.
    ''' </summary>
    Private Function MakeDir_WinSCP(ByRef pChyba As String, ByVal menoPriecnka As String, ByVal pSuborCesta As String, ByVal pSuborMaska As String) As Boolean
        Dim vSessionOptions As SessionOptions = Nothing
        Dim vAdresa As String

        pChyba = String.Empty

        If String.IsNullOrEmpty(menoPriecnka) Then
            pChyba = "Meno priečinka nie je zadané!"
            Return Nothing
        End If

        ' SFTP verifies the server against its host key fingerprint, so Ssl without a fingerprint
        ' is refused before any connection is attempted.
        If Me.Ssl AndAlso Me.WinSCPHostKeyFingerprint.IsEmpty Then
            pChyba = "V parametroch pripojenia nie je zadaný SSH Key!"
            Return Nothing
        End If

        Try
            ' Protocol follows Ssl: SFTP when set, plain FTP otherwise. The FtpMode setting below
            ' matters only for plain FTP.
            vSessionOptions = New SessionOptions()
            vSessionOptions.Protocol = If(Me.Ssl, WinSCP.Protocol.Sftp, WinSCP.Protocol.Ftp)
            vSessionOptions.HostName = Me.Server
            vSessionOptions.UserName = Me.Uzivatel
            vSessionOptions.Password = Me.Heslo
            vSessionOptions.PortNumber = Me.Port
            ' The session timeout is 30 seconds, three times the System.Net request timeout used
            ' elsewhere in the class.
            vSessionOptions.TimeoutInMilliseconds = 30000
            vSessionOptions.FtpMode = If(Me.Pasivne, WinSCP.FtpMode.Passive, WinSCP.FtpMode.Active)
            ' An empty fingerprint becomes Nothing, which leaves the option unset for plain FTP,
            ' where no SSH host key applies.
            vSessionOptions.SshHostKeyFingerprint = If(Me.WinSCPHostKeyFingerprint.IsEmpty, Nothing, Me.WinSCPHostKeyFingerprint)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return Nothing

        ' Disposing the session closes the connection on every exit from the block, including the
        ' early Returns inside it.
        Using session As New Session()
            RaiseEvent Zaciatok(String.Format("FTP pripojenie: {0}", Me.Server))

            '// Optional for display and logging purposes only
            AddHandler session.FileTransferProgress, AddressOf WinScpSessionFileTransferProgress
            Try
                ' Open connects and authenticates. A wrong host, port, credentials or fingerprint
                ' shows up here as the message, and Koniec is still raised before returning False.
                session.Open(vSessionOptions)
            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return False
            End If

            Try
                Dim transferOptions = New WinSCP.TransferOptions()
                transferOptions.TransferMode = TransferMode.Binary
                transferOptions.OverwriteMode = OverwriteMode.Overwrite

                Dim vResult As WinSCP.TransferOperationResult

                ' The remote path is relative to the session's start directory unless Adresar
                ' begins with a slash. For example, Adresar "data" with name "in" gives "data/in".
                vAdresa = If(Me.Adresar.IsEmpty, String.Format("{0}", menoPriecnka), String.Format("{0}/{1}", Me.Adresar, menoPriecnka))
                Try
                    ' A failure here only records the message, for example when the directory
                    ' already exists. The optional upload below still runs before the final check
                    ' returns False.
                    session.CreateDirectory(vAdresa)
                Catch ex As Exception
                    pChyba = ex.Message
                End Try

                If pSuborCesta.IsNotEmpty AndAlso pSuborMaska.IsNotEmpty Then
                    transferOptions.FileMask = pSuborMaska
                    ' PutFiles with remove set to False copies the local files matching FileMask
                    ' into Adresar. Check turns any failed transfer into an exception, which the
                    ' outer Catch records.
                    vResult = session.PutFiles(pSuborCesta, Me.Adresar, False, transferOptions)
                    vResult.Check()
                End If
            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return False
            End If
        End Using

        RaiseEvent Koniec()
        Return True
    End Function

    ''' <summary>
    ''' Uploads all requested sources over one WinSCP session, in the order single file, array,
    ''' folder with mask. Check after each PutFiles turns a failed transfer into an exception, which
    ''' skips the remaining sources.
    ''' </summary>
    Private Function UploadFile_WinSCP(ByRef pChyba As String, ByVal pSubor As IO.FileInfo, ByVal pSubory() As IO.FileInfo, ByVal pSuborCesta As String, ByVal pSuborMaska As String) As Boolean
        Dim vSessionOptions As SessionOptions = Nothing

        pChyba = String.Empty

        ' Fails before connecting only when nothing usable is given: no single file, no array, and
        ' folder or mask missing.
        If pSubor Is Nothing AndAlso pSubory Is Nothing AndAlso (pSuborCesta.IsEmpty OrElse pSuborMaska.IsEmpty) Then
            pChyba = "Parameter je Nothing!"
            Return Nothing
        End If

        ' Only the single file is checked for existence here. A missing array entry or folder is
        ' left to PutFiles, whose error is then caught below.
        If pSubor IsNot Nothing AndAlso Not pSubor.Exists Then
            pChyba = String.Format("Súbor ""{0}"" neexistuje!", pSubor.FullName)
            Return Nothing
        End If

        If Me.Ssl AndAlso Me.WinSCPHostKeyFingerprint.IsEmpty Then
            pChyba = "V parametroch pripojenia nie je zadaný SSH Key!"
            Return Nothing
        End If

        Try
            vSessionOptions = New SessionOptions()
            vSessionOptions.Protocol = If(Me.Ssl, WinSCP.Protocol.Sftp, WinSCP.Protocol.Ftp)
            vSessionOptions.HostName = Me.Server
            vSessionOptions.UserName = Me.Uzivatel
            vSessionOptions.Password = Me.Heslo
            vSessionOptions.PortNumber = Me.Port
            vSessionOptions.TimeoutInMilliseconds = 30000
            vSessionOptions.FtpMode = If(Me.Pasivne, WinSCP.FtpMode.Passive, WinSCP.FtpMode.Active)
            vSessionOptions.SshHostKeyFingerprint = If(Me.WinSCPHostKeyFingerprint.IsEmpty, Nothing, Me.WinSCPHostKeyFingerprint)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return Nothing

        Using session As New Session()
            RaiseEvent Zaciatok(String.Format("FTP pripojenie: {0}", Me.Server))

            '// Optional for display and logging purposes only
            AddHandler session.FileTransferProgress, AddressOf WinScpSessionFileTransferProgress
            Try
                session.Open(vSessionOptions)
            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return False
            End If

            Try
                Dim transferOptions = New WinSCP.TransferOptions()
                transferOptions.TransferMode = TransferMode.Binary
                ' Overwrite replaces an existing remote file of the same name without prompting.
                transferOptions.OverwriteMode = OverwriteMode.Overwrite

                Dim vResult As WinSCP.TransferOperationResult
                Dim vAdresa As String
                If pSubor IsNot Nothing Then
                    ' The target is Adresar/name. For example, Adresar "in" and C:\out\a.txt give
                    ' "in/a.txt". Without Adresar the file goes under its bare name into the
                    ' session's current directory.
                    vAdresa = If(Me.Adresar.IsEmpty, String.Format("{0}", pSubor.Name), String.Format("{0}/{1}", Me.Adresar, pSubor.Name))
                    vResult = session.PutFiles(pSubor.FullName, vAdresa, False, transferOptions)
                    vResult.Check()
                End If

                If pSubory IsNot Nothing AndAlso pSubory.Length > 0 Then
                    For Each sf In pSubory
                        ' Each array entry gets its own PutFiles call and Check, so the entries
                        ' before a failing one are already uploaded when the exception ends the
                        ' loop.
                        vAdresa = If(Me.Adresar.IsEmpty, String.Format("{0}", sf.Name), String.Format("{0}/{1}", Me.Adresar, sf.Name))
                        vResult = session.PutFiles(sf.FullName, vAdresa, False, transferOptions)
                        vResult.Check()
                    Next
                End If

                If pSuborCesta.IsNotEmpty AndAlso pSuborMaska.IsNotEmpty Then
                    transferOptions.FileMask = pSuborMaska
                    vResult = session.PutFiles(pSuborCesta, Me.Adresar, False, transferOptions)
                    vResult.Check()
                End If
            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return False
            End If
        End Using

        RaiseEvent Koniec()
        Return True
    End Function

    ''' <summary>
    ''' Converts WinSCP's 0..1 progress fraction into a percentage. For example, 0.375 * 100 = 37.5,
    ''' which Convert.ToInt32 rounds to even, giving 38. The label is fixed because one handler
    ''' serves every WinSCP operation.
    ''' </summary>
    Private Sub WinScpSessionFileTransferProgress(ByVal sender As Object, ByVal e As WinSCP.FileTransferProgressEventArgs)
        If e.FileProgress > 0 Then
            RaiseEvent Priebeh("Upload...", Convert.ToInt32(e.FileProgress * 100))
        End If
    End Sub

    ''' <summary>
    ''' Renames or moves one remote item through the selected engine and returns the engine's
    ''' result, with any message in pChyba.
    ''' </summary>
    Public Function RenameFile(ByVal oldName As String, ByVal newName As String, ByRef pChyba As String) As Boolean
        'oldName je len názov súboru bez cesty, newName je kompletne meno súboru s cestou.
        Select Case Me.Typ
            Case eTypPripojenia.NET
                Return Me.RenameFile_Net(pChyba, oldName, newName)
            Case eTypPripojenia.WinSCP
                Return Me.RenameFile_WinSCP(pChyba, oldName, newName)
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Sends the FTP rename command for the URL built from Adresar and oldName, with newName passed
    ''' as the rename target.
    ''' </summary>
    Private Function RenameFile_Net(ByRef pChyba As String, ByVal oldName As String, ByVal newName As String) As Boolean
        Dim request As FtpWebRequest = Nothing
        Dim responseStream As IO.Stream = Nothing
        Dim adresa As String
        Dim buffer(10240 - 1) As Byte
        Dim lenght As Integer
        Dim percenta As Integer

        pChyba = String.Empty
        Dim vRemoteCesta As String
        If oldName.IsEmpty Then
            pChyba = "Žiadny názov súboru"
            Return Nothing
        End If

        If newName.IsEmpty Then
            pChyba = "Žiadny názov súboru"
            Return Nothing
        End If

        Dim vOldCallBack As Net.Security.RemoteCertificateValidationCallback = Net.ServicePointManager.ServerCertificateValidationCallback
        If Me.Adresar.IsEmpty Then
            adresa = String.Format("ftp://{0}:{1}/", Me.Server, Me.Port)
        Else
            adresa = String.Format("ftp://{0}:{1}/{2}/", Me.Server, Me.Port, Me.Adresar)
        End If

        Try
            request = System.Net.FtpWebRequest.Create(adresa & oldName)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return Nothing

        request.Credentials = New Net.NetworkCredential(Me.Uzivatel, Me.Heslo)
        request.Method = Net.WebRequestMethods.Ftp.Rename
        ' RenameTo is handed to the server unchanged as the target of the rename. Adresar is not
        ' added to it.
        request.RenameTo = newName
        request.KeepAlive = False
        request.UseBinary = True
        request.UsePassive = Me.Pasivne
        request.EnableSsl = Me.Ssl

        request.Timeout = 10000
        If request.EnableSsl = True Then
            Try
                Net.ServicePointManager.ServerCertificateValidationCallback = New Net.Security.RemoteCertificateValidationCallback(AddressOf OnValidateCertificate)
                Net.ServicePointManager.Expect100Continue = True
            Catch ex As Exception
                pChyba = ex.Message
            End Try
            If pChyba.IsNotEmpty Then
                Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
                Return False
            End If
        End If


        ' GetResponse performs the rename, and closing the response releases the connection, since
        ' KeepAlive is False.
        Try
            Dim response As Net.WebResponse = request.GetResponse()
            response.Close()
        Catch ex As Exception
            pChyba = ex.Message
        End Try

        RaiseEvent Koniec()
        Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
        Return True
    End Function

    ''' <summary>
    ''' Renames through Session.MoveFile, which also moves the item when newName names another
    ''' directory. Both names are used exactly as given, without Adresar.
    ''' </summary>
    Private Function RenameFile_WinSCP(ByRef pChyba As String, ByVal oldName As String, ByVal newName As String) As Boolean
        Dim vSessionOptions As SessionOptions = Nothing

        pChyba = String.Empty

        If String.IsNullOrEmpty(oldName) Then
            pChyba = "Meno priečinka nie je zadané!"
            Return Nothing
        End If

        If String.IsNullOrEmpty(newName) Then
            pChyba = "Meno priečinka nie je zadané!"
            Return Nothing
        End If

        If Me.Ssl AndAlso Me.WinSCPHostKeyFingerprint.IsEmpty Then
            pChyba = "V parametroch pripojenia nie je zadaný SSH Key!"
            Return Nothing
        End If

        Try
            vSessionOptions = New SessionOptions()
            vSessionOptions.Protocol = If(Me.Ssl, WinSCP.Protocol.Sftp, WinSCP.Protocol.Ftp)
            vSessionOptions.HostName = Me.Server
            vSessionOptions.UserName = Me.Uzivatel
            vSessionOptions.Password = Me.Heslo
            vSessionOptions.PortNumber = Me.Port
            vSessionOptions.TimeoutInMilliseconds = 30000
            vSessionOptions.FtpMode = If(Me.Pasivne, WinSCP.FtpMode.Passive, WinSCP.FtpMode.Active)
            vSessionOptions.SshHostKeyFingerprint = If(Me.WinSCPHostKeyFingerprint.IsEmpty, Nothing, Me.WinSCPHostKeyFingerprint)
        Catch ex As Exception
            pChyba = ex.Message
        End Try

        If pChyba.IsNotEmpty Then Return Nothing

        Using session As New Session()
            RaiseEvent Zaciatok(String.Format("FTP pripojenie: {0}", Me.Server))

            '// Optional for display and logging purposes only
            AddHandler session.FileTransferProgress, AddressOf WinScpSessionFileTransferProgress
            Try
                session.Open(vSessionOptions)
            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return False
            End If

            Try
                Dim transferOptions = New WinSCP.TransferOptions()
                transferOptions.TransferMode = TransferMode.Binary
                transferOptions.OverwriteMode = OverwriteMode.Overwrite

                Dim vResult As WinSCP.TransferOperationResult

                ' MoveFile throws on a server refusal. The inner Catch stores that message, so the
                ' check after the block returns False.
                Try
                    session.MoveFile(oldName, newName)
                Catch ex As Exception
                    pChyba = ex.Message
                End Try
            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return False
            End If
        End Using

        RaiseEvent Koniec()
        Return True


    End Function

    ''' <summary>
    ''' Creates the directory menoPriecinka under Adresar. The empty mask passed here means the
    ''' WinSCP path creates only the directory and uploads nothing.
    ''' </summary>
    Public Function MakeDir(ByVal menoPriecinka As String, ByRef pChyba As String) As Boolean
        Select Case Me.Typ
            Case eTypPripojenia.NET
                Return Me.MakeDir_Net(pChyba, menoPriecinka, Adresar, "")
            Case eTypPripojenia.WinSCP
                Return Me.MakeDir_WinSCP(pChyba, menoPriecinka, Adresar, "")
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Returns the size in bytes of the remote file named by pCestaLocal, looked up under Adresar,
    ''' as text. On early errors the engine returns an empty string, and an unknown Typ returns
    ''' Nothing.
    ''' </summary>
    Public Function SizeOfFile(ByVal pCestaLocal As String, ByRef pChyba As String) As String
        Select Case Me.Typ
            Case eTypPripojenia.NET
                Return Me.SizeofFile_NET(pChyba, pCestaLocal, "")
            Case eTypPripojenia.WinSCP
                Return Me.SizeOfFile_WinScp(pChyba, pCestaLocal, "")
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Sends the SIZE command for Adresar/name and returns the response's ContentLength as a
    ''' decimal string, for example "10240".
    ''' </summary>
    Private Function SizeofFile_NET(ByRef pChyba As String, ByVal pSuborCesta As String, ByVal pSuborMaska As String) As String
        Dim request As FtpWebRequest = Nothing
        Dim adresa As String
        Dim buffer(10240 - 1) As Byte
        Dim lenght As Integer
        Dim percenta As Integer
        Dim velkost As String = ""

        pChyba = String.Empty

        pChyba = String.Empty

        ' An empty name returns the empty string held in velkost, with the message set.
        If String.IsNullOrEmpty(pSuborCesta) Then
            pChyba = "Lokálna cesta nie je zadaná"
            Return velkost
        End If

        Dim vOldCallBack As Net.Security.RemoteCertificateValidationCallback = Net.ServicePointManager.ServerCertificateValidationCallback
        If Me.Adresar.IsEmpty Then
            adresa = String.Format("ftp://{0}:{1}/{2}", Me.Server, Me.Port, pSuborCesta)
        Else
            adresa = String.Format("ftp://{0}:{1}/{2}/{3}", Me.Server, Me.Port, Me.Adresar, pSuborCesta)
        End If

        Try
            request = System.Net.FtpWebRequest.Create(adresa)
        Catch ex As Exception
            pChyba = ex.Message
            Return velkost
        End Try
        If pChyba.IsNotEmpty Then Return velkost

        request.Credentials = New Net.NetworkCredential(Me.Uzivatel, Me.Heslo)
        ' GetFileSize asks the server for the size without transferring the file contents.
        ' FtpWebResponse exposes the answer as ContentLength.
        request.Method = Net.WebRequestMethods.Ftp.GetFileSize
        request.KeepAlive = True
        request.UseBinary = True
        request.UsePassive = Me.Pasivne
        request.EnableSsl = Me.Ssl
        request.Timeout = 10000
        If request.EnableSsl = True Then
            Try
                Net.ServicePointManager.ServerCertificateValidationCallback = New Net.Security.RemoteCertificateValidationCallback(AddressOf OnValidateCertificate)
                Net.ServicePointManager.Expect100Continue = True
            Catch ex As Exception
                pChyba = ex.Message
            End Try
            If pChyba.IsNotEmpty Then
                Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
                Return velkost
            End If
        End If

        Dim response As FtpWebResponse = request.GetResponse()
        If pChyba.IsNotEmpty Then
            Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
            Return velkost
        End If
        RaiseEvent Koniec()
        Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
        ' ContentLength is a Long, turned into text with the current culture's number format.
        Return response.ContentLength.ToString()
    End Function

    ''' <summary>
    ''' Lists the Adresar directory, or "/" when Adresar is empty, over one WinSCP session, and
    ''' returns the Length of the entry whose name equals the given one.
    ''' </summary>
    Private Function SizeOfFile_WinScp(ByRef pChyba As String, ByVal pSuborCesta As String, ByVal pSuborMaska As String) As String
        Dim vSessionOptions As SessionOptions = Nothing

        pChyba = String.Empty

        If String.IsNullOrEmpty(pSuborCesta) Then
            pChyba = "Lokálna cesta nie je zadaná"
            Return ""
        End If

        If Me.Ssl AndAlso Me.WinSCPHostKeyFingerprint.IsEmpty Then
            pChyba = "V parametroch pripojenia nie je zadaný SSH Key!"
            Return ""
        End If

        Try
            vSessionOptions = New SessionOptions()
            vSessionOptions.Protocol = If(Me.Ssl, WinSCP.Protocol.Sftp, WinSCP.Protocol.Ftp)
            vSessionOptions.HostName = Me.Server
            vSessionOptions.UserName = Me.Uzivatel
            vSessionOptions.Password = Me.Heslo
            vSessionOptions.PortNumber = Me.Port
            vSessionOptions.TimeoutInMilliseconds = 30000
            vSessionOptions.FtpMode = If(Me.Pasivne, WinSCP.FtpMode.Passive, WinSCP.FtpMode.Active)
            vSessionOptions.SshHostKeyFingerprint = If(Me.WinSCPHostKeyFingerprint.IsEmpty, Nothing, Me.WinSCPHostKeyFingerprint)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return ""

        Using session As New Session()
            RaiseEvent Zaciatok(String.Format("FTP pripojenie: {0}", Me.Server))

            '// Optional for display and logging purposes only
            AddHandler session.FileTransferProgress, AddressOf WinScpSessionFileTransferProgress
            Try
                session.Open(vSessionOptions)
            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return ""
            End If
            Dim transferOptions, vTranOpt As WinSCP.TransferOptions
            Dim vRemFile As WinSCP.RemoteFileInfo
            Try
                transferOptions = New WinSCP.TransferOptions()
                transferOptions.TransferMode = TransferMode.Binary
                transferOptions.OverwriteMode = OverwriteMode.Overwrite

                vTranOpt = New WinSCP.TransferOptions()
                vTranOpt.TransferMode = TransferMode.Binary

            Catch ex As Exception
                pChyba = ex.Message
            End Try
            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return ""
            End If
            ' Only the name is compared, not a path, so the argument must be a bare file name
            ' inside Adresar. VB's "=" on strings is case-sensitive under the default Option
            ' Compare Binary.
            vRemFile = session.ListDirectory(If(String.IsNullOrEmpty(Me.Adresar), "/", Me.Adresar)).Files.FirstOrDefault(Function(f) f.Name = pSuborCesta)

            ' Returning from inside the Using block still disposes the session before the value
            ' reaches the caller.
            Return vRemFile.Length.ToString()
        End Using
        Return ""
    End Function

    ''' <summary>
    ''' Dispatches a download of the remote pCestaFTP to the local pCestaLocal. The engine's message
    ''' comes back in pChyba, and an unknown Typ returns False.
    ''' </summary>
    Public Function DownloadFile(ByVal pCestaLocal As String, ByVal pCestaFTP As String, ByRef pChyba As String) As Boolean
        Select Case Me.Typ
            Case eTypPripojenia.NET
                DownloadFile_NET(pChyba, pCestaLocal, pCestaFTP, "")
            Case eTypPripojenia.WinSCP
                DownloadFile_WinSCP(pChyba, pCestaLocal, pCestaFTP, "")
            Case Else
                Return False
        End Select
        Return True

    End Function

    ''' <summary>
    ''' Downloads one remote file from Adresar/pSuborCestaFTP with the RETR method and writes it to
    ''' a local path made by joining the two path arguments.
    ''' </summary>
    Private Function DownloadFile_NET(ByRef pChyba As String, ByVal pSuborCestaLocal As String, ByVal pSuborCestaFTP As String, ByVal pSuborMaska As String) As Boolean
        Dim request As FtpWebRequest = Nothing
        Dim adresa As String
        Dim buffer(10240 - 1) As Byte
        Dim lenght As Integer
        Dim percenta As Integer
        Dim remAdresa As String

        pChyba = String.Empty

        pChyba = String.Empty

        If String.IsNullOrEmpty(pSuborCestaLocal) Then
            pChyba = "Lokálna cesta nie je zadaná"
            Return Nothing
        End If
        If String.IsNullOrEmpty(pSuborCestaFTP) Then
            pChyba = "FTP cesta nie je zadaná"
            Return Nothing
        End If


        Dim vOldCallBack As Net.Security.RemoteCertificateValidationCallback = Net.ServicePointManager.ServerCertificateValidationCallback

        If Me.Adresar.IsEmpty Then
            adresa = String.Format("ftp://{0}:{1}/{2}", Me.Server, Me.Port, pSuborCestaFTP)

        Else
            adresa = String.Format("ftp://{0}:{1}/{2}/{3}", Me.Server, Me.Port, Me.Adresar, pSuborCestaFTP)

        End If

        Try
            request = System.Net.FtpWebRequest.Create(adresa)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return Nothing

        request.Credentials = New Net.NetworkCredential(Me.Uzivatel, Me.Heslo)
        request.Method = Net.WebRequestMethods.Ftp.DownloadFile
        request.KeepAlive = True
        request.UseBinary = True
        request.UsePassive = Me.Pasivne
        request.EnableSsl = Me.Ssl
        request.Timeout = 10000

        If request.EnableSsl = True Then
            Try
                Net.ServicePointManager.ServerCertificateValidationCallback = New Net.Security.RemoteCertificateValidationCallback(AddressOf OnValidateCertificate)
                Net.ServicePointManager.Expect100Continue = True
            Catch ex As Exception
                pChyba = ex.Message
            End Try
            If pChyba.IsNotEmpty Then
                Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
                Return False
            End If
        End If


        ' The nested Using blocks dispose the output file, then the response stream, then the
        ' response, even if the copy throws.
        Using response As FtpWebResponse = request.GetResponse()
            Using ftpStream As Stream = response.GetResponseStream()
                ' The local name is a plain string join. For example, "C:\in\" + "a.txt" gives
                ' C:\in\a.txt, so the local argument needs its trailing separator. FileMode.Create
                ' overwrites an existing local file.
                Using outputStream = New FileStream(pSuborCestaLocal + pSuborCestaFTP, FileMode.Create)
                    ' CopyTo streams the whole body in one call, so this engine raises no Priebeh
                    ' events for downloads.
                    ftpStream.CopyTo(outputStream)
                End Using
            End Using
        End Using

        If pChyba.IsNotEmpty Then
            Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
            Return False
        End If
        RaiseEvent Koniec()
        Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
        Return True
    End Function

    ''' <summary>
    ''' Downloads pSuborCestaFTP into pSuborCestaLocal with Session.GetFiles. A local path ending in
    ''' a separator makes WinSCP treat it as the target directory.
    ''' </summary>
    Private Function DownloadFile_WinSCP(ByRef pChyba As String, ByVal pSuborCestaLocal As String, ByVal pSuborCestaFTP As String, ByVal pSuborMaska As String) As Boolean
        Dim vSessionOptions As SessionOptions = Nothing

        pChyba = String.Empty

        If String.IsNullOrEmpty(pSuborCestaLocal) Then
            pChyba = "Lokálna cesta nie je zadaná"
            Return Nothing
        End If
        If String.IsNullOrEmpty(pSuborCestaFTP) Then
            pChyba = "FTP cesta nie je zadaná"
            Return Nothing
        End If

        If Me.Ssl AndAlso Me.WinSCPHostKeyFingerprint.IsEmpty Then
            pChyba = "V parametroch pripojenia nie je zadaný SSH Key!"
            Return Nothing
        End If

        Try
            vSessionOptions = New SessionOptions()
            vSessionOptions.Protocol = If(Me.Ssl, WinSCP.Protocol.Sftp, WinSCP.Protocol.Ftp)
            vSessionOptions.HostName = Me.Server
            vSessionOptions.UserName = Me.Uzivatel
            vSessionOptions.Password = Me.Heslo
            vSessionOptions.PortNumber = Me.Port
            vSessionOptions.TimeoutInMilliseconds = 30000
            vSessionOptions.FtpMode = If(Me.Pasivne, WinSCP.FtpMode.Passive, WinSCP.FtpMode.Active)
            vSessionOptions.SshHostKeyFingerprint = If(Me.WinSCPHostKeyFingerprint.IsEmpty, Nothing, Me.WinSCPHostKeyFingerprint)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return Nothing

        Using session As New Session()
            RaiseEvent Zaciatok(String.Format("FTP pripojenie: {0}", Me.Server))

            '// Optional for display and logging purposes only
            AddHandler session.FileTransferProgress, AddressOf WinScpSessionFileTransferProgress
            Try
                session.Open(vSessionOptions)
            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return False
            End If

            Try
                Dim transferOptions = New WinSCP.TransferOptions()
                transferOptions.TransferMode = TransferMode.Binary
                transferOptions.OverwriteMode = OverwriteMode.Overwrite
                ' The download uses its own options object, so the FileMask set below for the
                ' optional upload does not filter the download.
                Dim transferOptions1 = New WinSCP.TransferOptions()
                transferOptions1.TransferMode = TransferMode.Binary

                Dim vResult As WinSCP.TransferOperationResult

                vResult = session.GetFiles(pSuborCestaFTP, pSuborCestaLocal, False, transferOptions1)
                vResult.Check()
                ' The upload branch runs only when a mask is given. DownloadFile passes an empty
                ' mask, so through the public method only the download happens.
                If pSuborCestaLocal.IsNotEmpty AndAlso pSuborMaska.IsNotEmpty Then
                    transferOptions.FileMask = pSuborMaska
                    vResult = session.PutFiles(pSuborCestaLocal, Me.Adresar, False, transferOptions)
                    vResult.Check()
                End If


            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return False
            End If
        End Using

        RaiseEvent Koniec()
        Return True
    End Function

    ''' <summary>
    ''' Removes one remote directory through the selected engine.
    ''' </summary>
    Public Function DeleteDirectory(ByVal name As String, ByRef pChyba As String) As Boolean
        Select Case Me.Typ
            Case eTypPripojenia.NET
                Return Me.DeleteDirectory_NET(name, pChyba)
            Case eTypPripojenia.WinSCP
                Return Me.DeleteDir_WinSCP(name, pChyba)
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Sends the RMD command for Adresar/name. The name is placed straight into the URL, so it may
    ''' include subfolders separated by "/".
    ''' </summary>
    Private Function DeleteDirectory_NET(ByVal pSuborName As String, ByRef pChyba As String) As Boolean
        Dim request As FtpWebRequest = Nothing
        Dim responseStream As IO.Stream = Nothing
        Dim adresa As String
        Dim buffer(10240 - 1) As Byte
        Dim lenght As Integer
        Dim percenta As Integer

        pChyba = String.Empty

        If pSuborName.IsEmpty Then
            pChyba = "Žiadny názov súboru"
            Return Nothing
        End If

        Dim vOldCallBack As Net.Security.RemoteCertificateValidationCallback = Net.ServicePointManager.ServerCertificateValidationCallback

        If Me.Adresar.IsEmpty Then
            adresa = String.Format("ftp://{0}:{1}/{2}", Me.Server, Me.Port, pSuborName)
        Else
            adresa = String.Format("ftp://{0}:{1}/{2}/{3}", Me.Server, Me.Port, Me.Adresar, pSuborName)
        End If

        Try
            request = System.Net.FtpWebRequest.Create(adresa)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return Nothing

        request.Credentials = New Net.NetworkCredential(Me.Uzivatel, Me.Heslo)
        request.Method = Net.WebRequestMethods.Ftp.RemoveDirectory
        request.KeepAlive = False
        request.UseBinary = True
        request.UsePassive = Me.Pasivne
        request.EnableSsl = Me.Ssl
        request.Timeout = 10000
        If request.EnableSsl = True Then
            Try
                Net.ServicePointManager.ServerCertificateValidationCallback = New Net.Security.RemoteCertificateValidationCallback(AddressOf OnValidateCertificate)
                Net.ServicePointManager.Expect100Continue = True
            Catch ex As Exception
                pChyba = ex.Message
            End Try
            If pChyba.IsNotEmpty Then
                Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
                Return False
            End If
        End If

        ' GetResponse performs the removal, and closing the response releases the connection.
        Try
            Dim response As Net.WebResponse = request.GetResponse()
            response.Close()
        Catch ex As Exception
            pChyba = ex.Message
        End Try

        RaiseEvent Koniec()
        Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
        Return True
    End Function
    ''' <summary>
    ''' Removes the given remote path through Session.RemoveFiles, using the path exactly as given,
    ''' without Adresar.
    ''' </summary>
    Private Function DeleteDir_WinSCP(ByVal pSuborName As String, ByRef pChyba As String) As Boolean
        Dim vSessionOptions As SessionOptions = Nothing

        pChyba = String.Empty

        If String.IsNullOrEmpty(pSuborName) Then
            pChyba = "Súbor nie je zadaný"
            Return Nothing
        End If

        If Me.Ssl AndAlso Me.WinSCPHostKeyFingerprint.IsEmpty Then
            pChyba = "V parametroch pripojenia nie je zadaný SSH Key!"
            Return Nothing
        End If

        Try
            vSessionOptions = New SessionOptions()
            vSessionOptions.Protocol = If(Me.Ssl, WinSCP.Protocol.Sftp, WinSCP.Protocol.Ftp)
            vSessionOptions.HostName = Me.Server
            vSessionOptions.UserName = Me.Uzivatel
            vSessionOptions.Password = Me.Heslo
            vSessionOptions.PortNumber = Me.Port
            vSessionOptions.TimeoutInMilliseconds = 30000
            vSessionOptions.FtpMode = If(Me.Pasivne, WinSCP.FtpMode.Passive, WinSCP.FtpMode.Active)
            vSessionOptions.SshHostKeyFingerprint = If(Me.WinSCPHostKeyFingerprint.IsEmpty, Nothing, Me.WinSCPHostKeyFingerprint)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return Nothing

        Using session As New Session()
            RaiseEvent Zaciatok(String.Format("FTP pripojenie: {0}", Me.Server))

            '// Optional for display and logging purposes only
            AddHandler session.FileTransferProgress, AddressOf WinScpSessionFileTransferProgress
            Try
                session.Open(vSessionOptions)
            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return False
            End If

            Dim removeFileOperationResult As WinSCP.RemovalOperationResult
            Try
                Dim transferOptions = New WinSCP.TransferOptions()
                transferOptions.TransferMode = TransferMode.Binary
                transferOptions.OverwriteMode = OverwriteMode.Overwrite

                removeFileOperationResult = session.RemoveFiles(pSuborName)
            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return False
            End If
        End Using

        RaiseEvent Koniec()
        Return True
    End Function

    Public Function GetDetailedListOfFiles(ByRef pChyba As String, ByVal ibaNazvySuborov As Boolean) As List(Of String)

        Dim adresa As String = If(Me.Adresar.IsEmpty,
                          String.Format("ftp://{0}:{1}/", Me.Server, Me.Port),
                          String.Format("ftp://{0}:{1}/{2}/", Me.Server, Me.Port, Me.Adresar))
        Select Case Me.Typ
            Case eTypPripojenia.NET
                Return ListFtpDirectoryRecursiveNet(adresa, pChyba)
            Case eTypPripojenia.WinSCP
                Return ListFtpDirectoryRecursiveWinSCP("/", pChyba)
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Opens a dedicated session and hands it to ListDirectoryRecursive. The session is disposed
    ''' when the Return leaves the Using block.
    ''' </summary>
    Public Function ListFtpDirectoryRecursiveWinSCP(FtpCesta As String, pChyba As String) As List(Of String)
        Dim vSessionOptions As SessionOptions = Nothing
        Dim vZoznam As New List(Of String)
        pChyba = String.Empty
        If Me.Ssl AndAlso Me.WinSCPHostKeyFingerprint.IsEmpty Then
            pChyba = "V parametroch pripojenia nie je zadaný SSH Key!"

        End If
        Try
            vSessionOptions = New SessionOptions()
            vSessionOptions.Protocol = If(Me.Ssl, WinSCP.Protocol.Sftp, WinSCP.Protocol.Ftp)
            vSessionOptions.HostName = Me.Server
            vSessionOptions.UserName = Me.Uzivatel
            vSessionOptions.Password = Me.Heslo
            vSessionOptions.PortNumber = Me.Port
            vSessionOptions.TimeoutInMilliseconds = 30000
            vSessionOptions.FtpMode = If(Me.Pasivne, WinSCP.FtpMode.Passive, WinSCP.FtpMode.Active)
            vSessionOptions.SshHostKeyFingerprint = If(Me.WinSCPHostKeyFingerprint.IsEmpty, Nothing, Me.WinSCPHostKeyFingerprint)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        ' A missing SSH key, flagged above, or an exception while building the options both return
        ' the empty list here, before any connection.
        If pChyba.IsNotEmpty Then Return vZoznam

        Using session As New Session()
            session.Open(vSessionOptions)
            Dim vList As List(Of String) = ListDirectoryRecursive(session, FtpCesta)
            Return vList

        End Using

    End Function

    ''' <summary>
    ''' Walks the tree depth-first: each directory's full name is added before its contents, and
    ''' each file is added as "fullname | Size: n bytes | Modified: time". One listing request is
    ''' made per directory over the caller's session.
    ''' </summary>
    Public Function ListDirectoryRecursive(ByVal session As WinSCP.Session, ByVal remotePath As String) As List(Of String)
        Dim files As New List(Of String)()

        ' Získanie obsahu aktuálneho adresára
        Dim directoryInfo As WinSCP.RemoteDirectoryInfo = session.ListDirectory(remotePath)

        For Each fileInfo As WinSCP.RemoteFileInfo In directoryInfo.Files
            ' Skipping "." and ".." keeps the walk from re-entering the same or the parent
            ' directory without end.
            If fileInfo.Name = "." OrElse fileInfo.Name = ".." Then
                Continue For ' Preskočenie špeciálnych položiek
            End If

            If fileInfo.IsDirectory Then
                ' Pridajte adresár do zoznamu
                files.Add(fileInfo.FullName)

                If fileInfo.Name <> "." AndAlso fileInfo.Name <> ".." Then
                    ' The child path joins the parent and the entry name with "/". For example,
                    ' "/data" and "in" give "/data/in".
                    files.AddRange(ListDirectoryRecursive(session, remotePath & "/" & fileInfo.Name))
                End If
            Else
                ' Pridajte súbor do zoznamu
                files.Add(fileInfo.FullName & " | Size: " & fileInfo.Length & " bytes | Modified: " & fileInfo.LastWriteTime)
            End If
        Next

        Return files
    End Function

    ''' <summary>
    ''' Sends LIST for ftpPath, splits the reply into lines and each line into space-separated
    ''' tokens, and takes the last token as the entry name. Lines marked as directories are listed
    ''' again by a recursive call.
    ''' </summary>
    Public Function ListFtpDirectoryRecursiveNet(ftpPath As String, pChyba As String) As List(Of String)
        Dim files As New List(Of String)()

        Try
            Dim request As FtpWebRequest = Nothing
            Dim adresa As String
            Dim buffer(10240 - 1) As Byte
            Dim lenght As Integer
            Dim percenta As Integer
            Dim Remoteadresa As String
            Dim vZoznam As New List(Of String)

            pChyba = String.Empty

            Dim vOldCallBack As Net.Security.RemoteCertificateValidationCallback = Net.ServicePointManager.ServerCertificateValidationCallback
            Try
                request = System.Net.FtpWebRequest.Create(ftpPath)
            Catch ex As Exception
                pChyba = ex.Message
            End Try
            request.KeepAlive = False
            request.UseBinary = True
            request.UsePassive = Me.Pasivne
            request.EnableSsl = Me.Ssl
            request.Timeout = 10000
            If request.EnableSsl = True Then
                Try
                    Net.ServicePointManager.ServerCertificateValidationCallback = New Net.Security.RemoteCertificateValidationCallback(AddressOf OnValidateCertificate)
                    Net.ServicePointManager.Expect100Continue = True
                Catch ex As Exception
                    pChyba = ex.Message
                End Try
                If pChyba.IsNotEmpty Then
                    Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
                    Return Nothing
                End If
            End If
            request.Credentials = New Net.NetworkCredential(Me.Uzivatel, Me.Heslo)
            request.Method = "LIST"
            Dim response As FtpWebResponse = request.GetResponse()


            Using reader As New IO.StreamReader(response.GetResponseStream())
                ' Splits on Environment.NewLine, which is CRLF on Windows and matches the line
                ' ends FTP listings use. Empty lines are dropped.
                Dim fileData As String() = reader.ReadToEnd().Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)

                For Each file As String In fileData
                    Dim tokens As String() = file.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                    Dim filename As String = tokens.Last()

                    ' A Unix-style LIST line begins with the permission string, whose first
                    ' character is "d" for a directory, as in "drwxr-xr-x 2 u g 4096 Jan 1 10:00
                    ' in".
                    If file.StartsWith("d") Then ' Directory
                        ' Recursively list the contents of subdirectories
                        files.Add(ftpPath & filename)
                        ' Each subdirectory causes a new LIST request, and with KeepAlive False a
                        ' new connection, so the cost grows with the number of directories.
                        files.AddRange(ListFtpDirectoryRecursiveNet(ftpPath & "/" & filename, pChyba))
                    Else ' File
                        files.Add(ftpPath & filename)
                    End If
                Next

            End Using


        Catch ex As System.Net.WebException
            ' A WebException anywhere in this call adds one "Error: message" entry instead of
            ' being thrown, so a caller must look for such entries among the results.
            files.Add("Error: " & ex.Message)
        End Try


        Return files


    End Function


    ''' <summary>
    ''' Lists only the base directory, without recursion. On the System.Net path ibaNazvySuborov
    ''' chooses bare names over detailed lines.
    ''' </summary>
    Public Function GetListOfFiles(ByRef pChyba As String, ByVal ibaNazvySuborov As Boolean) As List(Of String)
        Select Case Me.Typ
            Case eTypPripojenia.NET
                Return Me.GetListOfFiles_NET(pChyba, ibaNazvySuborov)
            Case eTypPripojenia.WinSCP
                Return Me.GetListOfFiles_WinSCP(pChyba, ibaNazvySuborov)
        End Select
        Return Nothing
    End Function

    Private Function GetListOfFiles_NET(ByRef pChyba As String, ByVal ibaNazvySuborov As Boolean) As List(Of String)
        Dim request As FtpWebRequest = Nothing
        Dim adresa As String
        Dim buffer(10240 - 1) As Byte
        Dim lenght As Integer
        Dim percenta As Integer

        Dim vZoznam As New List(Of String)

        pChyba = String.Empty

        Dim vOldCallBack As Net.Security.RemoteCertificateValidationCallback = Net.ServicePointManager.ServerCertificateValidationCallback

        If Me.Adresar.IsEmpty Then
            adresa = String.Format("ftp://{0}:{1}/", Me.Server, Me.Port)
        Else
            adresa = String.Format("ftp://{0}:{1}/{2}/", Me.Server, Me.Port, Me.Adresar)
        End If

        Try
            request = System.Net.FtpWebRequest.Create(adresa)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return Nothing

        request.Credentials = New Net.NetworkCredential(Me.Uzivatel, Me.Heslo)
        ' NLST returns one bare name per line, while LIST returns server-formatted detail lines,
        ' one per entry.
        If ibaNazvySuborov Then
            request.Method = Net.WebRequestMethods.Ftp.ListDirectory
        Else
            request.Method = Net.WebRequestMethods.Ftp.ListDirectoryDetails
        End If

        request.KeepAlive = False
        request.UseBinary = True
        request.UsePassive = Me.Pasivne
        request.EnableSsl = Me.Ssl
        request.Timeout = 10000

        If request.EnableSsl = True Then
            Try
                Net.ServicePointManager.ServerCertificateValidationCallback = New Net.Security.RemoteCertificateValidationCallback(AddressOf OnValidateCertificate)
                Net.ServicePointManager.Expect100Continue = True
            Catch ex As Exception
                pChyba = ex.Message
            End Try
            If pChyba.IsNotEmpty Then
                Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
                Return Nothing
            End If
        End If

        Try
            Dim response As FtpWebResponse = request.GetResponse()
            Dim vReader As IO.Stream = response.GetResponseStream()
            Using sr As IO.StreamReader = New IO.StreamReader(vReader)
                ' Peek returns -1 at end of stream. Each remaining line becomes one list entry
                ' exactly as the server sent it.
                While sr.Peek <> -1
                    vZoznam.Add(sr.ReadLine())
                End While
            End Using
            response.Close()
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then
            Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
            Return Nothing
        End If

        ' Koniec is raised only after the whole listing has been read.
        RaiseEvent Koniec()
        Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
        Return vZoznam


    End Function

    ''' <summary>
    ''' Lists "/" rather than Adresar and returns entry names only. Unlike ListDirectoryRecursive it
    ''' does not filter out "." or "..".
    ''' </summary>
    Private Function GetListOfFiles_WinSCP(ByRef pChyba As String, ByVal ibaNazvySuborov As Boolean) As List(Of String)
        Dim vSessionOptions As SessionOptions = Nothing

        Dim vZoznam As New List(Of String)
        pChyba = String.Empty

        ' A missing key does not return here. The message is caught by the pChyba check after the
        ' options are built, which returns the empty list.
        If Me.Ssl AndAlso Me.WinSCPHostKeyFingerprint.IsEmpty Then
            pChyba = "V parametroch pripojenia nie je zadaný SSH Key!"

        End If

        Try
            vSessionOptions = New SessionOptions()
            vSessionOptions.Protocol = If(Me.Ssl, WinSCP.Protocol.Sftp, WinSCP.Protocol.Ftp)
            vSessionOptions.HostName = Me.Server
            vSessionOptions.UserName = Me.Uzivatel
            vSessionOptions.Password = Me.Heslo
            vSessionOptions.PortNumber = Me.Port
            vSessionOptions.TimeoutInMilliseconds = 30000
            vSessionOptions.FtpMode = If(Me.Pasivne, WinSCP.FtpMode.Passive, WinSCP.FtpMode.Active)
            vSessionOptions.SshHostKeyFingerprint = If(Me.WinSCPHostKeyFingerprint.IsEmpty, Nothing, Me.WinSCPHostKeyFingerprint)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return vZoznam

        Using session As New Session()
            RaiseEvent Zaciatok(String.Format("FTP pripojenie: {0}", Me.Server))

            '// Optional for display and logging purposes only
            AddHandler session.FileTransferProgress, AddressOf WinScpSessionFileTransferProgress
            Try
                session.Open(vSessionOptions)
            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return vZoznam
            End If

            Try
                Dim transferOptions = New WinSCP.TransferOptions()
                transferOptions.TransferMode = TransferMode.Binary
                transferOptions.OverwriteMode = OverwriteMode.Overwrite

                Dim transferOptions1 = New WinSCP.TransferOptions()
                transferOptions1.TransferMode = TransferMode.Binary


                ' Each RemoteFileInfo adds just its Name, so subdirectories and files look the
                ' same in the result.
                Dim vDirList As WinSCP.RemoteDirectoryInfo = session.ListDirectory("/")
                For Each sFile As WinSCP.RemoteFileInfo In vDirList.Files
                    vZoznam.Add(sFile.Name)
                Next
            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return vZoznam
            End If
        End Using

        RaiseEvent Koniec()
        Return vZoznam
    End Function

    ''' <summary>
    ''' Deletes one remote file through the selected engine.
    ''' </summary>
    Public Function DeleteFile(ByVal pSuborNazov As String, ByRef pChyba As String) As Boolean
        Select Case Me.Typ
            Case eTypPripojenia.NET
                Return DeleteFile_NET(pSuborNazov, pChyba)
            Case eTypPripojenia.WinSCP
                Return DeleteFile_WinSCP(pSuborNazov, pChyba)
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Sends the DELE command for Adresar/name, using the same URL scheme as the upload.
    ''' </summary>
    Private Function DeleteFile_NET(ByVal pSuborName As String, ByRef pChyba As String) As Boolean

        Dim request As FtpWebRequest = Nothing
        Dim responseStream As IO.Stream = Nothing
        Dim adresa As String
        Dim buffer(10240 - 1) As Byte
        Dim lenght As Integer
        Dim percenta As Integer

        pChyba = String.Empty

        If pSuborName.IsEmpty Then
            pChyba = "Žiadny názov súboru"
            Return Nothing
        End If

        Dim vOldCallBack As Net.Security.RemoteCertificateValidationCallback = Net.ServicePointManager.ServerCertificateValidationCallback

        If Me.Adresar.IsEmpty Then
            adresa = String.Format("ftp://{0}:{1}/{2}", Me.Server, Me.Port, pSuborName)
        Else
            adresa = String.Format("ftp://{0}:{1}/{2}/{3}", Me.Server, Me.Port, Me.Adresar, pSuborName)
        End If

        Try
            request = System.Net.FtpWebRequest.Create(adresa)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return Nothing

        request.Credentials = New Net.NetworkCredential(Me.Uzivatel, Me.Heslo)
        request.Method = Net.WebRequestMethods.Ftp.DeleteFile
        request.KeepAlive = False
        request.UseBinary = True
        request.UsePassive = Me.Pasivne
        request.EnableSsl = Me.Ssl
        request.Timeout = 10000
        If request.EnableSsl = True Then
            Try
                Net.ServicePointManager.ServerCertificateValidationCallback = New Net.Security.RemoteCertificateValidationCallback(AddressOf OnValidateCertificate)
                Net.ServicePointManager.Expect100Continue = True
            Catch ex As Exception
                pChyba = ex.Message
            End Try
            If pChyba.IsNotEmpty Then
                Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
                Return False
            End If
        End If

        ' GetResponse performs the deletion, and closing the response releases the connection.
        Try
            Dim response As Net.WebResponse = request.GetResponse()
            response.Close()
        Catch ex As Exception
            pChyba = ex.Message
        End Try


        RaiseEvent Koniec()
        Net.ServicePointManager.ServerCertificateValidationCallback = vOldCallBack
        Return True
    End Function

    ''' <summary>
    ''' Deletes through Session.RemoveFiles, using the name exactly as given, without Adresar. A
    ''' wildcard name removes every match.
    ''' </summary>
    Private Function DeleteFile_WinSCP(ByVal pSuborName As String, ByRef pChyba As String) As Boolean
        Dim vSessionOptions As SessionOptions = Nothing

        pChyba = String.Empty

        If String.IsNullOrEmpty(pSuborName) Then
            pChyba = "Súbor nie je zadaný"
            Return Nothing
        End If

        If Me.Ssl AndAlso Me.WinSCPHostKeyFingerprint.IsEmpty Then
            pChyba = "V parametroch pripojenia nie je zadaný SSH Key!"
            Return Nothing
        End If

        Try
            vSessionOptions = New SessionOptions()
            vSessionOptions.Protocol = If(Me.Ssl, WinSCP.Protocol.Sftp, WinSCP.Protocol.Ftp)
            vSessionOptions.HostName = Me.Server
            vSessionOptions.UserName = Me.Uzivatel
            vSessionOptions.Password = Me.Heslo
            vSessionOptions.PortNumber = Me.Port
            vSessionOptions.TimeoutInMilliseconds = 30000
            vSessionOptions.FtpMode = If(Me.Pasivne, WinSCP.FtpMode.Passive, WinSCP.FtpMode.Active)
            vSessionOptions.SshHostKeyFingerprint = If(Me.WinSCPHostKeyFingerprint.IsEmpty, Nothing, Me.WinSCPHostKeyFingerprint)
        Catch ex As Exception
            pChyba = ex.Message
        End Try
        If pChyba.IsNotEmpty Then Return Nothing

        Using session As New Session()
            RaiseEvent Zaciatok(String.Format("FTP pripojenie: {0}", Me.Server))

            '// Optional for display and logging purposes only
            AddHandler session.FileTransferProgress, AddressOf WinScpSessionFileTransferProgress
            Try
                session.Open(vSessionOptions)
            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return False
            End If

            Dim removeFileOperationResult As WinSCP.RemovalOperationResult
            Try
                Dim transferOptions = New WinSCP.TransferOptions()
                transferOptions.TransferMode = TransferMode.Binary
                transferOptions.OverwriteMode = OverwriteMode.Overwrite

                removeFileOperationResult = session.RemoveFiles(pSuborName)
            Catch ex As Exception
                pChyba = ex.Message
            End Try

            If pChyba.IsNotEmpty Then
                RaiseEvent Koniec()
                Return False
            End If
        End Using

        RaiseEvent Koniec()
        Return True
    End Function

    ''' <summary>
    ''' Engine choice read by every dispatcher. The Description attribute gives each member's
    ''' display text.
    ''' </summary>
    Public Enum eTypPripojenia
        <System.ComponentModel.Description(".NET")> NET
        <System.ComponentModel.Description("WinSCP")> WinSCP
    End Enum

    ''' <summary>
    ''' Kinds of remote operation, each with a Slovak display text in its Description attribute.
    ''' </summary>
    Public Enum eFtpOperacia
        <System.ComponentModel.Description("Odoslanie")> Upload
        <System.ComponentModel.Description("Stiahnutie")> Download
        <System.ComponentModel.Description("Vymazanie")> Delete
        <System.ComponentModel.Description("Obsah adresára (stručne)")> ListDirectory
        <System.ComponentModel.Description("Obsah adresára (detailne)")> ListDirectoryInDetail
        <System.ComponentModel.Description("Zmena adresára")> ChangeDirectory
        <System.ComponentModel.Description("Vytvorenie adresára")> CreateDirectory
        <System.ComponentModel.Description("Odstránenie adresára")> RemoveDirectory
        <System.ComponentModel.Description("Premenovanie (z)")> RenameFileOrDirectoryFrom
        <System.ComponentModel.Description("Premenovanie (na)")> RenameFileOrDirectory
        <System.ComponentModel.Description("Získanie veľkosti súboru")> RetrieveFileSize
        <System.ComponentModel.Description("Zmena oprávnení súboru")> ChangeFilePermissions
        <System.ComponentModel.Description("Prerušenie prenosu")> AbortTransfer
        <System.ComponentModel.Description("Žiadna operácia")> NoOperation
    End Enum

End Class

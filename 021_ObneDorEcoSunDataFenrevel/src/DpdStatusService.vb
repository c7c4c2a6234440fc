' Connects to the DPD SFTP server through WinSCP and turns the status files in its /OUT directory
' into one latest status message per parcel. Connect must succeed before ReadStatus is called.
' ReadStatus lists the files, feeds each one through a shared DpdStatusDataProvider and folds the
' rows into a dictionary keyed by parcel number. Dispose closes the session, and the caller wraps
' the service in Using.
Option Strict On
Option Explicit On
Imports System.IO
Imports WinSCP
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class DpdStatusService
    Implements IDisposable

    Private ReadOnly oAplikaciaData As AplikaciaData
    Private ReadOnly hostName As String
    Private ReadOnly userName As String
    Private ReadOnly password As String
    Private session As Session


    Public Sub New(hostName As String, userName As String, password As String)
        Me.hostName = hostName
        Me.userName = userName
        Me.password = password
    End Sub

    ''' <summary>
    ''' Takes the server, user and password from the FTP connection record and keeps the application
    ''' data for error logging; the plain constructor leaves that data unset.
    ''' </summary>
    Public Sub New(oAplikaciaData As AplikaciaData, pripojenieFTP As tPripojenieFTP)
        Me.New(pripojenieFTP.Server, pripojenieFTP.Uzivatel, pripojenieFTP.Heslo)
        Me.oAplikaciaData = oAplikaciaData
    End Sub

    ''' <summary>
    ''' Returns False when the session cannot be opened; the created session object stays assigned,
    ''' so Dispose still handles it.
    ''' </summary>
    Public Function Connect() As Boolean
        Dim sessionOptions = New SessionOptions() With {
            .Protocol = Protocol.Sftp,
            .HostName = hostName,
            .UserName = userName,
            .Password = password,
            .SshHostKeyPolicy = SshHostKeyPolicy.GiveUpSecurityAndAcceptAny
        }

        session = New Session()
        Try
            session.Open(sessionOptions)
            Return True
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
        Return False
    End Function

    Public Function ReadStatus(fromTime As DateTime, myLogger As ILogger) As (IReadOnlyCollection(Of DpdStatusMessage), DateTime)
        Dim dpdFile As New DpdStatusDataProvider()
        Try
            Dim statusMessages As New Dictionary(Of String, DpdStatusMessage)
            Dim directory As RemoteDirectoryInfo = session.ListDirectory("/OUT")
            ' The time filter is inclusive, so the file whose time became the bookmark is listed
            ' again on the next run. Sorting by LastWriteTime makes rows from newer files replace
            ' rows from older ones.
            Dim files = (From x In directory.Files
                         Where Not x.IsDirectory And x.LastWriteTime >= fromTime
                         Order By x.LastWriteTime
                         ).ToList()
            Dim dateTimeBookamrk As DateTime
            For Each file As RemoteFileInfo In files
                ' The bookmark follows every listed file, .sem files included, so it ends as the
                ' last file's write time; with no files it stays DateTime.MinValue.
                dateTimeBookamrk = file.LastWriteTime
                ' Process file 
                Dim fileName As String = file.FullName

                If Not fileName.EndsWith(".sem") Then
                    myLogger.ReportInfo($"Pripravuje sa čítanie súboru: {fileName}.")

                    Dim fileStream As Stream = session.GetFile(fileName)
                    If dpdFile.Open(fileStream) Then
                        myLogger.ReportInfo($"Súbor bol načítaný: {fileName}.")
                        While dpdFile.ReadLine()
                            Dim eventDateTime As DateTime = dpdFile.GetFieldData(Of DateTime)("EVENT_DATE_TIME")
                            Dim parcelNumber As String = dpdFile.GetFieldData(Of String)("PARCELNO")
                            Dim scanCodeText As String = dpdFile.GetFieldData(Of String)("SCAN_CODE")
                            Dim statusMessage As DpdStatusMessage = Nothing
                            ' A parcel seen again is overwritten in read order rather than
                            ' compared by event time, so the last row read wins.
                            If statusMessages.TryGetValue(parcelNumber, statusMessage) Then
                                statusMessage.SetTimeAndMessage(eventDateTime, scanCodeText)
                            Else
                                statusMessages.Add(parcelNumber, New DpdStatusMessage(eventDateTime, parcelNumber, scanCodeText))
                            End If
                            myLogger.ReportInfo($"Načítané hodnoty - PARCELNO: {parcelNumber}, SCAN_CODE: {scanCodeText}, EVENT_DATE_TIME: {eventDateTime}.")
                        End While
                        dpdFile.Close()
                    End If
                End If
            Next
            Return (statusMessages.Values.OrderBy(Function(x) x.Time).ToList, dateTimeBookamrk)
        Catch ex As Exception
            Dim debugInfo As String
            ' LastReadFields holds the row being processed when the failure happened, or the
            ' header row, which locates the bad line in the file; the wrapped error is logged and
            ' Nothing is returned.
            If dpdFile.AreFieldsRead Then
                debugInfo = $"Chyba pri načítaní CSV dát: {ex.Message} - {String.Join(" | ", dpdFile.LastReadFields)}"
            Else
                debugInfo = $"Chyba pri načítaní CSV dát: {ex.Message}"
            End If
            GlobalDataError.WriteErrorLog(New Exception(debugInfo, ex), oAplikaciaData)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Close errors are only written to debug output, and session is cleared only after a
    ''' successful Close.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        If Not session Is Nothing Then
            Try
                session.Close()
                session = Nothing
            Catch ex As Exception
                Debug.WriteLine(ex.Message)
            End Try
        End If
    End Sub
End Class

' Keeps one heartbeat row per user in tHeartBeat current. A BackgroundWorker writes the server
' time and a "computer [IP:...]" label once, then starts a 30-second timer that repeats the write.
' The constructor finds the local IPv4 address and stores a new instance Guid and the label in
' shared fields, so the most recently built instance sets them for all. Start must follow
' construction. Suspend and Resume stop and restart the timer, and Koniec detaches it, cancels the
' worker and backdates the row.
Imports System.Data.SqlClient
Imports System.Threading
Imports ObneDor.Fw.Base

Public Class HeartBeat

    ''' <summary>
    ''' WithEvents rehooks Elapsed on each assignment, including the creation in DoWork.
    ''' </summary>
    Private WithEvents Casovac As System.Timers.Timer ' - dajme tam with events aby sme to po suspende vedeli zapnut
    Private WithEvents BckWorker As System.ComponentModel.BackgroundWorker

    Private oAplikaciaData As AplikaciaData

    Private Shared _Instancia As Guid
    Private Shared _PcName As String

    Public Shared ReadOnly Property Instancia As Guid
        Get
            Return _Instancia
        End Get
    End Property
    Public Shared ReadOnly Property PcName As String
        Get
            Return _PcName
        End Get
    End Property

    ''' <summary>
    ''' Each beat opens its own unit of work, finds the row by user Oid and creates it if none
    ''' exists. Errors in both the update and the commit are swallowed, so a failed beat leaves the
    ''' timer running.
    ''' </summary>
    Private Sub ZapisData()

        Using uow2 As New UnitOfWorkSun(oAplikaciaData)
            Try
                Try
                    Using uplHearteth As New DevExpress.Xpo.XPCollection(Of tHeartBeat)(uow2, DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tHeartBeat.UzivatelOid)} = ?", oAplikaciaData.AktualnyUzivatel.Oid))
                        Dim uplheart As tHeartBeat
                        If uplHearteth.Count = 0 Then
                            uplheart = New tHeartBeat(uow2)
                            uplheart.UzivatelOid = oAplikaciaData.AktualnyUzivatel.Oid
                        Else
                            uplheart = uplHearteth.Item(0)
                        End If
                        ' The timestamp comes from the server through DataSpolFun, not from the
                        ' local clock.
                        uplheart.DatumCas = DataSpolFun.VratServerDatumCas(uow2)
                        uplheart.sPcName = PcName
                        uplheart.Save()
                        uplheart = Nothing
                    End Using
                Catch ex As Exception

                End Try
            Finally
            End Try
            Try
                uow2.CommitChanges()
            Catch ex As Exception
            End Try
        End Using

    End Sub
    Private Sub BckWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BckWorker.DoWork
        ' A 30000 ms interval means a beat every 30 seconds. DoWork finishes right after starting
        ' the timer, which keeps firing on its own.
        Casovac = New System.Timers.Timer(30000)
        ZapisData()
        If Casovac IsNot Nothing Then Casovac.Start()
    End Sub

    Private Sub Casovac_Elapsed(sender As Object, e As System.Timers.ElapsedEventArgs) Handles Casovac.Elapsed
        ZapisData()
    End Sub

    Sub New(lAplikaciaData As AplikaciaData)
        Dim uplMyIpAddress As String = "0.0.0.0"
        Try
            Using Socket As New System.Net.Sockets.Socket(System.Net.Sockets.AddressFamily.InterNetwork, System.Net.Sockets.SocketType.Dgram, System.Net.Sockets.ProtocolType.IP)
                Socket.Connect(If(String.IsNullOrEmpty(lAplikaciaData?.AplikaciaCfg?.HeartBeatAdresaPreIP), "8.8.8.8", lAplikaciaData.AplikaciaCfg.HeartBeatAdresaPreIP), 65530)
                Dim endPoint As System.Net.IPEndPoint = CType(Socket.LocalEndPoint, System.Net.IPEndPoint)
                uplMyIpAddress = endPoint.Address.ToString
            End Using
        Catch ex As Exception
        End Try

        oAplikaciaData = lAplikaciaData
        _Instancia = Guid.NewGuid
        ' The label ends with a trailing space.
        _PcName = String.Format("{0} [IP:{1}] ", My.Computer.Name, uplMyIpAddress)
        BckWorker = New System.ComponentModel.BackgroundWorker

        BckWorker.WorkerReportsProgress = True
        BckWorker.WorkerSupportsCancellation = True

    End Sub
    ''' <summary>
    ''' zapise datum a cas v motive od ktore premenne su vyssie do tabulky tHeartBeat
    ''' </summary>
    Public Sub Start()
        BckWorker.RunWorkerAsync()
    End Sub
    Public Sub Koniec(lAplikaciaData As AplikaciaData)
        ' Assigning Nothing to the WithEvents field detaches the Elapsed handler, so no further
        ' beats are written from it.
        Casovac = Nothing
        BckWorker.CancelAsync()
        ZastavHeartBeat(lAplikaciaData)
    End Sub

    Public Sub Suspend()
        If Casovac IsNot Nothing Then
            Casovac.Stop()
        End If
    End Sub
    Public Sub [Resume]()
        If Casovac IsNot Nothing Then
            Casovac.Start()
        End If
    End Sub

    ''' <summary>
    ''' Backdates the user's row by 60 seconds (10:00:00 becomes 09:59:00) and sets sPcName to "*".
    ''' It uses a separate unit of work that is disposed in Finally. With no row it returns True,
    ''' and exceptions propagate because there is no Catch.
    ''' </summary>
    Public Function ZastavHeartBeat(lAplikaciaData As AplikaciaData) As Boolean
        Dim uow As New UnitOfWorkSun(lAplikaciaData)
        Try
            Dim sp As tHeartBeat
            Dim uplheart As New DevExpress.Xpo.XPCollection(Of tHeartBeat)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("[UzivatelOid] = ?", lAplikaciaData.AktualnyUzivatel.Oid))

            If uplheart.Count = 0 Then
                Return True
            End If
            sp = uplheart.Item(0)
            sp.DatumCas = DataSpolFun.VratServerDatumCas(uow).AddSeconds(-60)
            sp.sPcName = "*"
            uow.CommitChanges()
            Return True
        Finally
            If uow IsNot Nothing Then uow.Dispose()
        End Try
    End Function
End Class

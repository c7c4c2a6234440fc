' Polls a SQL Server database for the newest packing record of one machine and passes its net
' weight to the base scale class. Inicializacia opens a shared connection and starts a worker that
' only creates a 250 ms timer, and each tick queries over that connection. Test reads once over
' its own connection, and Dispose releases the timer, the worker and the connection in that order.
Imports ObneDor.Fw.Base.ExtensionsString
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Timers

Public Class VahyDigiDSP800

  Inherits Vahy

  '//**************************************************************************************************************

  Private ReadOnly ConnectionString As String
  Private ReadOnly SelectCommand As String
  Private ReadOnly MachineNumber As String

  Private Spojenie As SqlConnection

  Private WithEvents BGW As BackgroundWorker
  Private WithEvents Casovac As System.Timers.Timer

  '//**************************************************************************************************************

  Sub New(pADE As Data.AplikaciaDataEcosun, pDbServer As String, pDbNazov As String, pDbUzivatel As String, pDbHeslo As String, pMachineNumber As String)
    MyBase.New(pADE, Nothing)
    ConnectionString = String.Format("Server={0};Database={1};User Id={2};Password={3}", pDbServer, pDbNazov, pDbUzivatel, pDbHeslo)
    ' The database name sits inside square brackets with every ] doubled so it stays one
    ' identifier, while the machine number is bound as a parameter; TOP 1 with descending
    ' PackDataID yields only the newest row.
    SelectCommand = String.Format("SELECT TOP 1 d.PackDataID, d.Machine_Number, m.IPAddress, m.MachineName, d.PLU_Number, d.WeightNet FROM [{0}].[dbo].[PackData] d LEFT JOIN [dbo].Machines m ON d.Machine_Number = m.Machine_Number WHERE d.Machine_Number = @MachineNumber ORDER BY d.PackDataID DESC", If(pDbNazov, String.Empty).Replace("]", "]]"))
    MachineNumber = If(pMachineNumber, String.Empty)
  End Sub

  Public Overrides Function Inicializacia(ByRef pChyba As String) As Boolean
    pChyba = String.Empty
    Try
      Spojenie = New SqlConnection(ConnectionString)
      Spojenie.Open()
    Catch ex As Exception
      pChyba = ex.Message
    End Try

    ' Returns True only when the connection opened; otherwise pChyba holds the exception text, the
    ' function keeps its default False and no polling starts.
    If Spojenie IsNot Nothing AndAlso Spojenie.State = ConnectionState.Open Then
      Inicializacia = True
      BGW = New BackgroundWorker
      BGW.WorkerSupportsCancellation = True
      BGW.RunWorkerAsync()
    End If
  End Function

  Public Overrides Function Test(ByRef pChyba As String) As Boolean
    pChyba = String.Empty
    Try
      ' This local connection shadows the field, so a test neither needs Inicializacia nor touches
      ' the polling connection.
      Using Spojenie = New SqlConnection(ConnectionString)
        Spojenie.Open()
        If Spojenie.State = ConnectionState.Open Then
          DataStiahni(Spojenie)
          Test = True
        End If
      End Using
    Catch ex As Exception
      pChyba = ex.Message
    End Try
  End Function

  Private Sub DataStiahni(pSpojenie As SqlConnection)
    Dim vPLU As String = String.Empty

    Try
      Using Prikaz As New SqlCommand(SelectCommand, pSpojenie)
        Prikaz.Parameters.AddWithValue("@MachineNumber", MachineNumber)
        Using SqlDataReader As SqlDataReader = Prikaz.ExecuteReader
          While SqlDataReader.Read
            vPLU = CStr(SqlDataReader("WeightNet").ToString)
          End While
        End Using
      End Using
    Catch ex As Exception
    End Try

    ' Runs even when no row came back or the query threw, because that exception is swallowed, so
    ' the weight then comes from the empty text.
    ZapisPropertyHmotnost(vPLU.ToDecimal)
  End Sub

  Private Sub BGW_DoWork(sender As Object, e As DoWorkEventArgs) Handles BGW.DoWork
    Casovac = New System.Timers.Timer(250)
    Casovac.Start()
  End Sub

  Private Sub Casovac_Elapsed(sender As Object, e As ElapsedEventArgs) Handles Casovac.Elapsed
    ' The timer auto-resets, so it is paused during the query to keep ticks from overlapping on
    ' the shared connection; the null-conditional restart is skipped once Dispose has cleared the
    ' field.
    Casovac.Stop()
    DataStiahni(Spojenie)
    Casovac?.Start()
  End Sub

  Public Overrides Sub Dispose()
    If Casovac IsNot Nothing Then
      Casovac.Stop()
      Casovac.Dispose()
      Casovac = Nothing
    End If
    If BGW IsNot Nothing Then
      BGW.CancelAsync()
      BGW.Dispose()
      BGW = Nothing
    End If
    If Spojenie IsNot Nothing Then
      Spojenie.Close()
      Spojenie.Dispose()
      Spojenie = Nothing
    End If
  End Sub

End Class

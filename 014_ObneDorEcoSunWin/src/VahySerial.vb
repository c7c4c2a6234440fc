' Base for scales read over a serial line. Inicializacia picks the real COM port or the simulated
' one, opens it, and starts a BackgroundWorker whose DoWork only creates and starts a 250 ms
' timer. Each tick stops the timer, reads whatever text is buffered, hands it to the subclass's
' DataAnalyzuj, then restarts the timer, so ticks do not overlap. Dispose tears down the timer,
' the worker and the port in that order, each only if it is set.
Imports System.ComponentModel
Imports System.Timers
Imports ObneDor.EcoSun.Data

Public MustInherit Class VahySerial
  Inherits Vahy

  Protected ReadOnly ComPort As String
  Protected ReadOnly Simulacia As Boolean

  Protected WithEvents BGW As System.ComponentModel.BackgroundWorker
  Protected WithEvents Casovac As System.Timers.Timer

  Protected Port As ISerialPort

  Protected MustOverride Sub DataAnalyzuj(pData As String)


  Public Sub New(pADE As AplikaciaDataEcosun, pComPort As Integer, pSimulacia As Boolean)
    MyBase.New(pADE, Nothing)

    ' A number such as 3 becomes the port name "COM3".
    Me.ComPort = String.Format("COM{0}", pComPort)
    Me.Simulacia = pSimulacia

  End Sub

  Public Overrides Function Inicializacia(ByRef pChyba As String) As Boolean
    pChyba = String.Empty

    If Me.Simulacia = False Then
      Me.Port = New RealSerialPort(Me.ComPort)
    Else
      Me.Port = New MockSerialPort()
    End If

    ' An exception from Open returns False at once with its message, and no worker or timer is
    ' started.
    Try
      Me.Port.Open()
    Catch ex As Exception
      pChyba = ex.Message
      Return False
    End Try

    If Me.Port.IsOpen() = False Then
      Return False
    End If

    BGW = New System.ComponentModel.BackgroundWorker
    BGW.WorkerSupportsCancellation = True

    BGW.RunWorkerAsync()

    Return True
  End Function

  Protected Sub DataStiahni()
    ' Reading is skipped when there is no port, the port is closed or nothing is buffered.
    If Me.Port Is Nothing OrElse Me.Port.IsOpen() = False OrElse Me.Port.BytesToRead <= 0 Then
      Exit Sub
    End If

    Dim Data As String = Me.Port.ReadExisting()

    If String.IsNullOrEmpty(Data) = True Then
      Exit Sub
    End If

    Me.DataAnalyzuj(Data)
  End Sub

  Protected Sub BGW_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW.DoWork
    Me.Casovac = New System.Timers.Timer(250)
    Me.Casovac.Start()
  End Sub

  Protected Sub Casovac_Elapsed(sender As Object, e As ElapsedEventArgs) Handles Casovac.Elapsed
    Me.Casovac.Stop()

    Me.DataStiahni()

    ' The null-conditional start covers Dispose having set Casovac to Nothing while this tick was
    ' reading.
    Me.Casovac?.Start()
  End Sub

  Public Overrides Sub Dispose()
    If Me.Casovac IsNot Nothing Then
      Me.Casovac.Stop()
      Me.Casovac.Dispose()

      Me.Casovac = Nothing
    End If


    If Me.BGW IsNot Nothing Then
      Me.BGW.CancelAsync()
      Me.BGW.Dispose()

      Me.BGW = Nothing
    End If


    If Me.Port IsNot Nothing Then
      Me.Port.Close()
      Me.Port.Dispose()

      Me.Port = Nothing
    End If
  End Sub
End Class

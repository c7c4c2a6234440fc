' Reads weights from a serial scale through its own private port interface and its own real and
' simulated port classes, which have the same shape as the top-level ones. The simulator here
' emits lines in the form "SI  -  12.5 kg". Inicializacia opens the chosen port and, only if it
' then reports open, starts a BackgroundWorker that creates a 250 ms timer. Each tick stops the
' timer, reads the buffered text, parses it and restarts the timer. DataAnalyzuj keeps only lines
' that start with ST or SI and end in kg, reduces each one to its number and passes it to
' ZapisPropertyHmotnost, using 0 when conversion fails.
Imports ObneDor.EcoSun.Data

Public Class VahyTScale
  Inherits Vahy

  Private ReadOnly ComPort As String
  Private ReadOnly Simulacia As Boolean

  Private WithEvents BGW As System.ComponentModel.BackgroundWorker
  Private WithEvents Casovac As System.Timers.Timer

  Private Port As ISerialPort

  ''' <summary>
  ''' This private interface has the same members as the top-level ISerialPort but is a separate
  ''' type, so only the nested classes below can fill Port.
  ''' </summary>
  Private Interface ISerialPort
    Sub Open()
    Sub Close()
    Function IsOpen() As Boolean
    Function BytesToRead() As Integer
    Function ReadExisting() As String
    Sub Dispose()
  End Interface

  Public Sub New(pADE As AplikaciaDataEcosun, pComPort As Integer, pSimulacia As Boolean)
    MyBase.New(pADE, Nothing)

    ' A number such as 3 becomes the port name "COM3".
    Me.ComPort = String.Format("COM{0}", pComPort)
    Me.Simulacia = pSimulacia

  End Sub

  Public Overrides Function Inicializacia(ByRef pChyba As String) As Boolean
    pChyba = String.Empty

    Dim Vysledok As Boolean

    If Me.Simulacia = False Then
      Me.Port = New RealSerialPort(Me.ComPort)
    Else
      Me.Port = New MockSerialPort()
    End If

    ' Unlike VahySerial, a failed Open does not return at once: pChyba keeps the message and the
    ' result is decided by IsOpen below.
    Try
      Me.Port.Open()
    Catch ex As Exception
      pChyba = ex.Message
    End Try

    If Me.Port.IsOpen() = True Then
      Vysledok = True

      BGW = New System.ComponentModel.BackgroundWorker
      BGW.WorkerSupportsCancellation = True

      BGW.RunWorkerAsync()
    End If

    ' Vysledok starts as False, so False is returned whenever the port did not open.
    Return Vysledok
  End Function

  Private Sub DataStiahni()
    Dim Data As String = String.Empty

    If (Me.Port IsNot Nothing) AndAlso (Me.Port.IsOpen()) Then
      If Me.Port.BytesToRead > 0 Then
        Data = Me.Port.ReadExisting()
      End If
    End If

    ' An empty read, or no port at all, leaves Data empty and nothing is parsed.
    If String.IsNullOrEmpty(Data) = False Then
      Me.DataAnalyzuj(Data)
    End If
  End Sub

  Private Sub DataAnalyzuj(pData As String)
    Dim Polozky() As String = pData.Split(vbCrLf.ToCharArray, StringSplitOptions.RemoveEmptyEntries)

    Dim CisloText As String
    Dim CisloCislo As Decimal

    For Each Polozka As String In Polozky
      Polozka = Polozka.Trim

      ' Other lines are dropped silently; the simulator's "SI ... kg" lines always pass this
      ' filter.
      If ((Polozka.StartsWith("ST") = True) OrElse (Polozka.StartsWith("SI") = True)) AndAlso (Polozka.EndsWith("kg")) Then
        CisloText = VratIbaCislo(Polozka)

        Try
          CisloCislo = Convert.ToDecimal(CisloText, System.Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
          CisloCislo = 0
        End Try

        Me.ZapisPropertyHmotnost(CisloCislo)
      End If
    Next
  End Sub

  Private Function VratIbaCislo(pText As String) As String
    ' Calls ChrTran twice: the inner call, on pText and the set of digits, point and minus, yields
    ' the character set for the outer call on pText, and the result is trimmed before decimal
    ' conversion.
    Dim Vysledok As String = Fw.Base.Retazce.ChrTran(pText, Fw.Base.Retazce.ChrTran(pText, ".-0123456789", String.Empty), String.Empty).Trim

    Return Vysledok
  End Function

  Private Sub BGW_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW.DoWork
    Me.Casovac = New System.Timers.Timer(250)
    Me.Casovac.Start()
  End Sub

  Private Sub Casovac_Elapsed(sender As Object, e As System.Timers.ElapsedEventArgs) Handles Casovac.Elapsed
    Me.Casovac.Stop()

    Me.DataStiahni()

    ' The null-conditional start covers Dispose having cleared Casovac while this tick was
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


  ''' <summary>
  ''' Forwards every call to a SerialPort with default settings on the named port.
  ''' </summary>
  Private Class RealSerialPort
    Implements ISerialPort

    Private ReadOnly Port As System.IO.Ports.SerialPort

    Public Sub New(pComPort As String)
      Me.Port = New System.IO.Ports.SerialPort(pComPort)
    End Sub

    Public Sub Open() Implements ISerialPort.Open
      Me.Port.Open()
    End Sub

    Public Sub Close() Implements ISerialPort.Close
      Me.Port.Close()
    End Sub

    Public Function IsOpen() As Boolean Implements ISerialPort.IsOpen
      Return Me.Port.IsOpen
    End Function

    Public Function BytesToRead() As Integer Implements ISerialPort.BytesToRead
      Return Me.Port.BytesToRead
    End Function

    Public Function ReadExisting() As String Implements ISerialPort.ReadExisting
      Return Me.Port.ReadExisting()
    End Function

    Public Sub Dispose() Implements ISerialPort.Dispose
      Me.Port.Dispose()
    End Sub
  End Class


  ''' <summary>
  ''' Same buffering and random-timer cycle as the top-level simulator, but it emits text in the
  ''' scale's labelled kg format.
  ''' </summary>
  Private Class MockSerialPort
    Implements ISerialPort

    Private JeOtvoreny As Boolean = False
    Private ReadOnly Nahoda As Random

    Private ReadOnly Property Data As String
    Private WithEvents Casovac As System.Timers.Timer

    Public Sub New()
      Me.Nahoda = New Random(Guid.NewGuid().ToString.GetHashCode())
    End Sub

    Public Sub Open() Implements ISerialPort.Open
      Me.JeOtvoreny = True

      Me._Data = String.Empty

      Me.Generuj()
      Me.CasovacSpusti()
    End Sub

    Public Sub Close() Implements ISerialPort.Close
      Me.JeOtvoreny = False

      Me._Data = Nothing

      Me.CasovacStopni()
    End Sub

    Public Function IsOpen() As Boolean Implements ISerialPort.IsOpen
      Return Me.JeOtvoreny
    End Function

    Public Function BytesToRead() As Integer Implements ISerialPort.BytesToRead
      Return Me.Data.Length
    End Function

    Public Function ReadExisting() As String Implements ISerialPort.ReadExisting
      Dim Vysledok As String = Me.Data

      Me._Data = String.Empty

      Return Vysledok
    End Function

    Public Sub Dispose() Implements ISerialPort.Dispose
      Me.Close()
    End Sub

    Private Sub Generuj()
      Me._Data = VratNahodneData()
    End Sub

    Private Function VratNahodneData() As String
      Dim Cele As Integer = Me.Nahoda.Next(0, 300)
      ' Desatiny runs from 0 to 99 without padding, so Cele 12 with Desatiny 5 prints "12.5", not
      ' 12.05.
      Dim Desatiny As Decimal = Me.Nahoda.Next(0, 100)

      ' Next(0, 100) Mod 10 is 0 for ten of the hundred values (0, 10, ..., 90), so about one
      ' reading in ten gets a minus sign.
      Dim Znamienko As String = If((Me.Nahoda.Next(0, 100) Mod 10) = 0, "-", "")

      Dim Vysledok As String = String.Format("SI     {0}    {1}.{2} kg{3}", Znamienko, Cele, Desatiny, Environment.NewLine)

      Return Vysledok
    End Function

    Private Sub CasovacSpusti()
      If Me.Casovac Is Nothing Then
        Me.Casovac = New System.Timers.Timer()
      End If

      ' Each cycle draws a new interval of 1000 to 9998 ms.
      Me.Casovac.Interval = Me.Nahoda.Next(1000, 9999)

      Me.Casovac.Start()
    End Sub

    Private Sub CasovacStopni()
      If Me.Casovac Is Nothing Then
        Exit Sub
      End If

      Me.Casovac.Stop()
      Me.Casovac.Dispose()

      Me.Casovac = Nothing
    End Sub

    Private Sub Casovac_Elapsed(sender As Object, e As System.Timers.ElapsedEventArgs) Handles Casovac.Elapsed
      Me.CasovacStopni()
      Me.Generuj()
      Me.CasovacSpusti()
    End Sub
  End Class


End Class

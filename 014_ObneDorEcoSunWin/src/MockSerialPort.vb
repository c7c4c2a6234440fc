' Stands in for a serial scale. Open sets the open flag, buffers one random reading line and
' starts a timer with a random interval of 1000 to 9998 ms. Each tick disposes that timer,
' overwrites the buffer with a new reading and starts a fresh timer, so an unread reading is
' replaced rather than queued. ReadExisting hands back the buffer and empties it. Close clears the
' flag, sets the buffer to Nothing and disposes the timer.
Imports System.Timers

Public Class MockSerialPort
  Implements ISerialPort

  Private JeOtvoreny As Boolean = False
  Private ReadOnly Nahoda As Random

  Private ReadOnly Property Data As String
  Private WithEvents Casovac As System.Timers.Timer

  Public Sub New()
    ' Seeding from the hash of a new GUID gives each instance its own sequence, even when several
    ' are created at the same moment.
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
    Dim Cele As Integer = Me.Nahoda.Next(0, 15)
    ' Desatiny runs from 0 to 998 and is printed without padding, so Cele 3 with Desatiny 42 gives
    ' "3.42", and with 7 gives "3.7".
    Dim Desatiny As Decimal = Me.Nahoda.Next(0, 999)

    Dim Vysledok As String = String.Format("{0}.{1}{2}", Cele, Desatiny, Environment.NewLine)

    Return Vysledok
  End Function

  Private Sub CasovacSpusti()
    If Me.Casovac Is Nothing Then
      Me.Casovac = New System.Timers.Timer()
    End If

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

  Private Sub Casovac_Elapsed(sender As Object, e As ElapsedEventArgs) Handles Casovac.Elapsed
    Me.CasovacStopni()
    Me.Generuj()
    Me.CasovacSpusti()
  End Sub
End Class

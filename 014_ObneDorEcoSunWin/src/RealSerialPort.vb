' Wraps a System.IO.Ports.SerialPort opened on the given port name and forwards every ISerialPort
' call to it, so callers can swap it for the simulated port. Baud rate and the other settings stay
' at SerialPort defaults, because only the name is set.
Imports System.IO.Ports

Public Class RealSerialPort
  Implements ISerialPort

  Private ReadOnly Port As SerialPort


  Public Sub New(pComPort As String)
    Me.Port = New SerialPort(pComPort)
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

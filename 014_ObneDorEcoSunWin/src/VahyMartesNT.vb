' Reads the weight from a scale on a COM port through the native MartesNT.dll, or makes random
' weights in simulation, and passes each value to the base scale class. Inicializacia starts a
' worker that only creates a one-shot 250 ms timer, and each tick reads once and then restarts it,
' so reads never overlap.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Timers

Public Class VahyMartesNT
  Inherits Vahy

  ''' <summary>
  ''' Decodes the reply: empty gives 0, a leading E throws, a leading C means an empty pan,
  ''' otherwise the first character is dropped, kg removed and the rest parsed as thousandths of a
  ''' kilogram; e.g. X1250kg gives 1250 / 1000 = 1.25 minus tareKg.
  ''' </summary>
  Private Shared Function ReadWeightFromDll(port As String, Optional tareKg As Decimal = 0D) As Decimal
    Dim wStr As String = GetWeightString(port)

    ' prázdna (alebo Nothing) = žiadna správa
    If String.IsNullOrEmpty(wStr) Then Return 0D

    ' a) chyba komunikácie
    If wStr.StartsWith("E"c) Then
      Throw New ExternalException($"Chyba komunikácie s váhou na porte {port}")
    End If

    ' b) prázdna misa = nula (v kg)
    If wStr.StartsWith("C"c) Then
      Return 0D
    End If

    ' c) normálne váženie
    Dim digits As String = wStr.Substring(1).Replace("kg", "").Trim()
    Dim raw As Integer
    If Not Integer.TryParse(digits, raw) Then
      Throw New FormatException($"Neplatná odpoveď: '{wStr}'")
    End If

    ' prevod na kg, minus TARE
    Return raw / 1000D - tareKg
  End Function

  Private ReadOnly ComPort As String
  Private ReadOnly Simulacia As Boolean

  Private WithEvents BGW As BackgroundWorker
  Private WithEvents Casovac As System.Timers.Timer

  <DllImport("MartesNT.dll",
            CallingConvention:=CallingConvention.Cdecl,
            CharSet:=CharSet.Ansi)>
  Private Shared Function GetWeight(<MarshalAs(UnmanagedType.LPStr)> port As String) As IntPtr
  End Function

  Private Shared Function GetWeightString(port As String) As String
    Dim ptr As IntPtr = GetWeight(port)
    ' A null pointer throws instead of counting as no message.
    If ptr = IntPtr.Zero Then
      Throw New ExternalException("DLL vrátila null pointer")
    End If
    Return Marshal.PtrToStringAnsi(ptr)
  End Function

  Public Sub New(pADE As Data.AplikaciaDataEcosun, pComPort As Integer, pSimulacia As Boolean)
    MyBase.New(pADE, Nothing)
    ComPort = $"COM{pComPort}"
    Simulacia = pSimulacia
  End Sub

  Public Overrides Function Inicializacia(ByRef pChyba As String) As Boolean
    pChyba = String.Empty
    BGW = New BackgroundWorker()
    BGW.WorkerSupportsCancellation = True
    BGW.RunWorkerAsync()

    Return True
  End Function

  Private Sub DataStiahni()
    Try
      Dim hmotnost As Decimal

      If Simulacia Then
        Dim vRandom As Random = New Random()
        ' Random.Next excludes its upper bound, so simulated weights run from 0 to 4.999 kg.
        hmotnost = vRandom.Next(0, 5000) / 1000D
      Else
        hmotnost = ReadWeightFromDll(ComPort)
      End If

      ZapisPropertyHmotnost(hmotnost)
    Catch ex As Exception
      ' A read or decode failure only goes to debug output, and no weight is written for that
      ' tick.
      Debug.WriteLine($"Chyba pri čítaní váhy: {ex.Message}")
    End Try
  End Sub

  Private Sub BGW_DoWork(sender As Object, e As DoWorkEventArgs) Handles BGW.DoWork
    Casovac = New System.Timers.Timer(interval:=250) With {.AutoReset = False}
    Casovac.Start()
  End Sub

  Private Sub Casovac_Elapsed(sender As Object, e As ElapsedEventArgs) Handles Casovac.Elapsed
    DataStiahni()
    Casovac.Start()
  End Sub

  Public Overrides Sub Dispose()
    If Casovac IsNot Nothing Then
      Casovac.Stop()
      Casovac.Dispose()
    End If
    If BGW IsNot Nothing Then
      BGW.CancelAsync()
      BGW.Dispose()
    End If
    MyBase.Dispose()
  End Sub

End Class

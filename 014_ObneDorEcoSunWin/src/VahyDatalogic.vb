' Parses text read from the serial scale. Each non-empty trimmed line is read as an
' invariant-culture decimal and passed to ZapisPropertyHmotnost, and any line that fails
' conversion is recorded as 0.
Imports ObneDor.EcoSun.Data

Public Class VahyDatalogic
  Inherits VahySerial

  Public Sub New(pADE As AplikaciaDataEcosun, pComPort As Integer, pSimulacia As Boolean)
    MyBase.New(pADE, pComPort, pSimulacia)

  End Sub

  Protected Overrides Sub DataAnalyzuj(pData As String)
    ' Splitting on both CR and LF and dropping empty entries copes with CRLF, LF or CR line
    ' endings alike.
    Dim Polozky() As String = pData.Split(vbCrLf.ToCharArray, StringSplitOptions.RemoveEmptyEntries)

    Dim Cislo As Decimal

    For Each Polozka As String In Polozky
      Polozka = Polozka.Trim

      If String.IsNullOrEmpty(Polozka) = False Then
        Try
          Cislo = Convert.ToDecimal(Polozka, System.Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
          Cislo = 0
        End Try

        Me.ZapisPropertyHmotnost(Cislo)
      End If
    Next
  End Sub

End Class

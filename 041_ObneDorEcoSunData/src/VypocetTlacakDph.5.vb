' Rounds amounts to a fixed number of decimal places and turns them into text. It also defines a
' plain record that carries one document's VAT figures for reporting. The record holds period,
' document identity, rate and base/VAT amounts at several stages, and has no logic of its own.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Linq.Expressions
Partial Class VypocetTlacakDph

    Private Function Zaokruhli(ByVal lHodnotaObj As Object, Optional ByVal lZaokrPocMiest As Integer = 2) As String
        Dim lHodnota As Decimal = 0D
        ' Nothing counts as zero; CDec throws for values that cannot convert to Decimal.
        If lHodnotaObj IsNot Nothing Then lHodnota = CDec(lHodnotaObj)
        ' A negative place count skips rounding. Rounding is half away from zero, so 2.345 at 2
        ' places gives 2.35, not 2.34.
        If lZaokrPocMiest >= 0 Then
            lHodnota = Math.Round(lHodnota, lZaokrPocMiest, MidpointRounding.AwayFromZero)
        End If

        Dim result As String
        ' Places 0 to 4 use fixed patterns that keep trailing zeros, so 1.5 at 2 places prints
        ' "1.50". Other counts use default formatting without padding. The decimal separator
        ' follows the current culture.
        Select Case lZaokrPocMiest
            Case 0
                result = lHodnota.ToString("0")

            Case 1
                result = lHodnota.ToString("0.0")

            Case 2
                result = lHodnota.ToString("0.00")

            Case 3
                result = lHodnota.ToString("0.000")

            Case 4
                result = lHodnota.ToString("0.0000")

            Case Else
                result = lHodnota.ToString

        End Select
        Zaokruhli = result
    End Function

    Public Class DphPodklad

        Public Property Mesiac As Integer
        Public Property Rok As Integer
        Public Property DruhDokladu As String
        Public Property CisloDokladu As Long
        Public Property DatumDanPln As Date
        Public Property DphSadzba As tDphSadzba
        Public Property Zaklad As Decimal
        Public Property Dph As Decimal
        Public Property ZakladPredOdpoctom As Decimal
        Public Property DphPredOdpoctom As Decimal
        Public Property ZakladVykaz As Decimal
        Public Property DphVykaz As Decimal
        Public Property DphVykazKV As Decimal
        Public Property OrganizaciaNazov As String
        Public Property TypKod As String
        Public Property Skupina As eSkupinaVykazuDPH
        Public Property CisloKV As String
        Public Property ICDPH As String
        Public Property RiadokKV As String


    End Class


End Class

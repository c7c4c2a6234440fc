' Computes one stock card's net quantity movement from the first of a date's month through that
' date, as received minus issued units summed over lines of documents with DL set.
Imports DevExpress.XtraCharts
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Utils.Menu
Imports ObneDor.NmvsApiClient
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakNepohyblivaZasoba
    Inherits TlacakEcoSun

#Region "Vrat Mesacne pohyby ku konkretnemu datumu "
    Private Function VratMesacnePohybykDatumu(ByVal OidKarta As Guid, ByVal datum As Date, ByVal uowstav As UnitOfWorkEcoSun) As Decimal
        Dim sumaProdKoniec As Decimal
        sumaProdKoniec = 0
        ' Lower bound of the range, e.g. the 17th of a month gives the 1st of that month; both
        ' bounds are inclusive.
        Dim detdatumprevod As Date = New Date(datum.Year, datum.Month, 1)
        Dim qrMesacnePohyby As New XPQuery(Of tPolFS)(Uow)
        ' The filter fixes a single card, so grouping by its Oid yields at most one row.
        Dim sumaPohyby = (From pol In qrMesacnePohyby
             Where pol.SkladKarta.Oid = OidKarta And
                 pol.DokladFS.DL And pol.DokladFS.Datum <= datum And pol.DokladFS.Datum >= detdatumprevod
             Group By pol.SkladKarta.Oid
                Into SumPrijem = Sum(pol.Prijem_mj), SumVydaj = Sum(pol.Vydaj_mj)
             Select SumPrijem, SumVydaj).ToList
        ' With no matching lines there is no row, so the result is zero.
        If sumaPohyby IsNot Nothing AndAlso sumaPohyby.Count > 0 Then
            sumaProdKoniec = sumaPohyby(0).SumPrijem - sumaPohyby(0).SumVydaj
        Else
            sumaProdKoniec = 0
        End If
        Return sumaProdKoniec
    End Function
#End Region

End Class
End Namespace

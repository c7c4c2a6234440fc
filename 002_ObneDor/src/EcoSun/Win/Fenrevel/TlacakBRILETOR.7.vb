' Computes one stock card's net quantity movement from the first of the month up to a given date,
' using an XPO query over document lines reduced to a single decimal.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakBRILETOR
    Inherits TlacakEcoSun

#Region "Helpers"

    Private Function VratMesacnePohybykDatumu(OidKarta As Guid, datum As Date, uowstav As UnitOfWorkEcoSun) As Decimal
        Dim stavOm As Decimal = 0
        ' Start of datum's month, so 17 March gives 1 March; both ends of the period are
        ' inclusive.
        Dim od = New Date(datum.Year, datum.Month, 1)
        ' Only lines whose document has DL set count. The query filters to one card before
        ' grouping by its Oid, so it yields at most one group.
        Dim polozkyPohybu = New XPQuery(Of tPolFS)(Uow) _
            .Where(Function(pol) pol.SkladKarta.Oid = OidKarta And _
                        pol.DokladFS.DL And pol.DokladFS.Datum <= datum And pol.DokladFS.Datum >= od) _
            .GroupBy(Function(pol) pol.SkladKarta.Oid, _
                     Function(pol) pol, _
                     Function(uOid, pol) New With {.Oid = uOid, _
                                                   .SumPrijem = pol.Sum(Function(p) p.Prijem_mj), _
                                                   .SumVydaj = pol.Sum(Function(p) p.Vydaj_mj)}) _
            .Select(Function(g) New With {g.SumPrijem, g.SumVydaj}) _
            .ToList

        ' If the period has no matching lines, the result is 0 rather than an error.
        If Not polozkyPohybu Is Nothing AndAlso polozkyPohybu.Count > 0 Then
            stavOm = polozkyPohybu.Item(0).SumPrijem - polozkyPohybu.Item(0).SumVydaj
        Else
            stavOm = 0
        End If
        Return stavOm

    End Function

#End Region
End Class

End Namespace

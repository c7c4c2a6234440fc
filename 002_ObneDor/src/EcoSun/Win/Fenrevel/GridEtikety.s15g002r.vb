Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class GridEtikety
Partial Public Class PrehladavanieStitkoveZoznamy
    ' s15g002r: written from its 14 callers (label NajCena30Dni): the lowest price of the last 30 days
    ' (tHistoriaCeny rows changed in that time: the price before and after each change) and the
    ' current price, with or without VAT as the labels print it (ltParEtikety.CenaSDph).

    Private Function VypocetNajCena30Dni(pKarta As tKarta) As Decimal
        If pKarta Is Nothing Then Return 0
        Return NajCena30Dni(pKarta.Session, NameOf(tHistoriaCeny.SkladKarta), pKarta.Oid, VratCenu(pKarta))
    End Function

    Private Function VypocetNajCena30Dni(pKatalog As tKatalog) As Decimal
        If pKatalog Is Nothing Then Return 0
        Return NajCena30Dni(pKatalog.Session, NameOf(tHistoriaCeny.Katalog), pKatalog.Oid, pKatalog.PlatnaCena)
    End Function

    Private Function NajCena30Dni(pSession As Session, pPole As String, pOid As Guid, pAktualna As Decimal) As Decimal
        Dim najnizsia As Decimal = pAktualna
        Dim zmeny As New XPCollection(Of tHistoriaCeny)(pSession, CriteriaOperator.Parse($"{pPole} = ? And {NameOf(tHistoriaCeny.DatZmCeny)} >= ?", pOid, Date.Today.AddDays(-30)))
        For Each zmena As tHistoriaCeny In zmeny
            For Each cena As Decimal In If(ltParEtikety.CenaSDph, {zmena.CenaDph, zmena.CenaDphPovodna}, {zmena.CenaBezDph, zmena.CenaBezDphPovodna})
                If cena > 0 AndAlso cena < najnizsia Then najnizsia = cena
            Next
        Next
        Return najnizsia
    End Function

End Class
End Class
End Namespace

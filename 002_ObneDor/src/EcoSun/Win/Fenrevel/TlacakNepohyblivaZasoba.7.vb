' Totals stock movements per stock card over a date range by running one XPO LINQ query against
' document lines in the given unit of work, returning one row per card and movement type.
Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakNepohyblivaZasoba
    Inherits TlacakEcoSun


    Private Function DajNZPolozky(pocDatum As Date, konDatum As Date, uowrok As Fw.Data.UnitOfWorkSun) As List(Of TempPohybPolozky)

        ' The end bound is `konDatum.AddDays(1)` with `<`, so the whole end day is included. A
        ' range of 1 to 31 covers lines dated any time on the 31st. Only documents with `DL` set
        ' and lines with a stock card count.
        Dim xpqNS = From pol In New DevExpress.Xpo.XPQuery(Of Data.tPolFS)(uowrok)
                    Where pol.DokladFS.Datum.Date >= pocDatum And pol.DokladFS.Datum.Date < konDatum.AddDays(1) And
                          pol.DokladFS.DL And pol.SkladKarta IsNot Nothing
                    Group By pol.SkladKarta.Oid, pol.SkladKarta.Katalog.Cislo, pol.SkladKarta.Katalog.Nazov, sklad = pol.SkladKarta.Sklad.Cislo,
                        kartaSkupina = pol.SkladKarta.Katalog.KartaSkupina.Nazov, dodavatel = pol.SkladKarta.Katalog.HlavnyDodavatel.Organizacia.Nazov,
                        pol.DokladFS.Tpoh Into SumPrijem = Sum(pol.Prijem_mj), SumVydaj = Sum(pol.Vydaj_mj),
                        SumPrijemBezDPH = Sum(pol.Prijem_mj * pol.Cena_mj), SumVydajBezDPH = Sum(pol.Vydaj_mj * pol.Cena_mj)
                    Select New TempPohybPolozky With {.Oid = Oid, .Sklad = sklad, .Nazov = Nazov, .Cislo = Cislo, .NazovSkupiny = kartaSkupina,
                    .HlavnyDodavatel = dodavatel, .SumPrijem = SumPrijem, .SumVydaj = SumVydaj, .SumVydajBezDPH = SumVydajBezDPH,
                    .SumPrijemBezDPH = SumPrijemBezDPH, .Tpoh = Tpoh}

        ' `ToList` runs the query against `uowrok` at this point.
        Return xpqNS.ToList

    End Function

End Class
End Namespace

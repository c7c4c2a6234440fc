' Sums the stock movement lines of documents in a date range into one summary row per stock card
' and movement type. The query runs through XPO against the caller's unit of work and is
' materialised into a list.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakBRILETOR
    Inherits TlacakEcoSun


    ''' <summary>
    ''' Both bounds count as whole days. Only the date part is compared, and the upper limit is the
    ''' day after konDatum, so all of konDatum is included.
    ''' </summary>
    Private Function DajNZPolozky(pocDatum As Date, konDatum As Date, uowrok As UnitOfWorkSun) As List(Of TempPohybPolozky)

        ' Lines are kept only when the document's DL flag is set and the line has a stock card.
        ' Because Tpoh is a grouping key, one card can produce several rows. Value sums multiply
        ' per line: 2×5 plus 3×4 gives 22.
        Dim ret = From pol As tPolFS In New XPQuery(Of tPolFS)(uowrok)
                  Where pol.DokladFS.Datum.Date >= pocDatum And pol.DokladFS.Datum.Date < konDatum.AddDays(1) And pol.DokladFS.DL And pol.SkladKarta IsNot Nothing
                  Group By Oid = pol.SkladKarta.Oid,
                           Cislo = pol.SkladKarta.Katalog.Cislo,
                           Nazov = pol.SkladKarta.Katalog.Nazov,
                           sklad = pol.SkladKarta.Sklad.Cislo,
                           kartaSkupina = pol.SkladKarta.Katalog.KartaSkupina.Nazov,
                           dodavatel = pol.SkladKarta.Katalog.HlavnyDodavatel.Organizacia.Nazov,
                           Tpoh = pol.DokladFS.Tpoh
                  Into SumPrijem = Sum(pol.Prijem_mj),
                       SumVydaj = Sum(pol.Vydaj_mj),
                       SumPrijemBezDPH = Sum(pol.Prijem_mj * pol.Cena_mj),
                       SumVydajBezDPH = Sum(pol.Vydaj_mj * pol.Cena_mj)
                  Select New TempPohybPolozky With {
                                  .Oid = Oid,
                                  .Sklad = sklad,
                                  .Nazov = Nazov,
                                  .Cislo = Cislo,
                                  .NazovSkupiny = kartaSkupina,
                                  .HlavnyDodavatel = dodavatel,
                                  .SumPrijem = SumPrijem,
                                  .SumVydaj = SumVydaj,
                                  .SumVydajBezDPH = SumVydajBezDPH,
                                  .SumPrijemBezDPH = SumPrijemBezDPH,
                                  .Tpoh = Tpoh
                              }


        ' The query runs against the database here. If no lines match, the result is an empty
        ' list.
        Return ret.ToList()
    End Function
End Class
End Namespace

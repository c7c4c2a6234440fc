' Fills the display collection passed in with new tTlacakFifoWelbenex objects built from tPomFifoP
' or tPomFifoV records. Each method reads the date editors, loads source records through Uow and
' creates one object per record or group in the same Uow. It sets DatumK on every object to the
' BDateEditPrepocetKdatumu value and then appends the list to col with AddRange.
' TlacakFifoInventura and TlacakFifoInventuraSum take every tPomFifoP record whatever its date,
' while TlacakFifoP and TlacakFifoV keep only records whose Datum lies between the two range
' editors. Only TlacakFifoInventuraSum groups and sums; the other three copy fields one to one,
' and none of the four calls another.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel.Ribbon
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.dUtil
Imports ObneDor.EcoSun.Data.Printing
Imports System.Collections.Generic
Imports ObneDor.EcoSun.Win.Fenrevel.FENREVEL
Imports System.Data.SqlClient
Imports DevExpress.Utils.Drawing.Helpers
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakFifoWelbenex
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Builds one summary object per distinct set of KartaJkpov, RokFifo, RokMes, RokMesS and
    ''' DatumK taken from all tPomFifoP records, so col gets one line per key set instead of one per
    ''' source record.
    ''' </summary>
    Private Sub TlacakFifoInventuraSum(col As XPCollectionSunDisplay)
        ' EditValue is converted implicitly to Date; an editor holding Nothing yields
        ' Date.MinValue, and a value that cannot be read as a date throws InvalidCastException.
        Dim PocDat As Date = BDateEditOdDatumu.EditValue
        Dim KonDat As Date = BDateEditPoDatum.EditValue
        Dim PrepDat As Date = BDateEditPrepocetKdatumu.EditValue
        Dim KRITERIUM As String = ""
        ' Every date is at least Date.MinValue, so neither the query condition nor the repeated
        ' in-memory Where drops anything: LL holds all tPomFifoP records, and an empty table gives
        ' an empty result.
        Dim LL As List(Of tPomFifoP) = (From x In Uow.Query(Of tPomFifoP)() Where x.Datum.Date >= Date.MinValue Select x).Where(Function(x) x.Datum.Date >= Date.MinValue).ToList

        ' Each projected object gets only the four key values and DatumK. The sums below read
        ' Kusy_p, Kusy_f, CenaBezDph, Num1 and Num2 from these objects, so they see whatever
        ' values the tTlacakFifoWelbenex constructor gives them.
        Dim LL2 As List(Of tTlacakFifoWelbenex) = (From x In LL Select New tTlacakFifoWelbenex(Uow) With {
         .KartaJkpov = x.Jkpov,
         .RokFifo = x.RokFifo,
         .RokMes = x.RokMes,
         .RokMesS = x.RokMesS,
         .DatumK = PrepDat}).ToList

        ' Group By compares all five keys together, and DatumK is PrepDat on every object, so
        ' groups split only on KartaJkpov, RokFifo, RokMes and RokMesS. Kusy is the group's Kusy_p
        ' total minus its Kusy_f total: members with 10/4 and 5/5 give Kusy_p 15, Kusy_f 9 and
        ' Kusy 6. Both value sums divide Num1 and Num2 by each member's Kusy_p, and no check for a
        ' zero Kusy_p comes first.
        Dim LL3 As List(Of tTlacakFifoWelbenex) = (From iin In LL2.ToList
                             Group iin By iin.KartaJkpov, iin.RokFifo, iin.RokMes, iin.RokMesS, iin.DatumK Into dgg = Group
                             Select New tTlacakFifoWelbenex(Uow) With
                             {.KartaJkpov = KartaJkpov, .RokFifo = RokFifo, .RokMes = RokMes, .RokMesS = RokMesS, .DatumK = DatumK,
                              .Kusy = dgg.Sum(Function(x) x.Kusy_p - x.Kusy_f),
                             .Kusy_p = dgg.Sum(Function(x) x.Kusy_p),
                             .Kusy_f = dgg.Sum(Function(x) x.Kusy_f),
                             .CenaUctNum1Kusy = dgg.Sum(Function(x) ((x.CenaBezDph + (x.Num1 / x.Kusy_p) + (x.Num2 / x.Kusy_p)) * (x.Kusy_p - x.Kusy_f))),
                             .CenaUctNum1KusyZaok = dgg.Sum(Function(x) ((Math.Round(x.CenaBezDph, 2, MidpointRounding.AwayFromZero) + Math.Round((x.Num1 / x.Kusy_p) + (x.Num2 / x.Kusy_p), 2, MidpointRounding.AwayFromZero)) * (x.Kusy_p - x.Kusy_f)))
                         }).ToList()

        ' CenaUctNum1Kusy prices the pieces still left (Kusy_p minus Kusy_f) at CenaBezDph plus
        ' Num1 and Num2 spread over the received pieces. CenaBezDph 10.125, Num1 1, Num2 1, Kusy_p
        ' 3 and Kusy_f 1 give (10.125 + 0.6667) * 2 = 21.583. CenaUctNum1KusyZaok rounds the price
        ' and the combined per-piece addition separately to two places, halves away from zero, so
        ' the same member gives (10.13 + 0.67) * 2 = 21.60.
        col.AddRange(LL3)

    End Sub
    ''' <summary>
    ''' Produces one detail object per tPomFifoP record of any date, copying fields one to one
    ''' without grouping.
    ''' </summary>
    Private Sub TlacakFifoInventura(col As XPCollectionSunDisplay)
        Dim PocDat As Date = BDateEditOdDatumu.EditValue
        Dim KonDat As Date = BDateEditPoDatum.EditValue
        Dim PrepDat As Date = BDateEditPrepocetKdatumu.EditValue
        Dim KRITERIUM As String = ""
        ' As in TlacakFifoInventuraSum, the Date.MinValue test keeps every record.
        Dim LL As List(Of tPomFifoP) = (From x In Uow.Query(Of tPomFifoP)() Where x.Datum.Date >= Date.MinValue Select x).Where(Function(x) x.Datum.Date >= Date.MinValue).ToList
        ' Most properties keep their names, but Jkpov goes to KartaJkpov and CenaBez and CenaDph
        ' go to CenaBezDph and CenaSDph. DatumK is not taken from the record; it is PrepDat on
        ' every object. TlacakFifoV and TlacakFifoP repeat this mapping, so a field added here has
        ' to be added there as well to keep the three outputs alike.
        Dim tFif As List(Of tTlacakFifoWelbenex) = (From e In LL
                             Select New tTlacakFifoWelbenex(Uow) With {
                                 .DatumK = PrepDat,
                                 .KartaJkpov = e.Jkpov,
                                 .RokFifo = e.RokFifo,
                                 .RokMes = e.RokMes,
                                 .RokMesS = e.RokMesS,
                                 .HlPodrv = e.HlPodrv,
                                 .HlSklad = e.HlSklad,
                                 .HlStrana = e.HlStrana,
                                 .IdStred = e.IdStred,
                                 .IdZaka = e.IdZaka,
                                 .JCcm = e.JCcm,
                                 .JCkc = e.JCkc,
                                 .JClasif = e.JClasif,
                                 .JSkrat = e.JSkrat,
                                 .JedMn = e.JedMn,
                                 .KodDphZbo = e.KodDphZbo,
                                 .Na_ob = e.Na_ob,
                                 .Na_stavZprac = e.Na_stavZprac,
                                 .Na_vratka = e.Na_vratka,
                                 .Na_ZboDobropis = e.Na_ZboDobropis,
                                 .NazSkup = e.NazSkup,
                                 .ncDobropis = e.ncDobropis,
                                 .Preuct = e.Preuct,
                                 .PreuctCK = e.PreuctCK,
                                 .PreuctMj = e.PreuctMj,
                                 .PredDatum = e.PredDatum,
                                 .PredJCcm = e.PredJCcm,
                                 .PredNCcm = e.PredNCcm,
                                 .PrijDoklad = e.PrijDoklad,
                                 .SkupZbo = e.SkupZbo,
                                 .VupDoklad = e.VupDoklad,
                                 .Vydej = e.Vydej,
                                 .VyrobDoklad = e.VyrobDoklad,
                                 .WipDoklad = e.WipDoklad,
                                 .Zakazka_Cislo = e.Zakazka_Cislo,
                                 .Zakazka_Sloupec = e.Zakazka_Sloupec,
                                 .Zakazka_Spc = e.Zakazka_Spc,
                                 .CUplis = e.CUplis,
                                 .CenaBezDph = e.CenaBez,
                                 .CenaSDph = e.CenaDph,
                                 .Num1 = e.Num1,
                                 .Num2 = e.Num2,
                                 .Derived_Spc = e.Derived_Spc
                             }).ToList


        ' Objects are appended in the order the query returned them; an empty tPomFifoP table adds
        ' nothing.
        col.AddRange(tFif)

    End Sub
    ''' <summary>
    ''' Produces one detail object per tPomFifoV record whose Datum falls between the
    ''' BDateEditOdDatumu and BDateEditPoDatum values, using the same field mapping as
    ''' TlacakFifoInventura.
    ''' </summary>
    Private Sub TlacakFifoV(col As XPCollectionSunDisplay)
        Dim PocDat As Date = BDateEditOdDatumu.EditValue
        Dim KonDat As Date = BDateEditPoDatum.EditValue
        Dim PrepDat As Date = BDateEditPrepocetKdatumu.EditValue
        Dim KRITERIUM As String = ""
        ' Both bounds are inclusive and compare the full Datum, time of day included. With KonDat
        ' at midnight, a record from later that same day is left out, and if PocDat is after
        ' KonDat nothing is returned. The condition is applied once in the Uow query and again to
        ' the loaded records.
        Dim LL As List(Of tPomFifoV) = (From x In Uow.Query(Of tPomFifoV)() Where x.Datum >= PocDat And x.Datum <= KonDat Select x).Where(Function(x) x.Datum >= PocDat And x.Datum <= KonDat).ToList
        ' tPomFifoV exposes the same member names as tPomFifoP, so the mapping matches
        ' TlacakFifoInventura; DatumK again takes PrepDat rather than the record's own Datum.
        Dim tFif As List(Of tTlacakFifoWelbenex) = (From e In LL
                             Select New tTlacakFifoWelbenex(Uow) With {
                                     .DatumK = PrepDat,
                                     .KartaJkpov = e.Jkpov,
                                     .RokFifo = e.RokFifo,
                                     .RokMes = e.RokMes,
                                     .RokMesS = e.RokMesS,
                                     .HlPodrv = e.HlPodrv,
                                     .HlSklad = e.HlSklad,
                                     .HlStrana = e.HlStrana,
                                     .IdStred = e.IdStred,
                                     .IdZaka = e.IdZaka,
                                     .JCcm = e.JCcm,
                                     .JCkc = e.JCkc,
                                     .JClasif = e.JClasif,
                                     .JSkrat = e.JSkrat,
                                     .JedMn = e.JedMn,
                                     .KodDphZbo = e.KodDphZbo,
                                     .Na_ob = e.Na_ob,
                                     .Na_stavZprac = e.Na_stavZprac,
                                     .Na_vratka = e.Na_vratka,
                                     .Na_ZboDobropis = e.Na_ZboDobropis,
                                     .NazSkup = e.NazSkup,
                                     .ncDobropis = e.ncDobropis,
                                     .Preuct = e.Preuct,
                                     .PreuctCK = e.PreuctCK,
                                     .PreuctMj = e.PreuctMj,
                                     .PredDatum = e.PredDatum,
                                     .PredJCcm = e.PredJCcm,
                                     .PredNCcm = e.PredNCcm,
                                     .PrijDoklad = e.PrijDoklad,
                                     .SkupZbo = e.SkupZbo,
                                     .VupDoklad = e.VupDoklad,
                                     .Vydej = e.Vydej,
                                     .VyrobDoklad = e.VyrobDoklad,
                                     .WipDoklad = e.WipDoklad,
                                     .Zakazka_Cislo = e.Zakazka_Cislo,
                                     .Zakazka_Sloupec = e.Zakazka_Sloupec,
                                     .Zakazka_Spc = e.Zakazka_Spc,
                                     .CUplis = e.CUplis,
                                     .CenaBezDph = e.CenaBez,
                                     .CenaSDph = e.CenaDph,
                                     .Num1 = e.Num1,
                                     .Num2 = e.Num2,
                                     .Derived_Spc = e.Derived_Spc
                              }).ToList


        ' Nothing here sorts the objects; they keep the order the query returned.
        col.AddRange(tFif)

    End Sub
    ''' <summary>
    ''' Works like TlacakFifoV but reads tPomFifoP, the source used by the two methods that ignore
    ''' the date range.
    ''' </summary>
    Private Sub TlacakFifoP(col As XPCollectionSunDisplay)
        Dim PocDat As Date = BDateEditOdDatumu.EditValue
        Dim KonDat As Date = BDateEditPoDatum.EditValue
        Dim PrepDat As Date = BDateEditPrepocetKdatumu.EditValue
        Dim KRITERIUM As String = ""
        ' Same inclusive, time-sensitive range test as in TlacakFifoV, applied both in the query
        ' and in memory.
        Dim LL As List(Of tPomFifoP) = (From x In Uow.Query(Of tPomFifoP)() Where x.Datum >= PocDat And x.Datum <= KonDat Select x).Where(Function(x) x.Datum >= PocDat And x.Datum <= KonDat).ToList
        ' Same field mapping as the other two detail methods, with DatumK set to PrepDat.
        Dim tFif As List(Of tTlacakFifoWelbenex) = (From e In LL
                             Select New tTlacakFifoWelbenex(Uow) With {
                                        .DatumK = PrepDat,
                                        .KartaJkpov = e.Jkpov,
                                        .RokFifo = e.RokFifo,
                                        .RokMes = e.RokMes,
                                        .RokMesS = e.RokMesS,
                                        .HlPodrv = e.HlPodrv,
                                        .HlSklad = e.HlSklad,
                                        .HlStrana = e.HlStrana,
                                        .IdStred = e.IdStred,
                                        .IdZaka = e.IdZaka,
                                        .JCcm = e.JCcm,
                                        .JCkc = e.JCkc,
                                        .JClasif = e.JClasif,
                                        .JSkrat = e.JSkrat,
                                        .JedMn = e.JedMn,
                                        .KodDphZbo = e.KodDphZbo,
                                        .Na_ob = e.Na_ob,
                                        .Na_stavZprac = e.Na_stavZprac,
                                        .Na_vratka = e.Na_vratka,
                                        .Na_ZboDobropis = e.Na_ZboDobropis,
                                        .NazSkup = e.NazSkup,
                                        .ncDobropis = e.ncDobropis,
                                        .Preuct = e.Preuct,
                                        .PreuctCK = e.PreuctCK,
                                        .PreuctMj = e.PreuctMj,
                                        .PredDatum = e.PredDatum,
                                        .PredJCcm = e.PredJCcm,
                                        .PredNCcm = e.PredNCcm,
                                        .PrijDoklad = e.PrijDoklad,
                                        .SkupZbo = e.SkupZbo,
                                        .VupDoklad = e.VupDoklad,
                                        .Vydej = e.Vydej,
                                        .VyrobDoklad = e.VyrobDoklad,
                                        .WipDoklad = e.WipDoklad,
                                        .Zakazka_Cislo = e.Zakazka_Cislo,
                                        .Zakazka_Sloupec = e.Zakazka_Sloupec,
                                        .Zakazka_Spc = e.Zakazka_Spc,
                                        .CUplis = e.CUplis,
                                        .CenaBezDph = e.CenaBez,
                                        .CenaSDph = e.CenaDph,
                                        .Num1 = e.Num1,
                                        .Num2 = e.Num2,
                                        .Derived_Spc = e.Derived_Spc
                              }).ToList


        ' An empty date range or a range with no records adds nothing to col.
        col.AddRange(tFif)

    End Sub

End Class
End Namespace

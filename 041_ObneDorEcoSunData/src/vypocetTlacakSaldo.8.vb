' Builds one report row per tSaldo over the period held in pxy. Each row carries organization and
' document data, the days past due at the period end, the latest item date, and the Predpis and
' Uhrada totals. It also splits the accounting and tax correction items into opening state,
' creation, cancellation and closing state, and derives a percentage from the days past due. The
' row is an anonymous object returned as Object, so callers must read its members by name.
Imports DevExpress.Xpo
Imports System.Collections.Concurrent
Imports ObneDor.Fw.Data.extXPO

''' <summary>
''' trieda vypocetTlacakSaldo je urcena na vypocet saldokonta
''' dovoluje vyhodnotenie i zostavu k danemu datumu
''' </summary>
Partial Public Class VypocetTlacakSaldo
    Partial Friend NotInheritable Class avc

        ''' <summary>
        ''' RiadokNorritec reads pxy.Item1.Date as the period start and pxy.Item2.Date as the period
        ''' end; both bounds are inclusive for movements inside the period.
        ''' </summary>
        Public pxy As Tuple(Of Date, Date)
        Public pxz As Func(Of tSaldoPol, Boolean)
        Public pya As Func(Of tOpravnaPolozkaSaldo, Boolean)
        Public pyb As Func(Of tOpravnaPolozkaSaldo, Boolean)
        Public pyc As Func(Of tOpravnaPolozkaSaldo, Boolean)
        Public pyd As Func(Of tOpravnaPolozkaSaldo, Boolean)
        Public pye As Func(Of tOpravnaPolozkaSaldo, Boolean)
        Public pyf As Func(Of tOpravnaPolozkaSaldo, Boolean)

        ''' <summary>
        ''' saldo.Organizacia must be set, since its Oid and Nazov are read without a null check.
        ''' DniPoSplatnosti counts from the due date to the period end, so it is negative while the
        ''' due date still lies after the end.
        ''' </summary>
        Friend Function RiadokNorritec(ByVal saldo As tSaldo) As Object
            ' DatumUhrady is the latest item date up to the end, and Max throws when no item
            ' qualifies; Uhrada sums every item regardless of date. Correction amounts dated
            ' before the start form PS, positive ones inside the period form Tvorba, negative ones
            ' form Zrusenie, and later ones are ignored. PercentoOprPol is 100 above 1080 days, 50
            ' above 720, 20 above 360 and otherwise 0, so 800 days give 50 and exactly 720 give
            ' 20.
            Return New With {
                .OrganizaciaOid = saldo.Organizacia.Oid,
                .OrganizaciaNazov = saldo.Organizacia.Nazov,
                .CisloDokladu = saldo.CisloDokladu,
                .DatumSplatnosti = saldo.DatumSplatnosti,
                .DniPoSplatnosti = (pxy.Item2.Date - saldo.DatumSplatnosti).Days,
                .DatumUhrady = saldo.Polozky.Cast(Of tSaldoPol)().Where(Function(x) x.Datum <= pxy.Item2.Date).Select(Function(x) x.Datum).Max(),
                .Predpis = saldo.Predpis,
                .Uhrada = saldo.Polozky.Cast(Of tSaldoPol)().Select(Function(x) x.Uhrada).Sum(),
                .Rozdiel = .Predpis - .Uhrada,
                .RozdielSum = .Predpis - .Uhrada,
                .OprPolUctPS = saldo.OpravnePolozky.Cast(Of tOpravnaPolozkaSaldo)().Where(Function(x) x.Datum < pxy.Item1.Date).Select(Function(x) x.CiastkaOpUctovna).Sum(),
                .OprPolUctTvorba = saldo.OpravnePolozky.Cast(Of tOpravnaPolozkaSaldo)().Where(Function(x) x.Datum >= pxy.Item1.Date AndAlso x.Datum <= pxy.Item2.Date AndAlso x.CiastkaOpUctovna > 0).Select(Function(x) x.CiastkaOpUctovna).Sum(),
                .OprPolUctZrusenie = saldo.OpravnePolozky.Cast(Of tOpravnaPolozkaSaldo)().Where(Function(x) x.Datum >= pxy.Item1.Date AndAlso x.Datum <= pxy.Item2.Date AndAlso x.CiastkaOpUctovna < 0).Select(Function(x) x.CiastkaOpUctovna).Sum(),
                .OprPolUctStav = .OprPolUctPS + .OprPolUctTvorba + .OprPolUctZrusenie,
                .OprPolDanPS = saldo.OpravnePolozky.Cast(Of tOpravnaPolozkaSaldo)().Where(Function(x) x.Datum < pxy.Item1.Date).Select(Function(x) x.CiastkaOpDanova).Sum(),
                .OprPolDanTvorba = saldo.OpravnePolozky.Cast(Of tOpravnaPolozkaSaldo)().Where(Function(x) x.Datum >= pxy.Item1.Date AndAlso x.Datum <= pxy.Item2.Date AndAlso x.CiastkaOpDanova > 0).Select(Function(x) x.CiastkaOpDanova).Sum(),
                .OprPolDanZrusenie = saldo.OpravnePolozky.Cast(Of tOpravnaPolozkaSaldo)().Where(Function(x) x.Datum >= pxy.Item1.Date AndAlso x.Datum <= pxy.Item2.Date AndAlso x.CiastkaOpDanova < 0).Select(Function(x) x.CiastkaOpDanova).Sum(),
                .OprPolDanStav = .OprPolDanPS + .OprPolDanTvorba + .OprPolDanZrusenie,
                .PercentoOprPol = If(.DniPoSplatnosti > 1080, 100, If(.DniPoSplatnosti > 720, 50, If(.DniPoSplatnosti > 360, 20, 0)))
            }
        End Function

    End Class

End Class

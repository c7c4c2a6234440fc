' Builds one summary row per call for the VAT print output from the unit of work `uow`, and
' appends it to `prehladDokladovCollection`, which the rest of the partial class shares. The rows
' come from report groups 110 and 120 and are totalled for one VAT rate. A report with no
' `DodatocneDP` is read from `tDph` records. Otherwise it is read from `tDphUzavretyVykaz`
' records. In both cases the query is materialised to a list, and the first matching row supplies
' the period and group description. The amounts are sums over every listed row with the requested
' rate.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.Linq
Imports System.Linq.Expressions
Imports ObneDor.Fw.Win

Partial Public Class VypocetTlacakDph

    ''' <summary>
    ''' Adds at most one `tTlacakDph` to `prehladDokladovCollection`. The caller's `lSkupina` and
    ''' `lPoznamka` are copied onto the row as given, and `lSadzba` is the Oid of the rate to total.
    ''' </summary>
    Private Sub NaplnJedenRiadokSumaPodlaSadzieb(lVykaz As tDphVykaz, lSadzba As Guid, lSkupina As eSkupinaVykazuDPH, lPoznamka As String)


        Dim lTameltTlacakDph As tTlacakDph

        Dim lSadzbaObj As tDphSadzba = uow.FindObjectByOid(Of tDphSadzba)(lSadzba, True)

        ' The reference on `DodatocneDP` decides the source table: `tDph` when it is Nothing,
        ' `tDphUzavretyVykaz` otherwise.
        If lVykaz.DodatocneDP Is Nothing Then
            Dim dph_col As New XPQuery(Of tDph)(Me.uow)

            ' A record qualifies when either its VAT detail or its base detail points to a
            ' definition row in group 110 or 120. `ToList` runs the query once, so the loop and
            ' the `FindAll` sums below work in memory.
            Dim group_col = (From a As tDph In dph_col Where a.Vykaz.Oid = lVykaz.Oid AndAlso (a.VykazDetailDPH.Definicia.DphVykazDefiniciaRiadok.Skupina = 110 Or
                                                                                         a.VykazDetailZaklad.Definicia.DphVykazDefiniciaRiadok.Skupina = 110 Or
                                                                                         a.VykazDetailDPH.Definicia.DphVykazDefiniciaRiadok.Skupina = 120 Or
                                                                                         a.VykazDetailZaklad.Definicia.DphVykazDefiniciaRiadok.Skupina = 120) Order By a.CisloDokladu
                             Select a.Vykaz.Mesiac, a.Vykaz.Rok, a.DruhDokladu, a.CisloDokladu, a.DatumDanPln, a.DphSadzba, a.Zaklad, a.Dph, a.ZakladPredOdpoctom, a.DphPredOdpoctom,
                                 a.ZakladVykaz, a.DphVykaz, a.DphKV, OrganizaciaNazov = a.Organizacia.Nazov, TypKod = a.DokladBase.Typ.Kod, a.Skupina).ToList()

            ' When the query returns nothing, the loop body never runs and no row is added.
            For Each lRiadok In group_col

                lTameltTlacakDph = New tTlacakDph(uow)

                lTameltTlacakDph.Obdobie = lRiadok.Mesiac & " / " & lRiadok.Rok
                lTameltTlacakDph.DphSadzba = lSadzbaObj

                ' The code is `NU` for a zero rate and `ZA` for the basic rate. For any other
                ' requested rate, the code comes from the first listed row's own rate: `ZN` when
                ' it is reduced at the first level, else `Z2`.
                lTameltTlacakDph.DphSadzbaTyp = If(lSadzbaObj.TypDph = eDphTyp.Nulová, "NU", If(lSadzbaObj.TypDph = eDphTyp.Základná, "ZA",
                If(lRiadok.DphSadzba.TypDph = eDphTyp.Znížená AndAlso lRiadok.DphSadzba.Uroven = eDphUroven.Prvá, "ZN", "Z2")))

                ' Each total keeps only rows whose `DphSadzba` is the very same object as
                ' `lSadzbaObj`, because `Is` compares references. It then rounds half away from
                ' zero, so a sum of 0.125 becomes 0.13 rather than 0.12.
                lTameltTlacakDph.Zaklad = Math.Round(group_col.FindAll(Function(x) x.DphSadzba Is lSadzbaObj).Sum(Function(c) c.Zaklad), 2, MidpointRounding.AwayFromZero)

                lTameltTlacakDph.Dph = Math.Round(group_col.FindAll(Function(x) x.DphSadzba Is lSadzbaObj).Sum(Function(c) c.Dph), 2, MidpointRounding.AwayFromZero)

                lTameltTlacakDph.ZakladPredOdpoctom = Math.Round(group_col.FindAll(Function(x) x.DphSadzba Is lSadzbaObj).Sum(Function(c) c.ZakladPredOdpoctom), 2, MidpointRounding.AwayFromZero)

                lTameltTlacakDph.DphPredOdpoctom = Math.Round(group_col.FindAll(Function(x) x.DphSadzba Is lSadzbaObj).Sum(Function(c) c.DphPredOdpoctom), 2, MidpointRounding.AwayFromZero)

                lTameltTlacakDph.ZakladVykaz = Math.Round(group_col.FindAll(Function(x) x.DphSadzba Is lSadzbaObj).Sum(Function(c) c.ZakladVykaz), 2, MidpointRounding.AwayFromZero)

                lTameltTlacakDph.DphVykaz = Math.Round(group_col.FindAll(Function(x) x.DphSadzba Is lSadzbaObj).Sum(Function(c) c.DphVykaz), 2, MidpointRounding.AwayFromZero)

                lTameltTlacakDph.DphVykazKV = Math.Round(group_col.FindAll(Function(x) x.DphSadzba Is lSadzbaObj).Sum(Function(c) c.DphKV), 2, MidpointRounding.AwayFromZero)

                ' The `OrganizaciaNazov` field carries the caller's note, not an organisation name
                ' from the query.
                lTameltTlacakDph.OrganizaciaNazov = lPoznamka
                lTameltTlacakDph.Skupina = lSkupina
                ' The description comes from the first row's group, while `Skupina` holds the
                ' caller's group value.
                lTameltTlacakDph.SkupinaDescription = EnumHelper.GetDescription(lRiadok.Skupina)

                prehladDokladovCollection.Add(lTameltTlacakDph)

                ' Leaving after the first row makes the whole call produce at most one output row,
                ' with totals already covering the full list.
                Exit For

            Next
        Else

            ' This branch uses the same filter and projection, read from `tDphUzavretyVykaz`
            ' records of the report.
            Dim dph_col As New XPQuery(Of tDphUzavretyVykaz)(Me.uow)

            Dim group_col = (From a As tDphUzavretyVykaz In dph_col Where a.Vykaz.Oid = lVykaz.Oid AndAlso (
                                 a.VykazDetailDPH.Definicia.DphVykazDefiniciaRiadok.Skupina = 110 Or
                                 a.VykazDetailZaklad.Definicia.DphVykazDefiniciaRiadok.Skupina = 110 Or
                                 a.VykazDetailDPH.Definicia.DphVykazDefiniciaRiadok.Skupina = 120 Or
                                 a.VykazDetailZaklad.Definicia.DphVykazDefiniciaRiadok.Skupina = 120) Order By a.CisloDokladu
                             Select a.Vykaz.Mesiac, a.Vykaz.Rok, a.DruhDokladu, a.CisloDokladu, a.DatumDanPln, a.DphSadzba, a.Zaklad, a.Dph, a.ZakladPredOdpoctom, a.DphPredOdpoctom,
                                 a.ZakladVykaz, a.DphVykaz, a.DphKV, OrganizaciaNazov = a.Organizacia.Nazov, TypKod = a.DokladBase.Typ.Kod, a.Skupina).ToList()

            For Each lRiadok In group_col

                lTameltTlacakDph = New tTlacakDph(uow)

                lTameltTlacakDph.Obdobie = lRiadok.Mesiac & " / " & lRiadok.Rok
                ' Unlike the first branch, this branch does not assign `DphSadzbaTyp`.
                lTameltTlacakDph.DphSadzba = lSadzbaObj

                lTameltTlacakDph.Zaklad = Math.Round(group_col.FindAll(Function(x) x.DphSadzba Is lSadzbaObj).Sum(Function(c) c.Zaklad), 2, MidpointRounding.AwayFromZero)

                lTameltTlacakDph.Dph = Math.Round(group_col.FindAll(Function(x) x.DphSadzba Is lSadzbaObj).Sum(Function(c) c.Dph), 2, MidpointRounding.AwayFromZero)

                lTameltTlacakDph.ZakladPredOdpoctom = Math.Round(group_col.FindAll(Function(x) x.DphSadzba Is lSadzbaObj).Sum(Function(c) c.ZakladPredOdpoctom), 2, MidpointRounding.AwayFromZero)

                lTameltTlacakDph.DphPredOdpoctom = Math.Round(group_col.FindAll(Function(x) x.DphSadzba Is lSadzbaObj).Sum(Function(c) c.DphPredOdpoctom), 2, MidpointRounding.AwayFromZero)

                lTameltTlacakDph.ZakladVykaz = Math.Round(group_col.FindAll(Function(x) x.DphSadzba Is lSadzbaObj).Sum(Function(c) c.ZakladVykaz), 2, MidpointRounding.AwayFromZero)

                lTameltTlacakDph.DphVykaz = Math.Round(group_col.FindAll(Function(x) x.DphSadzba Is lSadzbaObj).Sum(Function(c) c.DphVykaz), 2, MidpointRounding.AwayFromZero)

                lTameltTlacakDph.DphVykazKV = Math.Round(group_col.FindAll(Function(x) x.DphSadzba Is lSadzbaObj).Sum(Function(c) c.DphKV), 2, MidpointRounding.AwayFromZero)

                lTameltTlacakDph.OrganizaciaNazov = lPoznamka
                lTameltTlacakDph.Skupina = lSkupina
                lTameltTlacakDph.SkupinaDescription = EnumHelper.GetDescription(lRiadok.Skupina)

                prehladDokladovCollection.Add(lTameltTlacakDph)

                ' As in the first branch, only one row is ever added per call.
                Exit For

            Next

        End If


    End Sub

End Class

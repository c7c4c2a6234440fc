' Builds the detail listing of VAT documents for one VAT report and appends it as tTlacakDph rows
' to the shared prehladDokladovCollection. Source rows come from tDph, or from tDphUzavretyVykaz
' when the report has DodatocneDP set, filtered to the requested groups. They are projected into
' DphPodklad and then grouped in memory so that identical document, rate and group keys become one
' printed row. After the detail rows, one summary row is added per distinct rate found in groups
' 110 and 120.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class VypocetTlacakDph

    ''' <summary>
    ''' Each call appends to prehladDokladovCollection and does not clear it, so calling it twice
    ''' for the same report duplicates the rows.
    ''' </summary>
    Public Sub VypocetPrehladuDokladovDPH(lVykaz As tDphVykaz, lZoznamSkupin As List(Of eSkupinaVykazuDPH))
        ' The collection is created lazily on first use and bound to uow, so later calls and the
        ' summary rows share it.
        If prehladDokladovCollection Is Nothing Then prehladDokladovCollection = New XPCollectionSunDisplay(uow, GetType(tTlacakDph), False)

        Dim zoSkupinou As List(Of DphPodklad)
        Dim jedinecne As List(Of Guid)

        ' Both branches produce the same DphPodklad shape, so the grouping below does not depend
        ' on which table was read.
        If lVykaz.DodatocneDP Is Nothing Then
            Dim lQueryDph As New XPQuery(Of tDph)(uow)

            zoSkupinou = (From a In lQueryDph
                          Where a.Vykaz.Oid = lVykaz.Oid AndAlso lZoznamSkupin.Contains(a.Skupina)
                          Order By a.CisloDokladu).Select(Function(a) New DphPodklad With {.Mesiac = a.Vykaz.Mesiac, .Rok = a.Vykaz.Rok, .DruhDokladu = a.DruhDokladu.Druh, .CisloDokladu = a.CisloDokladu, .DatumDanPln = a.DatumDanPln, .DphSadzba = a.DphSadzba, .Zaklad = a.Zaklad, .Dph = a.Dph, .ZakladPredOdpoctom = a.ZakladPredOdpoctom, .DphPredOdpoctom = a.DphPredOdpoctom, .ZakladVykaz = a.ZakladVykaz, .DphVykaz = a.DphVykaz, .DphVykazKV = a.DphKV, .OrganizaciaNazov = a.Organizacia.Nazov, .TypKod = a.DokladBase.Typ.Kod, .Skupina = a.Skupina, .CisloKV = a.CisloKV, .ICDPH = a.ICDPH, .RiadokKV = a.RiadokKV}).ToList

            ' This list holds distinct rate Oids only for rows in groups 110 or 120 that are also
            ' requested; if lZoznamSkupin contains neither, it is empty and no summary rows are
            ' added.
            jedinecne = (From a In lQueryDph
                         Where a.Vykaz.Oid = lVykaz.Oid AndAlso (a.Skupina = CType(110, eSkupinaVykazuDPH) Or a.Skupina = CType(120, eSkupinaVykazuDPH)) AndAlso lZoznamSkupin.Contains(a.Skupina)
                         Select a.DphSadzba.Oid).Distinct.ToList
        Else
            ' Filtering and ordering are the same as in the tDph branch, only the source differs.
            Dim lQueryUzavrety As New XPQuery(Of tDphUzavretyVykaz)(uow)

            zoSkupinou = (From a In lQueryUzavrety
                          Where a.Vykaz.Oid = lVykaz.Oid AndAlso lZoznamSkupin.Contains(a.Skupina)
                          Order By a.CisloDokladu).Select(Function(a) New DphPodklad With {.Mesiac = a.Vykaz.Mesiac, .Rok = a.Vykaz.Rok, .DruhDokladu = a.DruhDokladu.Druh, .CisloDokladu = a.CisloDokladu, .DatumDanPln = a.DatumDanPln, .DphSadzba = a.DphSadzba, .Zaklad = a.Zaklad, .Dph = a.Dph, .ZakladPredOdpoctom = a.ZakladPredOdpoctom, .DphPredOdpoctom = a.DphPredOdpoctom, .ZakladVykaz = a.ZakladVykaz, .DphVykaz = a.DphVykaz, .DphVykazKV = a.DphKV, .OrganizaciaNazov = a.Organizacia.Nazov, .TypKod = a.DokladBase.Typ.Kod, .Skupina = a.Skupina, .CisloKV = a.CisloKV, .ICDPH = a.ICDPH, .RiadokKV = a.RiadokKV}).ToList

            jedinecne = (From a In lQueryUzavrety
                         Where a.Vykaz.Oid = lVykaz.Oid AndAlso (a.Skupina = CType(110, eSkupinaVykazuDPH) Or a.Skupina = CType(120, eSkupinaVykazuDPH)) AndAlso lZoznamSkupin.Contains(a.Skupina)
                         Select a.DphSadzba.Oid).Distinct.ToList
        End If


        ' The grouping runs over the materialised list, and amounts are summed per key; for
        ' example, two rows with the same document, rate and group with Zaklad 100 and 50 print as
        ' one row with Zaklad 150.
        Dim spojene = From a In zoSkupinou
                      Group By a.Mesiac, a.Rok, a.DruhDokladu, a.CisloDokladu, a.DatumDanPln, a.OrganizaciaNazov, a.DphSadzba, a.TypKod, a.Skupina, a.CisloKV, a.ICDPH, a.RiadokKV
                      Into Group
                      Select Mesiac, Rok, DruhDokladu, CisloDokladu, DatumDanPln, OrganizaciaNazov, DphSadzba, Zaklad = Group.Sum(Function(x) x.Zaklad), Dph = Group.Sum(Function(x) x.Dph),
                          ZakladPredOdpoctom = Group.Sum(Function(x) x.ZakladPredOdpoctom), DphPredOdpoctom = Group.Sum(Function(x) x.DphPredOdpoctom),
                          ZakladVykaz = Group.Sum(Function(x) x.ZakladVykaz), DphVykaz = Group.Sum(Function(x) x.DphVykaz), DphVykazKV = Group.Sum(Function(x) x.DphVykazKV),
                          TypKod, Skupina, CisloKV, ICDPH, RiadokKV

        For Each a In spojene
            Dim lRiadok As New tTlacakDph(uow)
            ' The period label is computed per row from the row's own year, so rows from different
            ' years can get different labels.
            lRiadok.Obdobie = vratObdobiePreNadpis(lVykaz, a.Rok)
            lRiadok.DruhDokladu = a.DruhDokladu
            lRiadok.CisloDokladu = a.CisloDokladu
            lRiadok.DatumDanPln = a.DatumDanPln
            lRiadok.DphSadzba = a.DphSadzba
            ' Nulová maps to "NU" and Základná to "ZA"; Znížená maps to "ZN" only at level Prvá,
            ' and every other case, including Znížená at any other level, falls through to "Z2".
            lRiadok.DphSadzbaTyp = If(a.DphSadzba.TypDph = eDphTyp.Nulová, "NU", If(a.DphSadzba.TypDph = eDphTyp.Základná, "ZA", If(a.DphSadzba.TypDph = eDphTyp.Znížená AndAlso a.DphSadzba.Uroven = eDphUroven.Prvá, "ZN", "Z2")))
            lRiadok.Zaklad = a.Zaklad
            lRiadok.Dph = a.Dph
            lRiadok.ZakladPredOdpoctom = a.ZakladPredOdpoctom
            lRiadok.DphPredOdpoctom = a.DphPredOdpoctom
            lRiadok.ZakladVykaz = a.ZakladVykaz
            lRiadok.DphVykaz = a.DphVykaz
            lRiadok.DphVykazKV = a.DphVykazKV
            lRiadok.OrganizaciaNazov = a.OrganizaciaNazov
            lRiadok.TypKod = a.TypKod
            lRiadok.Skupina = a.Skupina
            lRiadok.SkupinaDescription = EnumHelper.GetDescription(a.Skupina)
            lRiadok.CisloKV = a.CisloKV
            lRiadok.ICDPH = a.ICDPH
            lRiadok.RiadokKV = a.RiadokKV

            ' Each row is created in uow, the same unit of work that holds the collection.
            prehladDokladovCollection.Add(lRiadok)

        Next

        ' Summary rows are added after all detail rows, one per rate, so they come after the
        ' details in the collection.
        For Each lIDsadzby In jedinecne
            NaplnJedenRiadokSumaPodlaSadzieb(lVykaz, lIDsadzby, eSkupinaVykazuDPH.r2021, "Suma riadkov 22 až 25")
        Next


    End Sub


End Class

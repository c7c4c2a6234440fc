' Builds the data for the inventory-basis report of one warehouse and passes it to the report
' parameters. The period and year come from the application's current period or, when the date
' checkbox is ticked, from the chosen inventory date, with a special opening-stock case. The
' method then loads that month's movement lines, the batch stock rows and the reserved quantities
' per card, reads card rows through a view, and computes each card's quantities. The resulting
' list is filtered by grid selection, group, consignment and zero stock, and sorted.
' AplikaciaData.StavKDatumu is shared state: it is temporarily overwritten while the date checkbox
' is ticked and restored at the end.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

Partial Public Class TlacakInvPodklad
    Inherits TlacakEcoSun

    Private Sub NastavKolekciuATypInventurnehoPodkladu()
        ' inventovany datum
        BindingContext(VlastnyEditObject).EndCurrentEdit()

        ' Keeps the previous application-wide StavKDatumu so it can be put back at the end; it is
        ' only filled when the date checkbox is ticked.
        Dim stavKDatumu As Date = Date.MinValue
        Dim datInv = CDate(BDateEditDatumInv.EditValue)

        ' Defaults used when no date is chosen: the current period, and the year taken either from
        ' Rok (calendar year) or from the year of the fiscal-year start.
        Dim obd = Uow.AplikaciaData.ROT.Obdobie
        Dim rokInv As Integer
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            rokInv = Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger
        Else
            rokInv = Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Year
        End If

        ' Marks the opening-stock case, where the inventory date is the first day of the
        ' accounting year.
        Dim danInvOpreteca As Boolean = False
        If BCheckEditDatum.Checked Then ' vyberie obdobie podla datumu
            stavKDatumu = AplikaciaData.StavKDatumu
            ' Application-wide stock date is set to the start of the day after the inventory date,
            ' so the whole inventory day is included (day 15 at 14:30 becomes day 16 at midnight).
            AplikaciaData.StavKDatumu = datInv.AddDays(1).Date
            If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                ' For a calendar year, the month of the date is the period and its year is the
                ' year, so a date on day 20 of month 3 gives period 3.
                obd = datInv.Month
                rokInv = datInv.Year
                If datInv.Day = 1 And datInv.Month = 1 Then
                    danInvOpreteca = True
                End If
            Else ' obdobny rok
                ' For a fiscal year, the period is looked up from the date; if the date falls
                ' outside the year, the current period is kept.
                If Not Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(datInv, obd) Then
                    obd = Uow.AplikaciaData.ROT.Obdobie
                End If
                danInvOpreteca = datInv.Date = Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Date
            End If
        End If

        ' Two-digit period text used to build per-period property names, e.g. period 3 gives "03"
        ' and so the columns Stav03 and CenaPriem03.
        Dim obdS = CStr(obd).PadLeft(2, CChar("0"))

        ' In the opening case the "00" columns (opening balances) are read, and stock-to-date
        ' printing is switched off; obd itself is left unchanged.
        If danInvOpreteca Then
            obdS = "00"
            VlastnyEditObject.TlacKuDatumu = False ' nepoužije tlač ku daumu
        End If

        ' Previous period's suffix, the closing stock that the to-date quantities start from: obd
        ' 3 gives "02", obd 1 gives "00".
        Dim obdmin As String = (obd - 1).ToString.PadLeft(2, CChar("0"))

        Dim karty = New XPQuery(Of tKarta)(Uow)

        ' Sums PotrebneDodat per card Oid over matching tPolOPF lines dated up to the inventory
        ' date. Repeated cards add up, e.g. two lines of 2 and 3 give 5. The sums are later
        ' subtracted from the available stock.
        Dim dopSarza As Dictionary(Of Guid, Decimal) = New Dictionary(Of Guid, Decimal)
        For Each polOPf In (From p In Uow.Query(Of tPolOPF)() _
                          Where p.DokladODPFV IsNot Nothing AndAlso p.DokladODPFV.OBJ AndAlso (p.DokladOPF.Datum <= datInv) _
                          Select p.SkladKarta.Oid, p.PotrebneDodat).ToList
            Dim kartOid = polOPf.Oid
            Dim poN = polOPf.PotrebneDodat
            If dopSarza.ContainsKey(kartOid) Then
                dopSarza(kartOid) += poN
            Else
                dopSarza.Add(kartOid, poN)
            End If
        Next

        Dim polStav As List(Of PolAktMesiac)
        Dim polStavSarza As List(Of PolAktMesiac)
        ' Delivery-note (DL) movement lines of the selected warehouse for the chosen month. A
        ' calendar year filters by the document date's month and year; a fiscal year filters by
        ' the document's ObdobieMesiac. VratStavkDatumu3 and VratStavkDatumu3Sarze use these lines
        ' together with DatumPehladu.
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            polStav = (From p In New XPQuery(Of tPolFS)(Uow) _
                      Where p.DokladFS.Datum.Month = obd _
                        And p.DokladFS.Datum.Year = rokInv _
                        And p.SkladKarta.Sklad.Oid = VlastnyEditObject.Sklad.Oid _
                        And p.DokladFS.DL = True _
                      Select New PolAktMesiac With
                        {.OidKarty = p.SkladKarta.Oid,
                        .Datum = p.DokladFS.Datum,
                        .Prijem_mj = p.Prijem_mj,
                        .Vydaj_mj = p.Vydaj_mj}).ToList
            polStavSarza = (From p In New XPQuery(Of tPolFsSarza)(Uow) _
                           Where p.PolFS.DokladFS.Datum.Month = obd _
                             And p.PolFS.DokladFS.Datum.Year = rokInv _
                             And p.PolFS.SkladKarta.Sklad.Oid = VlastnyEditObject.Sklad.Oid _
                             And p.PolFS.DokladFS.DL = True _
                           Select New PolAktMesiac With
                             {.OidKarty = p.PolFS.SkladKarta.Oid,
                             .Datum = p.PolFS.DokladFS.Datum,
                             .Sarza = p.Sarza,
                             .Prijem_mj = p.Prijem_mj,
                             .Vydaj_mj = p.Vydaj_mj}).ToList
        Else
            polStav = (From p In New XPQuery(Of tPolFS)(Uow) _
                Where p.DokladFS.ObdobieMesiac = obd And p.SkladKarta.Sklad.Oid = VlastnyEditObject.Sklad.Oid _
                    And p.DokladFS.DL = True _
                Select New PolAktMesiac With
                    {.OidKarty = p.SkladKarta.Oid,
                    .Datum = p.DokladFS.Datum,
                    .Prijem_mj = p.Prijem_mj,
                    .Vydaj_mj = p.Vydaj_mj}).ToList
            polStavSarza = (From p In New XPQuery(Of tPolFsSarza)(Uow) _
                Where p.PolFS.DokladFS.ObdobieMesiac = obd _
                    And p.PolFS.SkladKarta.Sklad.Oid = VlastnyEditObject.Sklad.Oid _
                    And p.PolFS.DokladFS.DL = True _
                Select New PolAktMesiac With
                    {.OidKarty = p.PolFS.SkladKarta.Oid,
                    .Datum = p.PolFS.DokladFS.Datum,
                    .Sarza = p.Sarza,
                    .Prijem_mj = p.Prijem_mj,
                    .Vydaj_mj = p.Vydaj_mj}).ToList
        End If

        ' One entry per batch stock row of the warehouse. The period stock is read by the built
        ' property name, e.g. "Stav03". The to-date stock is the previous period's stock plus
        ' batch movements up to DatumPehladu, or 0 when to-date printing is off. IIf evaluates
        ' both branches, so both reads and the helper call run either way.
        Dim boKartaStavSarze As List(Of InvPodkladSarze) = _
            (From sar In New XPQuery(Of tKartaStavSarza)(Uow) _
            Where sar.Karta.Sklad.Oid = VlastnyEditObject.Sklad.Oid _
            ).Select(Function(sar) New InvPodkladSarze With
            {
                .Oid = sar.Karta.Oid,
                .Expiracia = sar.Exspiracia,
                .Sarza = sar.Sarza,
                .Stav = sar.Stav,
                .StavObdo = CDec(sar.GetMemberValue("Stav" & obdS)),
                .StavKDatumu = CDec(IIf(VlastnyEditObject.TlacKuDatumu = True, CDec(sar.GetMemberValue("Stav" & obdmin)) + VratStavkDatumu3Sarze(sar.Karta.Oid, sar.Sarza, polStavSarza, VlastnyEditObject.DatumPehladu), 0))
            }).ToList

        Me.MainCollection = New XPCollectionSunDisplay(Uow, GetType(tTlacak))
        Dim cenaHladina As String = CInt(VlastnyEditObject.CenovaHladina).ToString
        Dim prehladSklUctu As Boolean = False
        ' Null-conditional access gives False when there is no edit object or no warehouse.
        Dim neviazanySklad As Boolean = If(VlastnyEditObject?.Sklad?.Neviazany, False)
        Dim NameCenaFinal As String
        ' Unbound warehouses take the card's own price column, others the catalog price; a price
        ' level of 2 gives "[CenaDph2Neviazana]" or "[Katalog.CenaDph2]".
        If neviazanySklad Then
            NameCenaFinal = $"[CenaDph{cenaHladina}Neviazana]"
        Else
            NameCenaFinal = $"[Katalog.CenaDph{cenaHladina}]"
        End If
        Dim view = New XpViewSun(Uow, GetType(tKarta))

        Dim nio As SortingCollection
        ' With numeric card numbers the view is sorted by Cislo here. The list sort below is
        ' skipped in that case, so this order is the default one.
        If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CislaKarietNumericke = True Then
            nio = New SortingCollection()
            nio.Add(New SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
            view.Sorting = nio
        End If

        ' Restricts the view to the selected warehouse and excludes two catalog character values.
        view.Criteria = CriteriaOperator.Parse("Katalog.Charakter <> ? And Katalog.Charakter <> ? And Sklad.Oid = ?" _
            , 30, 20, VlastnyEditObject.Sklad.Oid)

        ' Period-dependent columns are built from obdS and obdmin, and Cislo maps to CisloNum when
        ' card numbers are numeric.
        view.Properties.AddRange(New ViewProperty() _
          {New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True) _
            , New ViewProperty("Nazov", SortDirection.None, "[Katalog.Nazov]", False, True) _
            , New ViewProperty("Cislo", SortDirection.None, (IIf(Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CislaKarietNumericke = True, "[Katalog.CisloNum]", "[Katalog.Cislo]")).ToString, False, True) _
            , New ViewProperty("EAN", SortDirection.None, "[Katalog.EAN]", False, True) _
            , New ViewProperty("MJ", SortDirection.None, "[Katalog.MJ.Kod]", False, True) _
            , New ViewProperty("CenaPriemObdo", SortDirection.None, $"[Katalog.CenaPriem{obdS}]", False, True) _
            , New ViewProperty("Stav", SortDirection.None, "[Stav]", False, True) _
            , New ViewProperty("PlatnostKarty", SortDirection.None, "[PlatnostKarty]", False, True) _
            , New ViewProperty("StavObdo", SortDirection.None, $"[Stav{obdS}]", False, True) _
            , New ViewProperty("DisponibilnyStav", SortDirection.None, "[DisponibilnyStav]", False, True) _
            , New ViewProperty("StavMinObdo", SortDirection.None, $"[Stav{obdmin}]", False, True) _
            , New ViewProperty("VydajDenny", SortDirection.None, "[VydajDenny]", False, True) _
            , New ViewProperty("CenaDphObdo", SortDirection.None, NameCenaFinal, False, True) _
            , New ViewProperty("SkupinaOid", SortDirection.None, "[Katalog.KartaSkupina.Oid]", False, True) _
            , New ViewProperty("OznacX", SortDirection.None, "[OznacX]", False, True) _
            , New ViewProperty("OznacVx", SortDirection.None, "[OznacVx]", False, True) _
            , New ViewProperty("CharakterKar", SortDirection.None, "[Katalog.Charakter]", False, True) _
            , New ViewProperty("KatalogCislo", SortDirection.None, "[Katalog.KatalogoveCislo]", False, True) _
            , New ViewProperty("SkladovaPoziciaNazov", SortDirection.None, "[SkladovaPozicia.Nazov]", False, True) _
            , New ViewProperty("KartaSkupina", SortDirection.None, "[Katalog.KartaSkupina.Nazov]", False, True) _
            , New ViewProperty("HlavnyDodavatel", SortDirection.None, "[Katalog.HlavnyDodavatel.Organizacia.Nazov]", False, True)
          })

        Dim invetProdklad As InvPodklad
        Dim xPListInv As New List(Of InvPodklad)


        For Each viewRecord As ViewRecord In view
            invetProdklad = New InvPodklad
            invetProdklad.Oid = CType(viewRecord("Oid"), Guid)
            invetProdklad.Nazov = CStr(viewRecord("Nazov"))
            invetProdklad.Cislo = CStr(viewRecord("Cislo"))
            invetProdklad.EAN = CStr(viewRecord("EAN"))
            invetProdklad.MJ = CStr(viewRecord("MJ"))
            ' Each record becomes one report row, with Balenie fixed at 1 and both price fields
            ' taken from the period's average price.
            invetProdklad.Balenie = 1
            invetProdklad.CenaPriemerna = CDec(viewRecord("CenaPriemObdo"))
            invetProdklad.CenaPriemObdo = CDec(viewRecord("CenaPriemObdo"))
            invetProdklad.Stav = CDec(viewRecord("Stav"))
            invetProdklad.PlatnostKarty = CType(viewRecord("PlatnostKarty"), ePlatnostKarty)
            invetProdklad.StavObdo = CDec(viewRecord("StavObdo"))
            ' With to-date printing: previous period's stock plus movements up to DatumPehladu.
            ' For today or a later date, VydajDenny is also subtracted, e.g. 10 + 4 − 1 = 13.
            ' Without to-date printing the value is 0. Because IIf evaluates every branch,
            ' VratStavkDatumu3 runs twice per call here.
            invetProdklad.StavKDatumu = CDec(IIf(VlastnyEditObject.TlacKuDatumu = True,
                     (IIf(VlastnyEditObject.DatumPehladu.Date < Now.Date, CDec(viewRecord("StavMinObdo")) + VratStavkDatumu3(CType(viewRecord("Oid"), Guid), polStav, VlastnyEditObject.DatumPehladu),
                          (CDec(viewRecord("StavMinObdo")) + VratStavkDatumu3(CType(viewRecord("Oid"), Guid), polStav, VlastnyEditObject.DatumPehladu) - CDec(viewRecord("VydajDenny"))))), 0))

            ' Same quantity as StavKDatumu minus the reserved sum from dopSarza for this card,
            ' e.g. 13 − 5 = 8.
            invetProdklad.DisponibilnyStav = CDec(IIf(VlastnyEditObject.TlacKuDatumu = True,
                     (IIf(VlastnyEditObject.DatumPehladu.Date < Now.Date, CDec(viewRecord("StavMinObdo")) + VratStavkDatumu3(CType(viewRecord("Oid"), Guid), polStav, VlastnyEditObject.DatumPehladu),
                          (CDec(viewRecord("StavMinObdo")) + VratStavkDatumu3(CType(viewRecord("Oid"), Guid), polStav, VlastnyEditObject.DatumPehladu) - CDec(viewRecord("VydajDenny"))))), 0)) - getRezervovane(dopSarza, CType(viewRecord("Oid"), Guid))

            invetProdklad.VydajDenny = CDec(viewRecord("VydajDenny"))
            invetProdklad.CenaDphObdo = CDec(viewRecord("CenaDphObdo"))
            invetProdklad.SkupinaOid = CType(viewRecord("SkupinaOid"), Guid)
            invetProdklad.OznacX = CStr(viewRecord("OznacX"))
            invetProdklad.OznacVx = CStr(viewRecord("OznacVx"))
            invetProdklad.CharakterKar = CType(viewRecord("CharakterKar"), eCharakterKarty)
            invetProdklad.KatalogCislo = CStr(viewRecord("KatalogCislo"))
            invetProdklad.SkladCislo = VlastnyEditObject.Sklad.Cislo
            invetProdklad.KartaSkupina = CStr(viewRecord("KartaSkupina"))
            invetProdklad.HlavnyDodavatel = CStr(viewRecord("HlavnyDodavatel"))
            invetProdklad.SkladovaPoziciaNazov = CStr(viewRecord("SkladovaPoziciaNazov"))
            ' Batch rows are attached only when printing by batches; NuloveKarty is passed on to
            ' decide on zero-stock batches.
            invetProdklad.StavySarze = CType(IIf(VlastnyEditObject.PoSarziach = True, VratStavySarzeKDatumu(CType(viewRecord("Oid"), Guid), boKartaStavSarze, VlastnyEditObject.NuloveKarty), Nothing), List(Of InvPodkladSarze))

            xPListInv.Add(invetProdklad)
        Next
        ' Limits rows by the grid choice: OznacX "X" is the general mark, and OznacVx holding the
        ' current user's Id is the user's own mark. ZoznamVynechat keeps only the cards selected
        ' in panelKarta's grid.
        Select Case VlastnyEditObject.VyberZGridu
            Case eAkeZaznamyGridu.VybratOznac
                ' Option Compare Text makes the comparison with "X" case-insensitive; Contains is
                ' a substring test on OznacVx.
                xPListInv = xPListInv.Where(Function(x) x.OznacX = "X" AndAlso x.OznacVx IsNot Nothing _
                 AndAlso x.OznacVx.Contains(Uow.AplikaciaData.AktualnyUzivatel.Id)).ToList
            Case eAkeZaznamyGridu.VybratVsetko
                xPListInv = xPListInv.Where(Function(x) x.OznacX = "X" OrElse (x.OznacVx IsNot Nothing _
                 AndAlso x.OznacVx.Contains(Uow.AplikaciaData.AktualnyUzivatel.Id))).ToList
            Case eAkeZaznamyGridu.OznacVsetko
                xPListInv = xPListInv.Where(Function(x) x.OznacX = "X").ToList
            Case eAkeZaznamyGridu.OznacVybrat
                xPListInv = xPListInv.Where(Function(x) x.OznacVx IsNot Nothing AndAlso x.OznacVx.Contains(Uow.AplikaciaData.AktualnyUzivatel.Id)).ToList
            Case eAkeZaznamyGridu.ZoznamVynechat
                Dim zakaznikOid As New List(Of Guid)
                zakaznikOid = panelKarta.GridView.GetSelectedRows.Select(Function(r) CType(panelKarta.GridView.GetRow(r), XPObjectObneDor).Oid).ToList
                xPListInv = xPListInv.Where(Function(x) zakaznikOid.Contains(x.Oid)).ToList
        End Select

        ' Optional filter to a single goods group, compared by group Oid.
        If VlastnyEditObject.TovSkupina IsNot Nothing Then
            xPListInv = xPListInv.Where(Function(x) x.SkupinaOid = VlastnyEditObject.TovSkupina.Oid).ToList
        End If
        ' Consignment cards are dropped unless they were asked for.
        If VlastnyEditObject.KomisneKarty = False Then xPListInv = xPListInv.Where(Function(k) Not k.CharakterKar = eCharakterKarty.Komis).ToList

        Dim xPListIn1 = xPListInv.Where(Function(x) x.StavKDatumu <> 0).ToList
        Dim xPListIn2 = xPListInv.Where(Function(x) x.StavObdo <> 0).ToList
        Dim xPListIn3 = xPListInv.Where(Function(x) x.Stav <> 0).ToList

        ' The zero-stock filter checks the quantity that is printed: StavKDatumu for to-date
        ' printing, otherwise the period stock.
        If VlastnyEditObject.TlacKuDatumu Then
            If VlastnyEditObject.NuloveKarty = False Then xPListInv = xPListInv.Where(Function(n) n.StavKDatumu <> 0).ToList
        Else
            If VlastnyEditObject.NuloveKarty = False Then xPListInv = xPListInv.Where(Function(n) n.StavObdo <> 0).ToList
        End If
        Dim skPorovnavac As StringComparer = StringComparer.Create(New System.Globalization.CultureInfo("sk-SK"), True)

        ' By name uses an ordinal, case-insensitive order. By storage position, ties are broken by
        ' card number. Otherwise cards are sorted by number as text, but only when numbers are not
        ' numeric, since the view already sorted those.
        If VlastnyEditObject.Usporiadanie = eUsporiadanie.NazovTovaru Then
            xPListInv = xPListInv.OrderBy(Function(x) x.Nazov, StringComparer.OrdinalIgnoreCase).ToList
        ElseIf VlastnyEditObject.Usporiadanie = eUsporiadanie.SkladovaPoziciaNazov Then
            xPListInv = xPListInv.OrderBy(Function(x) x.SkladovaPoziciaNazov).ThenBy(Function(x) x.Cislo).ToList
        Else
            If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CislaKarietNumericke = False Then
                xPListInv = xPListInv.OrderBy(Function(x) x.Cislo).ToList
            End If
        End If

        Dim sumaNaklObdoMj = CDec(xPListInv.Select(Function(s) s).Sum(Function(x) x.CenaPriemObdo * x.StavKDatumu))
        Dim sumaNaklObdo = CDec(xPListInv.Select(Function(s) s).Sum(Function(x) x.CenaPriemObdo * x.StavObdo))
        Dim sumaNaklStav = CDec(xPListInv.Select(Function(s) s).Sum(Function(x) x.CenaPriemObdo * x.Stav))
        Dim sumaMnozstvaObdoMj = CDec(xPListInv.Select(Function(s) s).Sum(Function(x) x.StavKDatumu))
        Dim sumaMnozstvaObdo = CDec(xPListInv.Select(Function(s) s).Sum(Function(x) x.StavObdo))
        Dim sumaMnozstvaStav = CDec(xPListInv.Select(Function(s) s).Sum(Function(x) x.Stav))

        ' The report receives the prepared list, the report type, the layout name and the edit
        ' object as its parameter tag.
        oReportParObj = New ReportParObjEcoSun
        oReportParObj.BindingList = xPListInv
        Me.TypCollection = GetType(tTlacak)
        oReportParObj.typReportu = GetType(rptInvPodklad)
        oReportParObj.RozlozenieReportu = oTlacakTree.NazovRepxVlastne
        oReportParObj.ParamTagRep = VlastnyEditObject

        ' Puts back the application-wide stock date saved at the start; the checkbox is read again
        ' here, matching the condition under which it was changed.
        If BCheckEditDatum.Checked Then AplikaciaData.StavKDatumu = stavKDatumu
    End Sub

End Class


End Namespace

' Builds the row collection a print form hands to its report, picking the query by which
' print-kind flag is set and narrowing it with the form's date editors, check boxes and checked
' lists. Each filter is added to one XPO query over the unit of work lUow, and the query runs only
' at ToList or Count. The day, route and line prints first write their header values into
' parentTlacakParam.objtParametreReport. Depending on the kind, they then return notes, note items
' or newly built delivery rows.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakZoznamPohybovFADL
        ' s17g002fd: the rows the chosen report prints (MainCollection; its type is DajTypKolekcie's), as the other version's
        ' twin TlacakStatistika.DajKolekciu builds them for the same six print kinds: movement list = issued FA/DL documents of
        ' the period (kinds, organisations, premises, unpaid, marked, by date); order list = the grid's documents by the grid
        ' choice; FA/DL list, production and delivery = the delivery notes of the chosen day, route and line (items filtered
        ' by the chosen warehouses; per-line delivery = one tTlacakRozvozPoLinkach row per item, in delivery order).
        Private Function DajKolekciu() As XPCollectionSunDisplay
            ' An empty issue-document collection, returned as it is when none of the print-kind
            ' flags is set.
            Dim kolekcia = New XPCollectionSunDisplay(lUow, GetType(tDokladVE), False)

            If JeTlacZoznamuPohybovFADL Then
                ' Both bounds and f.Datum are cut to the day, so the range includes both end days
                ' whatever the time: with 1.3 to 31.3, a document dated 31.3 at 23:00 is included.
                Dim datumOd = CDate(EditDatumOd.EditValue).Date
                Dim datumDo = CDate(EditDatumDo.EditValue).Date
                Dim qDoklady As IQueryable(Of tDokladVE) = From f As tDokladVE In New XPQuery(Of tDokladVE)(lUow)
                                                          Where (f.FA = True OrElse f.DL = True) AndAlso f.Tpoh = eTpoh.VE _
                                                              AndAlso f.Datum.Date >= datumOd AndAlso f.Datum.Date <= datumDo
                ' The cash-register documents (type code 203/204) are left out on request.
                If VlastnyEditObject.NezobrazovatDokladyZeKasy = True Then
                    qDoklady = From f As tDokladVE In qDoklady Where Not f.Typ.Kod.StartsWith("203") AndAlso Not f.Typ.Kod.StartsWith("204")
                End If
                ' Any other choice adds nothing here, so both invoices and delivery notes stay in,
                ' as the base query allows either.
                Select Case VlastnyEditObject.VyberFADL
                    Case eVyberFADL.FA
                        qDoklady = From d As tDokladVE In qDoklady Where d.FA = True
                    Case eVyberFADL.DL
                        qDoklady = From d As tDokladVE In qDoklady Where d.DL = True
                End Select
                ' Nothing checked means no organisation filter, not an empty result; the same
                ' holds for premises below.
                Dim organizacie As List(Of Object) = CheckedComboEditOrganizacie.Properties.GetItems().GetCheckedValues()
                If organizacie.Count > 0 Then
                    qDoklady = From f As tDokladVE In qDoklady Where organizacie.Contains(f.Organizacia)
                End If
                Dim prevadzky As List(Of Object) = CheckedComboEditPrevadzky.Properties.GetItems().GetCheckedValues()
                If prevadzky.Count > 0 Then
                    ' When premises are checked, documents with no delivery address are dropped.
                    qDoklady = From f As tDokladVE In qDoklady Where f.AdresaDorucenia IsNot Nothing AndAlso prevadzky.Contains(f.AdresaDorucenia.Prevadzka)
                End If
                If BCheckEditIbaNeuhradene.Checked = True Then
                    ' A document with no saldo record counts as unpaid.
                    qDoklady = From f As tDokladVE In qDoklady Where f.Saldo Is Nothing OrElse Not f.Saldo.Uhradene
                End If
                If BCheckEditOznaceneX.Checked = True Then
                    qDoklady = From f As tDokladVE In qDoklady Where f.OznacX = "X"
                End If
                If BCheckEditZoraditPodlaDatumu.Checked = True Then
                    ' Without this option no ordering is applied here.
                    qDoklady = From f As tDokladVE In qDoklady Order By f.Datum
                End If
                ' The query runs here, with every filter chosen above.
                kolekcia.AddRange(qDoklady.ToList)
                Return kolekcia
            End If

            If JeTlacObjednavokDokladu Then
                kolekcia.AddRange(DajKartyFiltrovanePodlaVlastnehoVyberuZGridu(New XPQuery(Of tDokladVE)(lUow)).ToList)
                Return kolekcia
            End If

            ' All four day-based prints share one query: the delivery notes of the chosen day.
            If JeTlacZoznamuFADL OrElse JeTlacZadaniaDoVyroby OrElse JeTlacRozvozuPoLinkachSumarne OrElse JeTlacRozvozuPoLinkach Then
                Dim datumVyroby = DajZvolenyDatum()
                Dim rozvoz = DajZvolenyRozvoz()
                Dim linka = DajZvolenuLinku()
                Dim qDoklady As IQueryable(Of tDokladVE) = From d As tDokladVE In New XPQuery(Of tDokladVE)(lUow)
                                                          Where d.Datum.Date = datumVyroby AndAlso d.DL
                If rozvoz <> String.Empty Then qDoklady = From d As tDokladVE In qDoklady Where d.RozvozVarA = rozvoz
                If linka <> String.Empty Then qDoklady = From d As tDokladVE In qDoklady Where d.LinkaVarA = linka
                qDoklady = From d As tDokladVE In qDoklady Order By d.Organizacia.Nazov

                ' Set before the kinds split, so every one of the four prints gets the same
                ' header; Parameter4 runs its own count query over the filtered notes.
                parentTlacakParam.objtParametreReport.Parameter1 = datumVyroby.ToString("dd.MM.yyyy")
                parentTlacakParam.objtParametreReport.Parameter2 = If(rozvoz <> String.Empty, rozvoz, "Všetky")
                parentTlacakParam.objtParametreReport.Parameter3 = If(linka <> String.Empty, linka, "Všetky")
                parentTlacakParam.objtParametreReport.Parameter4 = qDoklady.Count.ToString()

                If JeTlacZoznamuFADL Then
                    kolekcia.AddRange(qDoklady.ToList)
                    Return kolekcia
                End If

                If JeTlacZadaniaDoVyroby OrElse JeTlacRozvozuPoLinkachSumarne Then
                    Dim polozky = New List(Of tPolFS)
                    For Each d In qDoklady
                        polozky.AddRange(d.Polozky.Cast(Of tPolFS)())
                    Next
                    ' Warehouses are filtered in memory after all items are loaded; items with no
                    ' stock card are dropped when warehouses are chosen.
                    If DajSuNejakeSkladyZvolene() Then
                        Dim sklady = DajZvoleneSkladyOid()
                        polozky = polozky.Where(Function(p) p.SkladKarta IsNot Nothing AndAlso sklady.Contains(p.SkladKarta.Sklad.Oid)).ToList()
                    End If
                    ' This collection is typed by tPolFS, so these two prints receive items, not
                    ' documents.
                    Dim kolekciaPol = New XPCollectionSunDisplay(lUow, GetType(tPolFS), False)
                    kolekciaPol.AddRange(polozky)
                    Return kolekciaPol
                End If

                ' per-line delivery: one row per item, in the notes' delivery order
                Dim riadky = New List(Of tTlacakRozvozPoLinkach)
                For Each d In (From x As tDokladVE In qDoklady Order By x.PoradieVarA).ToList
                    For Each pol As tPolFS In d.Polozky.Cast(Of tPolFS)()
                        ' A note with no items adds no rows.
                        Dim riadok = New tTlacakRozvozPoLinkach(lUow)
                        riadok.Poradie = d.PoradieVarA
                        riadok.OrganizaciaNazov = d.Organizacia?.Nazov
                        ' PrevadzkaCislo keeps its default when the note has no delivery address
                        ' or premises.
                        If d.AdresaDorucenia?.Prevadzka IsNot Nothing Then riadok.PrevadzkaCislo = d.AdresaDorucenia.Prevadzka.IdPrevadzky
                        riadok.CisloDL = d.Cislo.ToString
                        riadok.KatalogCislo = pol.Katalog?.Cislo
                        riadok.KatalogNazov = pol.Katalog?.Nazov
                        riadok.Mnozstvo = pol.Vydaj_mj
                        riadky.Add(riadok)
                    Next
                Next
                Dim kolekciaRozvoz = New XPCollectionSunDisplay(lUow, GetType(tTlacakRozvozPoLinkach), False)
                kolekciaRozvoz.AddRange(riadky)
                Return kolekciaRozvoz
            End If

            Return kolekcia
        End Function
    End Class
End Namespace

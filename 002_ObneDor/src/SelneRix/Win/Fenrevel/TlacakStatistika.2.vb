' Builds the data source for a report dialog from tDokladVE documents in the form's unit of work
' lUow, with the branch chosen by the mode flags. Each branch filters documents by date range,
' type, warehouse, organization or checkbox settings. Depending on the mode it returns the
' documents, their tPolFS items, or flattened tTlacakRozvozPoLinkach rows. Some branches also
' write header texts into parentTlacakParam.objtParametreReport parameters. The statistics,
' production and per-line route branches return their own collections, while the document-list
' branches add to the shared kolekcia.
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakStatistika
        Inherits TlacakSelneRix

        Private Function DajKolekciu() As XPCollectionSunDisplay
            ' kolekcia is returned by the document-list branches. A branch that produces items or
            ' rows returns a separate collection of that type instead.
            Dim kolekcia = New XPCollectionSunDisplay(lUow, GetType(tDokladVE), False)
            Dim Od = ""
            Dim sklady = ""
            Dim tlac = ""
            Dim typy = ""
            Dim titul = ""

            ' Statistics mode covers invoices (FA) in an inclusive date range. Comparing by .Date
            ' ignores the time, so with a range of 1.3 to 31.3 a document dated 31.3 at 15:00 is
            ' still included.
            If JeWelbenexStatistika Then
                Dim fkDoklady As IQueryable(Of tDokladVE)

                Dim DatumOd = CDate(EditDatumOd.EditValue).Date
                Dim DatumDo = CDate(EditDatumDo.EditValue).Date

                Od = "Od " & DatumOd.ToShortDateString() & " do " & DatumDo.ToShortDateString()
                parentTlacakParam.objtParametreReport.Parameter1 = Od

                ' Selected types are excluded here, not included: a document whose Typ.Oid is in
                ' the chosen list is dropped.
                If DajSuNejakeTypyZvolene() = True Then
                    Dim niektoreNOTTypy = DajZvoleneTypyOid()

                    Info.Cakaj(True, "1/5. Vyberám doklady a vylučujem niektoré typy ...")
                    fkDoklady = From f As tDokladVE In New XPQuery(Of tDokladVE)(lUow)
                                Where f.FA = True AndAlso (f.Datum.Date >= DatumOd.Date AndAlso f.Datum.Date <= DatumDo.Date) _
                                AndAlso Not niektoreNOTTypy.Contains(f.Typ.Oid)

                Else
                    fkDoklady = From f As tDokladVE In New XPQuery(Of tDokladVE)(lUow)
                                Where f.FA = True AndAlso f.Datum.Date >= DatumOd.Date AndAlso f.Datum.Date <= DatumDo.Date
                End If

                Dim statistikaDoklady = From d As tDokladVE In fkDoklady
                                        Where d.FA = True

                Dim kolekciaPolFS = New List(Of tPolFS)

                Info.Cakaj(True, "2/5. Vyberám položky ku hlavičkám")
                ' Items are read document by document through Polozky. The Cast requires every
                ' item to be a tPolFS, otherwise it throws InvalidCastException.
                For Each df In statistikaDoklady
                    kolekciaPolFS.AddRange(df.Polozky.Cast(Of tPolFS)().ToList())
                Next

                ' Warehouse filtering runs in memory on SkladKarta.Sklad.Oid. Parameter2 and
                ' Parameter3 are set only inside this block, so without selected warehouses they
                ' keep their previous values.
                If DajSuNejakeSkladyZvolene() = True Then
                    Info.Cakaj(True, "2/5. Vyberám sklady pre skladové položky")
                    Dim zvolenerSklady = DajZvoleneSkladyOid()

                    Info.Cakaj(True, "3/5. Vyberám položky podľa skladov")

                    kolekciaPolFS = kolekciaPolFS.Where(Function(f) zvolenerSklady.Contains(f.SkladKarta.Sklad.Oid)).ToList()

                    sklady = DajSklady()
                    typy = DajTypy()

                    Info.Cakaj(True, "4/5. Vytváram zostavu")

                    Me.parentTlacakParam.objtParametreReport.Parameter2 = typy
                    Me.parentTlacakParam.objtParametreReport.Parameter3 = sklady

                    ' Only this wait call passes False, and it is reached only when warehouses are
                    ' selected.
                    Info.Cakaj(False, "5/5. Zobrazím zostavu")

                End If

                ' Wraps the filtered item list in a display collection of tPolFS in the same unit
                ' of work, for the report to bind.
                Dim kolekciaPolFSC = New XPCollectionSunDisplay(lUow, GetType(tPolFS), False)
                kolekciaPolFSC.AddRange(kolekciaPolFS)

                Return kolekciaPolFSC
            End If

            ' The movement list takes invoices or delivery notes with Tpoh 200 whose date falls in
            ' the inclusive range.
            If JeTlacZoznamuPohybovFADL Then
                Dim DatumOd = CDate(EditDatumOd.EditValue).Date
                Dim DatumDo = CDate(EditDatumDo.EditValue).Date

                Dim listTechnikov As List(Of Object)

                Dim qDoklady As IQueryable(Of tDokladVE)

                ' With NezobrazovatDokladyZeKasy set, documents whose type code starts with "203"
                ' or "204" are left out.
                If VlastnyEditObject.NezobrazovatDokladyZeKasy = True Then
                    qDoklady = From f As tDokladVE In New XPQuery(Of tDokladVE)(lUow)
                               Where
                               (f.FA = True OrElse f.DL = True) _
                                   AndAlso f.Tpoh = 200 _
                                   AndAlso f.Datum.Date >= DatumOd.Date _
                                   AndAlso f.Datum.Date <= DatumDo.Date _
                                   AndAlso Not f.Typ.Kod.StartsWith("203") _
                                   AndAlso Not f.Typ.Kod.StartsWith("204")
                Else
                    qDoklady = From f As tDokladVE In New XPQuery(Of tDokladVE)(lUow)
                               Where
                               (f.FA = True OrElse f.DL = True) _
                                   AndAlso f.Tpoh = 200 _
                                   AndAlso f.Datum.Date >= DatumOd.Date _
                                   AndAlso f.Datum.Date <= DatumDo.Date
                End If

                ' FA or DL narrows to that kind of document. Any other VyberFADL value keeps both
                ' kinds.
                Select Case VlastnyEditObject.VyberFADL
                    Case eVyberFADL.FA
                        qDoklady = From d As tDokladVE In qDoklady Where d.FA = True
                    Case eVyberFADL.DL
                        qDoklady = From d As tDokladVE In qDoklady Where d.DL = True
                End Select

                listTechnikov = CheckedComboEditOrganizacie.Properties.GetItems().GetCheckedValues()

                ' When no organization is checked, the filter is skipped and all organizations
                ' stay in.
                If listTechnikov.Count > 0 Then
                    qDoklady = From f As tDokladVE In qDoklady Where listTechnikov.Contains(f.Organizacia)
                End If

                If BCheckEditIbaNeuhradene.Checked = True Then
                    ' A document counts as unpaid when it has no Saldo, or when its Saldo is not
                    ' marked Uhradene.
                    qDoklady = From f As tDokladVE In qDoklady Where f.Saldo Is Nothing OrElse Not f.Saldo.Uhradene
                End If

                If BCheckEditZoraditPodlaDatumu.Checked = True Then
                    qDoklady = From f As tDokladVE In qDoklady Order By f.Datum
                End If

                ' Nothing is returned here, so when JeTlacObjednavokDokladu is also set, its
                ' documents are appended to the same collection.
                kolekcia.AddRange(qDoklady.ToList)
            End If

            If JeTlacObjednavokDokladu = True Then
                Dim qDoklady = From k As tDokladVE In New XPQuery(Of tDokladVE)(lUow)

                ' The filtering for this mode is done entirely by
                ' DajKartyFiltrovanePodlaVlastnehoVyberuZGridu on the full document query.
                qDoklady = DajKartyFiltrovanePodlaVlastnehoVyberuZGridu(qDoklady)
                kolekcia.AddRange(qDoklady.ToList)
            End If

            ' These four modes share one base query: delivery notes on exactly the chosen
            ' production date, optionally narrowed by route and line, and sorted by organization
            ' name.
            If JeTlacZoznamuFADL = True OrElse JeTlacZadaniaDoVyroby = True OrElse JeTlacRozvozuPoLinkachSumarne = True OrElse JeTlacRozvozuPoLinkach = True Then

                Dim datumVyroby = DajZvolenyDatum()
                Dim rozvoz = DajZvolenyRozvoz()
                Dim linka = DajZvolenuLinku()

                Dim qDoklady = From d As tDokladVE In New XPQuery(Of tDokladVE)(lUow)
                               Where d.Datum.Date = datumVyroby _
                               AndAlso d.DL

                ' An empty route or line means no filter. The report parameters then show
                ' "Všetky".
                If rozvoz <> String.Empty Then
                    qDoklady = From d As tDokladVE In qDoklady Where d.RozvozVarA = rozvoz
                End If

                If linka <> String.Empty Then
                    qDoklady = From d As tDokladVE In qDoklady Where d.LinkaVarA = linka
                End If

                qDoklady = From d As tDokladVE In qDoklady Order By d.Organizacia.Nazov

                parentTlacakParam.objtParametreReport.Parameter1 = datumVyroby.ToString("dd.MM.yyyy")
                parentTlacakParam.objtParametreReport.Parameter2 = If(rozvoz <> String.Empty, rozvoz, "Všetky")
                parentTlacakParam.objtParametreReport.Parameter3 = If(linka <> String.Empty, linka, "Všetky")
                ' Count runs the query once just for this number, before the branches below
                ' enumerate it again.
                parentTlacakParam.objtParametreReport.Parameter4 = qDoklady.Count.ToString()

                If JeTlacZoznamuFADL = True Then
                    kolekcia.AddRange(qDoklady.ToList)
                ElseIf JeTlacZadaniaDoVyroby = True OrElse JeTlacRozvozuPoLinkachSumarne = True Then
                    Dim kolekciaVyroba = New List(Of tPolFS)

                    For Each f In qDoklady
                        kolekciaVyroba.AddRange(f.Polozky.Cast(Of tPolFS)().ToList())
                    Next

                    If DajSuNejakeSkladyZvolene() = True Then
                        Dim zvolenerSklady = DajZvoleneSkladyOid()

                        kolekciaVyroba = kolekciaVyroba.Where(Function(f) zvolenerSklady.Contains(f.SkladKarta.Sklad.Oid)).ToList()
                    End If

                    Dim kolekciaVyrobaC = New XPCollectionSunDisplay(lUow, GetType(tPolFS), False)
                    kolekciaVyrobaC.AddRange(kolekciaVyroba)
                    Return kolekciaVyrobaC
                ElseIf JeTlacRozvozuPoLinkach = True Then
                    Dim kolekciaRozvoz = New List(Of tTlacakRozvozPoLinkach)

                    ' Ordering by PoradieVarA puts the rows in delivery-sequence order for each
                    ' line.
                    qDoklady = From d As tDokladVE In qDoklady Order By d.PoradieVarA
                    Const KonstUpozornenieProgressBar = 600

                    Dim countZoSCislomRozvoz As Integer = qDoklady.Count()
                    Dim uKoef As Integer = 0
                    ' The progress bar appears only when the total item count over all documents
                    ' exceeds 600. For example, 20 documents with 40 items each gives 800 and
                    ' shows the bar, while 10 with 50 gives 500 and does not. The bar counts
                    ' documents, not items.
                    Dim uzPolozky As Boolean = (Aggregate d In qDoklady Select d.Polozky.Count Into Sum()) > KonstUpozornenieProgressBar

                    If uzPolozky = True Then AplikaciaWin.ProgressBarInit("Kombinujem údaje organizácií a kariet do tabuľky", countZoSCislomRozvoz)

                    For Each d In qDoklady
                        uKoef += 1
                        If uzPolozky = True Then AplikaciaWin.ProgressBarUpdate($"{d.Cislo} - {d.Organizacia.Nazov}", uKoef)

                        For Each pol As tPolFS In d.Polozky.Cast(Of tPolFS)().ToList
                            ' Each item becomes one row that repeats the header data of its
                            ' document: sequence, organization, establishment and delivery-note
                            ' number.
                            Dim radokRozvoz = New tTlacakRozvozPoLinkach(lUow)
                            radokRozvoz.Poradie = d.PoradieVarA
                            radokRozvoz.OrganizaciaNazov = d.Organizacia.Nazov

                            ' PrevadzkaCislo is filled only when the delivery address and its
                            ' establishment both exist; otherwise it keeps the default of the new
                            ' row.
                            If Not d.AdresaDorucenia?.Prevadzka Is Nothing Then radokRozvoz.PrevadzkaCislo = d.AdresaDorucenia.Prevadzka.IdPrevadzky
                            radokRozvoz.CisloDL = d.Cislo.ToString

                            radokRozvoz.KatalogCislo = pol.Katalog.Cislo
                            radokRozvoz.KatalogNazov = pol.Katalog.Nazov
                            radokRozvoz.Mnozstvo = pol.Vydaj_mj

                            kolekciaRozvoz.Add(radokRozvoz)

                        Next
                    Next

                    ' The bar is closed only when the same 600-item test opened it above.
                    If uzPolozky = True Then AplikaciaWin.ProgressBarClose()

                    Dim rozvozC = New XPCollectionSunDisplay(lUow, GetType(tTlacakRozvozPoLinkach), False)
                    rozvozC.AddRange(kolekciaRozvoz)
                    Return rozvozC

                End If

                ' Only the JeTlacZoznamuFADL case reaches this point, and it returns the documents
                ' gathered in kolekcia.
                Return kolekcia
            End If

            ' Reached when no branch returned earlier. This covers the document-list modes and the
            ' case where no flag is set, which gives an empty collection.
            Return kolekcia
        End Function

    End Class


End Namespace

' Schedules periodic inspections for equipment and follow-up trainings, and fills a new inspection
' with measurement and check rows taken from template records. For one inspection definition,
' PridajJednuPrehliadku walks the equipment's existing inspections. It copies the results of the
' latest dated match back onto the equipment, then creates at most one open inspection whose
' Termin is a base date plus the definition interval. The Kopiruj methods then take such an
' inspection and add rows filtered by equipment kind, numbering them from a caller-supplied offset
' and committing after every row. PridajSkolenie applies the same open-record and one-shot rules
' to trainings, creating the next one by copying the given training.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkcieVtz




    ''' <summary>
    ''' Returns the newly created inspection, already added to Zaznam.Prehliadky and committed, or
    ''' Nothing when nothing is generated. Zaznam is late-bound: it must expose DefiniciePrehliadok,
    ''' Prehliadky, Session, DatumVyroby and DatumZaradenia, and it must be assignable to
    ''' tZariadenie. The lEditObject parameter is not read by the shown code.
    ''' </summary>
    Private Shared Function PridajJednuPrehliadku(Zaznam As Object, lDefinicia As tDefiniciaPrehliadky, DajZodovedny As tUzivatel, lEditObject As tPrehliadka) As tPrehliadka

        Dim tmpPrehliadka As tPrehliadka = Nothing
        Dim Zariadenie As tZariadenie
        Dim DatumVyroby As Date, DatumZaradenia As Date
        Dim TypZariadeniaStr As String = Nothing
        Dim zadanie As String = String.Empty

        Dim Cislo As Integer, UdajVarSymbol

        ' Late-bound access: an equipment without a definitions collection never gets a generated
        ' inspection.
        If Zaznam.DefiniciePrehliadok Is Nothing Then Return tmpPrehliadka

        Zariadenie = Zaznam
        If Zariadenie Is Nothing Then Return tmpPrehliadka

        Dim UdajPrehliadky As enumUdajePrehliadky

        '' Určujem kvôli iným právam pre prehliadky ROV/ŽŃ (nie je to 4.alebo 5.tá verzia ako pri riziku)
        Dim iPravaRead As String = String.Empty
        Dim iPravaWrite As String = String.Empty
        Dim iPravaDelete As String = String.Empty

        Dim cnfPocetRevidovanychKusov As Integer
        Dim DruhPrehliadky As tDruhPrehliadky
        Dim VykonavatelPrehliadky As tVykonavatelPrehliadky
        Dim vtzInterval As Integer
        Dim vtzMierka As eMierka
        Dim vytvor As Boolean
        Dim DatumUkoncenia As Date
        Dim lPoslednaPrehliadka As tPrehliadka
        Dim TypAktivity As tTypAktivity
        ' The definition's Definicia and its executor must both exist, because the matching loop
        ' compares their Oids against every existing inspection.
        If lDefinicia.Definicia Is Nothing Then Return Nothing
        DruhPrehliadky = lDefinicia.Definicia.DruhPrehliadky
        VykonavatelPrehliadky = lDefinicia.Definicia.VykonavatelPrehliadky

        If lDefinicia.Definicia.VykonavatelPrehliadky Is Nothing Then
            Return Nothing
        End If
        vtzInterval = lDefinicia.Interval
        vtzMierka = lDefinicia.Mierka
        vytvor = True

        DatumUkoncenia = Nothing
        lPoslednaPrehliadka = Nothing
        TypAktivity = Nothing
        ' The activity type is looked up by a fixed name and is set as PlanAktivita only if the
        ' lookup returns something.
        TypAktivity = DatoveFunkcieEcosun.GetTypAktivityByNazov(Konstanty.STR_TypUlohyPrehliadkyVtz, CType(Zaznam.Session, UnitOfWorkEcoSun), True)

        For Each vprehl As tPrehliadka In Zaznam.Prehliadky

            'Nema definicie, a asi by vymazat
            If vprehl.DefiniciaPrehliadky Is Nothing Then Continue For

            ' Kind and executor fall back to the definition's values when the inspection has none.
            ' Both must end up non-null for the Oid comparison below.
            Dim vDruh As tDruhPrehliadky = vprehl.DruhPrehliadky
            If vDruh Is Nothing Then
                If vprehl.DefiniciaPrehliadky IsNot Nothing AndAlso vprehl.DefiniciaPrehliadky.Definicia IsNot Nothing Then
                    vDruh = vprehl.DefiniciaPrehliadky.Definicia.DruhPrehliadky
                End If
            End If

            Dim vVykonavatel As tVykonavatelPrehliadky = vprehl.VykonavatelPrehliadky
            If vVykonavatel Is Nothing Then
                If vprehl.DefiniciaPrehliadky IsNot Nothing AndAlso vprehl.DefiniciaPrehliadky.Definicia IsNot Nothing Then
                    vVykonavatel = vprehl.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky
                End If
            End If

            ' An inspection counts only when its kind, executor and definition all match by Oid.
            ' Because And is used rather than AndAlso, all three sides are evaluated.
            If vDruh.Oid = DruhPrehliadky.Oid And vVykonavatel.Oid = VykonavatelPrehliadky.Oid And vprehl.DefiniciaPrehliadky.Oid = lDefinicia.Oid Then
                ' An inspection with no date is still open. A single open match blocks generation,
                ' whatever dated inspections also exist.
                If vprehl.Datum = Nothing Then
                    '' Každá definovaná prehliadka a môže byť vygenerovaná len raz od konkrétneho dňa (až kým ju neuzavrem)
                    vytvor = False
                Else

                    '' Pozerám podľa poslednej prehliadky
                    If DatumUkoncenia < vprehl.Datum Then
                        ' DatumUkoncenia starts as Nothing (Date.MinValue), so the first dated
                        ' match always wins and later iterations keep only newer dates. The source
                        ' link keeps the latest inspection only if it is completed; if the latest
                        ' is unfinished, the link is Nothing.
                        DatumUkoncenia = vprehl.Datum
                        lPoslednaPrehliadka = If(vprehl.Dokoncene, vprehl, Nothing)

                        '---- Zadanie info z prehliadky na zariadenie 

                        vprehl.Zariadenie.Stav = vprehl.StavZariadenia
                        ' Only the first non-null sub-equipment link, in this order, receives the
                        ' state description and the suitability flag.
                        If vprehl.ZariadenieDraha IsNot Nothing Then
                            vprehl.ZariadenieDraha.PopisStavu = vprehl.PopisStavu
                            vprehl.ZariadenieDraha.VyhovujePrevadzke = vprehl.VyhovujePrevadzke
                        ElseIf vprehl.PoziarnyUzaver IsNot Nothing Then
                            vprehl.PoziarnyUzaver.PopisStavu = vprehl.PopisStavu
                            vprehl.PoziarnyUzaver.VyhovujePrevadzke = vprehl.VyhovujePrevadzke
                        ElseIf vprehl.ZariadenieElektricke IsNot Nothing Then
                            vprehl.ZariadenieElektricke.PopisStavu = vprehl.PopisStavu
                            vprehl.ZariadenieElektricke.VyhovujePrevadzke = vprehl.VyhovujePrevadzke
                        ElseIf vprehl.ZariadenieHydrant IsNot Nothing Then
                            vprehl.ZariadenieHydrant.StavHadica = vprehl.StavZarHadica
                            vprehl.ZariadenieHydrant.StavPrudnica = vprehl.StavZarPrudnica
                            vprehl.ZariadenieHydrant.PopisStavu = vprehl.PopisStavu
                            ' A hydrant suits operation only if the general, hose and nozzle flags
                            ' are all true. A failed hose alone makes it False.
                            If vprehl.VyhovujePrevadzke And vprehl.VyhovujeHadica And vprehl.VyhovujePrudnica Then
                                vprehl.ZariadenieHydrant.VyhovujePrevadzke = True
                            Else
                                vprehl.ZariadenieHydrant.VyhovujePrevadzke = False
                            End If
                        ElseIf vprehl.ZariadenieNezaradene IsNot Nothing Then
                            vprehl.ZariadenieNezaradene.PopisStavu = vprehl.PopisStavu
                            vprehl.ZariadenieNezaradene.VyhovujePrevadzke = vprehl.VyhovujePrevadzke
                        ElseIf vprehl.ZariadeniePHP IsNot Nothing Then
                            vprehl.ZariadeniePHP.PopisStavu = vprehl.PopisStavu
                            vprehl.ZariadeniePHP.VyhovujePrevadzke = vprehl.VyhovujePrevadzke
                        ElseIf vprehl.ZariadeniePlynove IsNot Nothing Then
                            vprehl.ZariadeniePlynove.PopisStavu = vprehl.PopisStavu
                            vprehl.ZariadeniePlynove.VyhovujePrevadzke = vprehl.VyhovujePrevadzke
                        ElseIf vprehl.ZariadenieTlakove IsNot Nothing Then
                            vprehl.ZariadenieTlakove.PopisStavu = vprehl.PopisStavu
                            vprehl.ZariadenieTlakove.VyhovujePrevadzke = vprehl.VyhovujePrevadzke
                        ElseIf vprehl.ZariadenieZdvihacie IsNot Nothing Then
                            vprehl.ZariadenieZdvihacie.PopisStavu = vprehl.PopisStavu
                            vprehl.ZariadenieZdvihacie.VyhovujePrevadzke = vprehl.VyhovujePrevadzke
                        End If

                        ' Rights come from the latest inspection, but an empty value there does
                        ' not overwrite a value taken earlier from an older match.
                        If Not String.IsNullOrEmpty(vprehl.iPravaRead) Then iPravaRead = vprehl.iPravaRead
                        If Not String.IsNullOrEmpty(vprehl.iPravaWrite) Then iPravaWrite = vprehl.iPravaWrite
                        If Not String.IsNullOrEmpty(vprehl.iPravaDelete) Then iPravaDelete = vprehl.iPravaDelete
                        ' For an Integer, comparing with Nothing is comparing with 0, so a zero
                        ' count is not copied.
                        If vprehl.PocetRevidovanychKusov <> Nothing Then cnfPocetRevidovanychKusov = vprehl.PocetRevidovanychKusov

                    End If

                End If

            End If

        Next
        '' Ak bola uz vygenerovana tak zoberem iba datum posledne vykonanej a pridam k tej intervaly (mierky)

        If vytvor And DatumUkoncenia <> Nothing And vtzInterval = 0 Then
            vytvor = False
        End If

        If vytvor Then

            ' The new inspection lives in the equipment's own unit of work, which is committed at
            ' the end.
            tmpPrehliadka = New tPrehliadka(CType(Zaznam.Session, UnitOfWorkEcoSun))
            tmpPrehliadka.DefiniciaPrehliadky = lDefinicia

            tmpPrehliadka.Zodpovedny = DajZodovedny

            ' Points to the latest completed inspection, or Nothing for a first inspection or when
            ' the latest one is unfinished.
            tmpPrehliadka.VygenerovanaZPrehliadky = lPoslednaPrehliadka

            If TypAktivity IsNot Nothing Then tmpPrehliadka.PlanAktivita = TypAktivity

            '' Až pri tvorbe novej prehliadky priradujem Práva
            '' Každou prehliadkou sa vytvori a prehliadka ma odkaz na ktoru definiciu sa vytvorila 

            For Cislo = 1 To 6
                ' The task text is assembled from up to six global settings named
                ' VtzNazovPrehliadky1 to VtzNazovPrehliadky6. Each setting selects one part to
                ' append; slots without a value are skipped.
                UdajVarSymbol = CType(Zariadenie.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.GetMemberValue("VtzNazovPrehliadky" & Cislo.ToString())
                If DataSpolFun.MaHodnotu(UdajVarSymbol) Then
                    UdajPrehliadky = CType(UdajVarSymbol, enumUdajePrehliadky)

                    Select Case UdajPrehliadky
                        Case enumUdajePrehliadky.Prehliadka
                            zadanie = zadanie & "Prehliadka"
                        Case enumUdajePrehliadky.Druh_VTZ
                            If Zariadenie IsNot Nothing Then
                                zadanie = zadanie & Zariadenie.DruhVtz.ToString()
                            End If

                        Case enumUdajePrehliadky.Druh_prehliadky
                            If DruhPrehliadky.Nazov IsNot Nothing Then zadanie = zadanie & DruhPrehliadky.Nazov.Trim()
                        Case enumUdajePrehliadky.Vykonávateľ_prehliadky
                            If VykonavatelPrehliadky.Vykonavatel IsNot Nothing Then zadanie = zadanie & VykonavatelPrehliadky.Vykonavatel.Trim()

                        Case enumUdajePrehliadky.Evidenčné_číslo_zariadenia
                            If Zariadenie IsNot Nothing Then zadanie = zadanie & Zariadenie.EvidencneCislo
                        Case enumUdajePrehliadky.Názov_zariadenia
                            If Zariadenie IsNot Nothing Then zadanie = zadanie & Zariadenie.Nazov
                        Case enumUdajePrehliadky.Organizácia
                            If Zariadenie IsNot Nothing AndAlso Zariadenie.Organizacia IsNot Nothing Then zadanie = zadanie & Zariadenie.Organizacia.Nazov
                    End Select

                    ' A separator follows every non-zero part except slot 6. For example, if slot
                    ' 1 is Prehliadka, slot 2 is Druh_prehliadky and the others are empty, the
                    ' text is "Prehliadka", separator, kind name, separator.
                    If UdajPrehliadky <> 0 AndAlso Not Cislo = 6 Then
                        zadanie = zadanie & CType(Zariadenie.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzOddelovacUdajov
                    End If

                End If

            Next
            tmpPrehliadka.Zadanie = zadanie
            tmpPrehliadka.Zariadenie = Zariadenie

            ' Both organization fields take the equipment's organization, so a calendar entry
            ' carries the object's organization.
            tmpPrehliadka.Organizacia = Zariadenie.Organizacia
            '' Pri vygenerovaní v kalendári organizácia prehliadky by mala byť organizácia objektu
            tmpPrehliadka.OrganizaciaPrehliadky = Zariadenie.Organizacia
            tmpPrehliadka.Prevadzka = Zariadenie.Prevadzka

            '' Pri vytvorení novej prehliadky dať dátum Termínu

            If DatumUkoncenia <> Nothing Then
                ' A follow-up inspection is due vtzInterval units of vtzMierka after the latest
                ' dated match, whether or not that match was completed.
                tmpPrehliadka.Termin = PridajIntervalPodlaMierky(DatumUkoncenia, vtzInterval, vtzMierka)
            Else
                ' A first inspection is based on the production date or the commissioning date, as
                ' GenerujPodla on the definition selects.
                If tmpPrehliadka.DefiniciaPrehliadky.Definicia.GenerujPodla = EnumGenerujPodla.výroby Then
                    DatumVyroby = Zaznam.DatumVyroby
                    tmpPrehliadka.Termin = PridajIntervalPodlaMierky(DatumVyroby, vtzInterval, vtzMierka)
                Else
                    DatumZaradenia = Zaznam.DatumZaradenia
                    tmpPrehliadka.Termin = PridajIntervalPodlaMierky(DatumZaradenia, vtzInterval, vtzMierka)
                End If
            End If

            With CType(Zariadenie.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel

                ' Reminder and calendar options come from the user settings, not the global ones.
                Dim jePripomienka = .VtzPrehliadkyPripomienky
                Dim pripDni = .VtzPrehliadkyPripPocDniPred

                If jePripomienka Then
                    tmpPrehliadka.JePripomienka = jePripomienka
                    tmpPrehliadka.Pripomienka = zadanie
                    ' A positive day count moves the reminder before Termin; for example, 14 gives
                    ' Termin minus 14 days. With 0 or a negative value, PripomienkaTermin is left
                    ' unset.
                    If pripDni > 0 Then
                        pripDni = pripDni * -1

                        tmpPrehliadka.PripomienkaTermin = tmpPrehliadka.Termin.AddDays(pripDni)

                    End If
                End If

                ' When enabled, the inspection appears in the calendar as an all-day entry.
                If .VtzPrehliadkyVKalendari Then
                    tmpPrehliadka.Kalendar = True
                    tmpPrehliadka.CelyDen = True
                End If

            End With

            ' Rights are set only when the loop found non-empty values. The piece count is always
            ' set, and is 0 when none was found.
            If Not String.IsNullOrEmpty(iPravaRead) Then tmpPrehliadka.iPravaRead = iPravaRead
            If Not String.IsNullOrEmpty(iPravaWrite) Then tmpPrehliadka.iPravaWrite = iPravaWrite
            If Not String.IsNullOrEmpty(iPravaDelete) Then tmpPrehliadka.iPravaDelete = iPravaDelete
            tmpPrehliadka.PocetRevidovanychKusov = cnfPocetRevidovanychKusov

            ' This is the only commit in this method. The equipment state written during the loop
            ' is therefore persisted only when a new inspection is actually created.
            Zaznam.Prehliadky.Add(tmpPrehliadka)

            Zaznam.Save()
            CType(Zaznam.Session, UnitOfWorkSun).CommitChanges()

        End If
        Return tmpPrehliadka

    End Function

    ''' <summary>
    ''' Maps an equipment kind to the name of the matching property. Any kind not listed falls back
    ''' to ZariadenieElektricke.
    ''' </summary>
    Public Shared Function VratMenoStlpca(druhVtz As EnumDruhVTZ) As String
        Dim vratMeno As String = "ZariadenieElektricke"
        Select Case druhVtz
            Case EnumDruhVTZ.Elektrické
                vratMeno = "ZariadenieElektricke"
            Case EnumDruhVTZ.Zdvíhacie
                vratMeno = "ZariadenieZdvihacie"
            Case EnumDruhVTZ.Tlakové
                vratMeno = "ZariadenieTlakove"
            Case EnumDruhVTZ.Plynové
                vratMeno = "ZariadeniePlynove"
            Case EnumDruhVTZ.Dráha
                vratMeno = "ZariadenieDraha"
            Case EnumDruhVTZ.PHP
                vratMeno = "ZariadeniePHP"
            Case EnumDruhVTZ.Uzavery
                vratMeno = "PoziarnyUzaver"
            Case EnumDruhVTZ.Hydrant
                vratMeno = "ZariadenieHydrant"
            Case EnumDruhVTZ.Nezaradené
                vratMeno = "ZariadenieNezaradene"
            Case EnumDruhVTZ.Kalibrácia
                vratMeno = "ZariadenieKalibracia"
        End Select
        Return vratMeno
    End Function


    ''' <summary>
    ''' Copies template measurements (tMeranie) that match the equipment kind and measurement kind,
    ''' and are flagged KopirovatNaPrehliadky, into tMeranieVelicina rows on the inspection. When
    ''' lPolozkaZariadenia is given, the rows belong to that item instead of the equipment.
    ''' </summary>
    Public Shared Sub KopirujMeraniaNaPrehliadku(lAktualneZariadenie As tZariadenie, lAktualnaPrehliadka As tPrehliadka,
                                           lPolozkaZariadenia As tVtzPolozkaZariadenia, polozkaCislo As Integer)

        Dim novaHodnota As tMeranieVelicina
        Dim lPoradieRiadku As Integer
        Dim lDruhMerania As tDruhMerania
        Dim lMeraniaList As XPCollectionSun

        If lAktualnaPrehliadka Is Nothing Then Exit Sub

        Dim druhVtz = lAktualneZariadenie.DruhVtz
        ' The measurement kind of the item takes precedence over the equipment's own kind.
        If lPolozkaZariadenia IsNot Nothing Then
            lDruhMerania = lPolozkaZariadenia.DruhMerania
        Else
            lDruhMerania = lAktualneZariadenie.DruhMerania
        End If


        ' Electrical equipment is filtered by its electrical type as well. This requires DruhVtz
        ' Elektrické to imply that the object is a tVtzZariadenieElektricke, or the cast fails.
        If druhVtz = EnumDruhVTZ.Elektrické Then
            lMeraniaList = New XPCollectionSun(lAktualneZariadenie.Session, GetType(tMeranie),
                                        CriteriaOperator.Parse("DruhVtz = ? And TypZariadeniaElektricke = ? And DruhMerania = ?",
                                        druhVtz, CType(lAktualneZariadenie, tVtzZariadenieElektricke).TypZariadeniaElektricke, lDruhMerania)
                                       )
        Else
            lMeraniaList = New XPCollectionSun(lAktualneZariadenie.Session, GetType(tMeranie),
                                        CriteriaOperator.Parse("DruhVtz = ? And DruhMerania = ?",
                                        druhVtz, lDruhMerania))
        End If


        '' Pri opakovaní sa nastavuje poradie

        lPoradieRiadku = polozkaCislo
        ' No sorting is set, so rows follow the order in which the collection returns templates.
        For Each vMeranie As tMeranie In lMeraniaList
            If vMeranie.KopirovatNaPrehliadky Then
                novaHodnota = New tMeranieVelicina(CType(lAktualneZariadenie.Session, UnitOfWorkEcoSun))

                ' Numbering starts right after the offset. With polozkaCislo 20, the copied rows
                ' get 21, 22 and so on.
                lPoradieRiadku += 1
                novaHodnota.iPoradieRiadku = lPoradieRiadku
                novaHodnota.Nazov = vMeranie.Nazov
                novaHodnota.Skratka = vMeranie.Skratka
                novaHodnota.Hodnota = vMeranie.Hodnota
                novaHodnota.MernaJednotka = vMeranie.MernaJednotka

                novaHodnota.Prehliadka = lAktualnaPrehliadka

                If lPolozkaZariadenia Is Nothing Then
                    novaHodnota.Zariadenie = lAktualneZariadenie
                Else
                    novaHodnota.Zariadenie = lPolozkaZariadenia
                End If

                lAktualnaPrehliadka.Veliciny.Add(novaHodnota)
                ' Every row is committed on its own, so a failure partway leaves the rows already
                ' added in place.
                lAktualnaPrehliadka.SaveAndCommit()

            End If
        Next


    End Sub

    ''' <summary>
    ''' Copies measurements item by item in CisloPolozky order. Each item receives a numbering block
    ''' of i*10.
    ''' </summary>
    Public Shared Sub KopirujMeraniaZPoloziekNaPrehliadku(lAktualneZariadenie As tZariadenie, lAktualnaPrehliadka As tPrehliadka)

        Dim lZoznamPoloziek As XPCollectionSun = Nothing
        Dim i As Integer = 0


        If lAktualnaPrehliadka Is Nothing Then Exit Sub

        Dim srt As New SortingCollection()
        srt.Add(New SortProperty("CisloPolozky", DB.SortingDirection.Ascending))


        lZoznamPoloziek = lAktualneZariadenie.Polozky
        ' An equipment without items gets no rows here; this method does not fall back to
        ' equipment-level measurements.
        If lZoznamPoloziek IsNot Nothing AndAlso lZoznamPoloziek.Count > 0 Then

            lZoznamPoloziek.Sorting = srt

            For Each lPolozkaZariadenia As tVtzPolozkaZariadenia In lZoznamPoloziek
                i += 1
                ' The second item starts at offset 20, so its rows are 21, 22 and so on. More than
                ' nine rows for one item run into the next item's block.
                KopirujMeraniaNaPrehliadku(lAktualneZariadenie, lAktualnaPrehliadka, lPolozkaZariadenia, (i * 10))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Creates one tMeranieRozvadzaca row for each switchboard item, iterated in Cislo order, with
    ''' preset values depending on the item type.
    ''' </summary>
    Public Shared Sub KopirujMeraniaZPoloziekRozvadzacaNaPrehliadku(lElektrickeZariadenie As tVtzZariadenieElektricke, lAktualnaPrehliadka As tPrehliadka)

        Dim lZoznamPoloziek As XPCollectionSun = Nothing
        Dim novaHodnota As tMeranieRozvadzaca


        If lAktualnaPrehliadka Is Nothing Then Exit Sub

        Dim srt As New SortingCollection()
        srt.Add(New SortProperty("Cislo", DB.SortingDirection.Ascending))

        lZoznamPoloziek = lElektrickeZariadenie.PolozkyRozvadzaca
        ' Requires more than one item, so a switchboard with exactly one item gets no rows.
        If lZoznamPoloziek IsNot Nothing AndAlso lZoznamPoloziek.Count > 1 Then
            lZoznamPoloziek.Sorting = srt

            For Each lPolozkaRozvadzaca As tVtzPolozkaRozvadzaca In lZoznamPoloziek
                novaHodnota = New tMeranieRozvadzaca(CType(lElektrickeZariadenie.Session, UnitOfWorkEcoSun))

                ' The row order is copied from the item's Poradie, not from the Cislo sort
                ' position.
                novaHodnota.Poradie = lPolozkaRozvadzaca.Poradie
                novaHodnota.PolozkaRozvadzaca = lPolozkaRozvadzaca
                ' Breakers and combined devices get preset values of 1000 and 0.5. The
                ' residual-current types get 24 and 7.2, so a combined device receives all four
                ' values.
                If lPolozkaRozvadzaca.DruhPolozkyRozvadzaca = EnumDruhPolozkyRozvadzaca.Istič Or
                        lPolozkaRozvadzaca.DruhPolozkyRozvadzaca = EnumDruhPolozkyRozvadzaca.Prúdový_chránič_s_ističom Then
                    novaHodnota.IzolacnyOdpor = 1000
                    novaHodnota.ImpedanciaVypSlucky = 0.5D
                End If

                If lPolozkaRozvadzaca.DruhPolozkyRozvadzaca = EnumDruhPolozkyRozvadzaca.Prúdový_chránič Or
                        lPolozkaRozvadzaca.DruhPolozkyRozvadzaca = EnumDruhPolozkyRozvadzaca.Prúdový_chránič_s_ističom Then
                    novaHodnota.VypinaciPrud = 24
                    novaHodnota.CasVypnutia = 7.2D
                End If

                lAktualnaPrehliadka.MeraniaRozvadzaca.Add(novaHodnota)
                lAktualnaPrehliadka.SaveAndCommit()

            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds one check row for every check type that matches the equipment kind and the
    ''' revision-report category of the definition's group. Checks are sorted by group code and then
    ''' by check code, and numbered from polozkaCislo+1.
    ''' </summary>
    Public Shared Sub KopirujKontrolyNaPrehliadku(lAktualneZariadenie As tZariadenie, lAktualnaPrehliadka As tPrehliadka,
                                            lPolozkaZariadenia As tVtzPolozkaZariadenia, polozkaCislo As Integer)

        Dim srt As New SortingCollection()
        Dim novaKontrola As tKontrola
        Dim lPoradieRiadku As Integer = 0
        Dim lDruhKontroly As tDruhKontroly
        Dim lKontrolyList As XPCollectionSun

        If lAktualnaPrehliadka Is Nothing Then Exit Sub

        '' vyplnenie hodnoty aby to slo rychlejsie 
        Dim druhVtz = lAktualneZariadenie.DruhVtz
        ' The whole chain from the definition through Definicia and SkupinaVtz to its category
        ' must exist; otherwise the method returns without adding anything.
        If lAktualnaPrehliadka.DefiniciaPrehliadky Is Nothing OrElse lAktualnaPrehliadka.DefiniciaPrehliadky.Definicia Is Nothing OrElse lAktualnaPrehliadka.DefiniciaPrehliadky.Definicia.SkupinaVtz Is Nothing Then Exit Sub
        Dim lKategoriaReviznejSpravy As tCisKategoriaReviznejSpravy = lAktualnaPrehliadka.DefiniciaPrehliadky.Definicia.SkupinaVtz.KategReviznejSpravy
        If lKategoriaReviznejSpravy Is Nothing Then Exit Sub

        lKontrolyList = New XPCollectionSun(lAktualneZariadenie.Session, GetType(tDruhKontroly),
                                        CriteriaOperator.Parse("DruhVtz = ? And KategReviznejSpravy = ?",
                                        druhVtz, lKategoriaReviznejSpravy))


        srt.Add(New SortProperty("SkupinaKontrol.Kod", DB.SortingDirection.Ascending))
        srt.Add(New SortProperty("KodKontroly", DB.SortingDirection.Ascending))

        lKontrolyList.Sorting = srt

        lPoradieRiadku = polozkaCislo
        For Each lDruhKontroly In lKontrolyList
            novaKontrola = New tKontrola(CType(lAktualneZariadenie.Session, UnitOfWorkEcoSun))

            lPoradieRiadku += 1
            novaKontrola.iPoradieRiadku = lPoradieRiadku
            novaKontrola.DruhKontroly = lDruhKontroly
            novaKontrola.PopisKontroly = lDruhKontroly.PopisKontroly
            ' Every new check starts with a positive result, to be changed during the inspection.
            novaKontrola.VysledokJePozitivny = True
            novaKontrola.VysledokJeNegativny = False
            novaKontrola.Prehliadka = lAktualnaPrehliadka
            If lPolozkaZariadenia Is Nothing Then
                novaKontrola.Zariadenie = lAktualneZariadenie
            Else
                novaKontrola.Zariadenie = lPolozkaZariadenia
            End If

            lAktualnaPrehliadka.Kontroly.Add(novaKontrola)

            ' As with the measurements, every check is committed on its own.
            lAktualnaPrehliadka.SaveAndCommit()

        Next

    End Sub


    ''' <summary>
    ''' Creates the next training of the same type for the same organization (or for no
    ''' organization), following the rules used for inspections. An undated training blocks
    ''' creation, and an interval of 0 allows no follow-up once a dated training exists.
    ''' </summary>
    Public Shared Sub PridajSkolenie(lSkolenie As tSkolenie)
        Dim Allow As Boolean
        Dim StartDate As DateTime, PosledneSkolenie As DateTime
        Dim Interval As Integer


        Dim TypAktivity As tTypAktivity
        If lSkolenie.TypSkolenia Is Nothing Then Exit Sub
        StartDate = lSkolenie.Datum
        Allow = True
        PosledneSkolenie = Nothing
        Interval = lSkolenie.TypSkolenia.LehotaSkolenia
        TypAktivity = Nothing
        TypAktivity = DatoveFunkcieEcosun.GetTypAktivityByNazov(Konstanty.STR_TypUlohySkolenieVtz, CType(lSkolenie.Session, UnitOfWorkEcoSun), True)

        Dim CheckXpc As New XPCollectionSun(Of tSkolenie)(lSkolenie.Session)
        If lSkolenie.Organizacia IsNot Nothing Then
            ' Trainings without an organization are matched only against other trainings without
            ' one.
            CheckXpc.Criteria = CriteriaOperator.Parse("Organizacia.Oid = ? And TypSkolenia.Oid = ?", lSkolenie.Organizacia.Oid,
                                                       lSkolenie.TypSkolenia.Oid)
        Else
            CheckXpc.Criteria = CriteriaOperator.Parse("isnull(Organizacia) And TypSkolenia.Oid = ?", lSkolenie.TypSkolenia.Oid)
        End If

        For Each vSkolenie As tSkolenie In CheckXpc
            '' Find the last one
            If vSkolenie.TypSkolenia Is lSkolenie.TypSkolenia Then
                If vSkolenie.Datum = Nothing Then
                    Allow = False
                Else
                    If PosledneSkolenie < vSkolenie.Datum Then
                        PosledneSkolenie = vSkolenie.Datum
                    End If
                End If
            End If

        Next


        ' Example: with LehotaSkolenia 0 and any dated training present, nothing is created.
        If Allow And PosledneSkolenie <> Nothing And Interval = 0 Then Allow = False

        If Allow Then

            With lSkolenie
                Dim tmpCopy As New CopyXPOHelper(.Uow, .Uow)

                ' The copy is made within the same unit of work as the source training.
                Dim tmpSkolenie = tmpCopy.Copy(Of tSkolenie)(lSkolenie)
                ' The due date is the passed training's Datum plus Interval months, not the latest
                ' date found in the loop.
                tmpSkolenie.Termin = tmpSkolenie.Datum.AddMonths(Interval)
                ' Clearing Datum and Dokoncene makes the copy open, so it blocks another follow-up
                ' until it gets a date.
                tmpSkolenie.Datum = Nothing
                tmpSkolenie.Dokoncene = False
                Dim cnfTyp As tNastaveniaEcoSunUzivatel = CType(.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel
                Dim jePripomienka = cnfTyp.VtzSkoleniaPripomienky
                ' A positive day count sets the reminder that many days before Termin, and the
                ' reminder text is the copied Zadanie.
                Dim pripDni = cnfTyp.VtzSkoleniaPripPocDniPred
                If jePripomienka Then
                    tmpSkolenie.JePripomienka = jePripomienka
                    tmpSkolenie.Pripomienka = tmpSkolenie.Zadanie
                    If pripDni > 0 Then
                        pripDni = pripDni * -1
                        tmpSkolenie.PripomienkaTermin = tmpSkolenie.Termin.AddDays(pripDni)
                    End If
                End If
                ' Calendar placement for trainings is controlled by the inspection calendar
                ' setting.
                If cnfTyp.VtzPrehliadkyVKalendari Then
                    tmpSkolenie.Kalendar = True
                    tmpSkolenie.CelyDen = True
                End If
                ' Commits the unit of work, which also saves every other pending change in it.
                tmpSkolenie.Uow.CommitChanges()
            End With

        End If

    End Sub

End Class

' Loads catalog records for inspection definitions, check groups and check types from XML files
' through an XPO unit of work, creating a record only when a lookup by its key fields finds none.
' It also shifts a date by an interval in a given scale and copies measurements onto an
' inspection, either from the latest finished inspection of the same kind or from the device's
' defaults. Finally, it relinks a device's inspections to the device's inspection definitions and
' then adds inspections per definition. The XML loaders all walk the child elements of the
' document root and resolve references by code or name.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data.Consts
Imports ObneDor.EcoSun.Data.Konstanty
Imports ObneDor.Fw.Data
Partial Public Class DatoveFunkcieVtz


    ''' <summary>
    ''' One unit of work serves the whole file and is committed only after the loop, so an exception
    ''' on any row leaves nothing persisted. A row is used only when its group, inspection kind and
    ''' performer all resolve; otherwise it is skipped silently. For electric devices the group and
    ''' the definition are also keyed by the device type.
    ''' </summary>
    Public Shared Sub NaplnCisDefiniciePrehliadky(ByVal lAplikaciaData As AplikaciaData, FileNameX As String, lDruhVTZ As EnumDruhVTZ)
        Dim lUnitOfWork As New UnitOfWorkEcoSun(lAplikaciaData)
        Dim objDoc As New Xml.XmlDocument
        Dim objItem As Xml.XmlNode
        Dim lCisDefiniciePrehliadky As tCisDefiniciePrehliadky
        Dim lSkupinaVTZ As tSkupinaVtz
        Dim lDruhPrehliadky As tDruhPrehliadky
        Dim lVykonavatelPrehliadky As tVykonavatelPrehliadky

        objDoc.Load(FileNameX)
        For Each objItem In objDoc.DocumentElement.ChildNodes
            ' Nodes with no children, such as empty elements or whitespace text between elements,
            ' would fail on the child element lookups below, so they are skipped.
            If objItem.ChildNodes.Count = 0 Then Continue For

            If lDruhVTZ = EnumDruhVTZ.Elektrické Then
                ' CType from the element text to the enum goes through a numeric conversion, so
                ' TypElektricke must hold a number, e.g. "2"; a member name in the text throws
                ' InvalidCastException.
                lSkupinaVTZ = lUnitOfWork.FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz = ? AND SkupinaKod = ? AND TypZariadeniaElektricke = ?", lDruhVTZ, objItem("SkupinaDruh").InnerXml, CType(objItem("TypElektricke").InnerXml, EnumTypCiselnika)))
            Else
                lSkupinaVTZ = lUnitOfWork.FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz = ? AND SkupinaKod = ?", lDruhVTZ, objItem("SkupinaDruh").InnerXml))
            End If
            lDruhPrehliadky = lUnitOfWork.FindObject(Of tDruhPrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND Nazov = ?", lDruhVTZ, objItem("TypPrehliadky").InnerXml))
            lVykonavatelPrehliadky = lUnitOfWork.FindObject(Of tVykonavatelPrehliadky)(CriteriaOperator.Parse("Vykonavatel = ?", objItem("Vykonavatel").InnerXml))
            ' And evaluates all three tests, which is harmless here because they only compare
            ' references to Nothing.
            If lSkupinaVTZ IsNot Nothing And lDruhPrehliadky IsNot Nothing And lVykonavatelPrehliadky IsNot Nothing Then
                If lDruhVTZ = EnumDruhVTZ.Elektrické Then
                    lCisDefiniciePrehliadky = lUnitOfWork.FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND SkupinaVtz = ? AND DruhPrehliadky = ? AND TypZariadeniaElektricke = ?", lDruhVTZ, lSkupinaVTZ.Oid, lDruhPrehliadky.Oid, CType(objItem("TypElektricke").InnerXml, EnumTypCiselnika)))
                Else
                    lCisDefiniciePrehliadky = lUnitOfWork.FindObject(Of tCisDefiniciePrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND SkupinaVtz = ? AND DruhPrehliadky = ?", lDruhVTZ, lSkupinaVTZ.Oid, lDruhPrehliadky.Oid))
                End If
                ' The performer is not part of the lookup key, so an existing definition with a
                ' different performer is reused rather than duplicated.
                If lCisDefiniciePrehliadky Is Nothing Then
                    lCisDefiniciePrehliadky = New tCisDefiniciePrehliadky(lUnitOfWork)
                    lCisDefiniciePrehliadky.SkupinaVtz = lSkupinaVTZ
                    lCisDefiniciePrehliadky.DruhVtz = lDruhVTZ
                    lCisDefiniciePrehliadky.DruhPlynuText = objItem("DruhPlynu").InnerXml
                    lCisDefiniciePrehliadky.Popis = objItem("Popis").InnerXml
                    lCisDefiniciePrehliadky.DruhPrehliadky = lDruhPrehliadky
                    lCisDefiniciePrehliadky.VykonavatelPrehliadky = lVykonavatelPrehliadky
                    ' The text is converted implicitly, and the scale is fixed to months, so "12"
                    ' means an inspection every 12 months.
                    lCisDefiniciePrehliadky.Interval = objItem("Interval").InnerXml
                    lCisDefiniciePrehliadky.Mierka = eMierka.Mesiace
                    ' The literal text "(NULL)" marks an absent note and leaves Poznamka at its
                    ' default.
                    If objItem("Poznamka").InnerXml <> "(NULL)" Then
                        lCisDefiniciePrehliadky.Poznamka = objItem("Poznamka").InnerXml
                    End If
                    lCisDefiniciePrehliadky.GenerujPodla = CType(objItem("GenerujPodla").InnerXml, EnumGenerujPodla)
                    ' An empty element keeps the property's default; any other text is converted
                    ' implicitly to the property's type.
                    If objItem("VynechatNoveZariadenie").InnerXml <> String.Empty Then
                        lCisDefiniciePrehliadky.VynechatNoveZariadenie = objItem("VynechatNoveZariadenie").InnerXml
                    End If

                    If lDruhVTZ = EnumDruhVTZ.Elektrické Then
                        lCisDefiniciePrehliadky.TypZariadeniaElektricke = CType(objItem("TypElektricke").InnerXml, EnumTypCiselnika)
                    End If
                    ' PodlaPredpisu and Predpis are optional elements; the null-conditional
                    ' operator yields Nothing for Predpis when the element is missing.
                    If objItem("PodlaPredpisu") IsNot Nothing Then lCisDefiniciePrehliadky.PodlaPredpisu = CType(objItem("PodlaPredpisu").InnerXml, EnumPodlaPredpisu)
                    lCisDefiniciePrehliadky.Predpis = objItem("Predpis")?.InnerXml
                Else
                    ' Existing definitions are updated only partially. Electric rows that carry
                    ' PodlaPredpisu refresh PodlaPredpisu and Predpis, and lifting or track rows
                    ' refresh only the interval. All other fields, and all other kinds, stay as
                    ' stored.
                    If lDruhVTZ = EnumDruhVTZ.Elektrické AndAlso objItem("PodlaPredpisu") IsNot Nothing Then
                        'Vypnutý checkbox a predtlač z predpisu
                        UpdateFieldEnumPodlaPredpisu(lCisDefiniciePrehliadky, CType(objItem("PodlaPredpisu").InnerXml, EnumPodlaPredpisu))
                        UpdateField(lCisDefiniciePrehliadky, NameOf(lCisDefiniciePrehliadky.Predpis), objItem("Predpis")?.InnerXml)
                    ElseIf (lDruhVTZ = EnumDruhVTZ.Zdvíhacie Or lDruhVTZ = EnumDruhVTZ.Dráha) AndAlso lCisDefiniciePrehliadky.Interval <> CType(objItem("Interval").InnerXml, Integer) Then
                        lCisDefiniciePrehliadky.Interval = objItem("Interval").InnerXml
                    End If
                End If
                ' Save only queues the change in the unit of work; it reaches the database at the
                ' single commit after the loop.
                lCisDefiniciePrehliadky.Save()
            End If
        Next
        lUnitOfWork.CommitChanges()
    End Sub

    ''' <summary>
    ''' Unlike the definition loader, the device kind comes from each row's DruhVTZ element. Check
    ''' groups are keyed by kind and Kod, existing groups are never updated, and each new group is
    ''' committed at once, so rows before a failing row stay persisted.
    ''' </summary>
    Public Shared Sub NaplnSkupinuKontrol(ByVal lAplikaciaData As AplikaciaData, FileNameX As String)
        Dim lUnitOfWork As New UnitOfWorkEcoSun(lAplikaciaData)
        Dim objDoc As New Xml.XmlDocument
        Dim objItem As Xml.XmlNode
        Dim lDruhVTZ As EnumDruhVTZ
        Dim lSkupinaKontrol As tSkupinaKontrol

        objDoc.Load(FileNameX)
        For Each objItem In objDoc.DocumentElement.ChildNodes
            If objItem.ChildNodes.Count = 0 Then Continue For
            ' DruhVTZ must be numeric text, because it is converted through the enum's underlying
            ' integer.
            lDruhVTZ = CType(objItem("DruhVTZ").InnerXml, EnumDruhVTZ)
            lSkupinaKontrol = lUnitOfWork.FindObject(Of tSkupinaKontrol)(CriteriaOperator.Parse("DruhVtz = ? AND Kod = ?", lDruhVTZ, objItem("Kod").InnerXml))
            If lSkupinaKontrol Is Nothing Then
                lSkupinaKontrol = New tSkupinaKontrol(lUnitOfWork)
                lSkupinaKontrol.DruhVtz = lDruhVTZ
                lSkupinaKontrol.Kod = objItem("Kod").InnerXml
                lSkupinaKontrol.Nazov = objItem("Nazov").InnerXml
                lSkupinaKontrol.Save()
                lUnitOfWork.CommitChanges()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Each row needs its report category first, because the check type is looked up by that
    ''' category's Oid. A missing category is created on the fly. If no check group matches
    ''' SkupinaKontrol, the group stays Nothing and a new check type is stored without a group.
    ''' </summary>
    Public Shared Sub NaplnDruhKontroly(ByVal lAplikaciaData As AplikaciaData, FileNameX As String)
        Dim lUnitOfWork As New UnitOfWorkEcoSun(lAplikaciaData)
        Dim objDoc As New Xml.XmlDocument
        Dim objItem As Xml.XmlNode
        Dim lDruhVTZ As EnumDruhVTZ
        Dim lDruhKontroly As tDruhKontroly
        Dim lSkupinaKontrol As tSkupinaKontrol
        Dim lKategReviznejSpravy As tCisKategoriaReviznejSpravy

        objDoc.Load(FileNameX)
        For Each objItem In objDoc.DocumentElement.ChildNodes
            If objItem.ChildNodes.Count = 0 Then Continue For
            lDruhVTZ = CType(objItem("DruhVTZ").InnerXml, EnumDruhVTZ)
            lSkupinaKontrol = lUnitOfWork.FindObject(Of tSkupinaKontrol)(CriteriaOperator.Parse("DruhVtz = ? AND Kod = ?", lDruhVTZ, objItem("SkupinaKontrol").InnerXml))
            lKategReviznejSpravy = lUnitOfWork.FindObject(Of tCisKategoriaReviznejSpravy)(CriteriaOperator.Parse("Nazov = ? AND DruhVtz = ?", objItem("KategReviznejSpravy").InnerXml, lDruhVTZ))
            If lKategReviznejSpravy Is Nothing Then
                lKategReviznejSpravy = New tCisKategoriaReviznejSpravy(lUnitOfWork)
                lKategReviznejSpravy.Nazov = objItem("KategReviznejSpravy").InnerXml
                lKategReviznejSpravy.DruhVtz = lDruhVTZ
                ' The category is saved and committed right away so it exists before the check
                ' type that refers to it is looked up and created.
                lKategReviznejSpravy.SaveAndCommit()
            End If
            ' Check types are keyed by code, device kind and category, so the same KodKontroly
            ' under another category yields a separate record.
            lDruhKontroly = lUnitOfWork.FindObject(Of tDruhKontroly)(CriteriaOperator.Parse("KodKontroly = ? AND DruhVtz = ? AND KategReviznejSpravy = ?", objItem("KodKontroly").InnerXml, lDruhVTZ, lKategReviznejSpravy.Oid))
            If lDruhKontroly Is Nothing Then
                lDruhKontroly = New tDruhKontroly(lUnitOfWork)
                lDruhKontroly.DruhVtz = lDruhVTZ
                lDruhKontroly.KategReviznejSpravy = lKategReviznejSpravy
                lDruhKontroly.SkupinaKontrol = lSkupinaKontrol
                lDruhKontroly.KodKontroly = objItem("KodKontroly").InnerXml
                lDruhKontroly.PopisKontroly = objItem("PopisKontroly").InnerXml
                ' The same Vysledok text feeds both result enums, e.g. "1" sets each to its member
                ' whose value is 1.
                lDruhKontroly.PozitivnyVysledok = CType(objItem("Vysledok").InnerXml, EnumKontrolaPozitivna)
                lDruhKontroly.NegativnyVysledok = CType(objItem("Vysledok").InnerXml, EnumKontrolaNegativna)
                lDruhKontroly.Save()
                lUnitOfWork.CommitChanges()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shifts a date by lPridaj units of the scale. Example: weeks with 2 adds 14 days; months with
    ''' 1 turns 31 January into the last day of February, because AddMonths clamps to the month's
    ''' length. Any unlisted scale is treated as months, and a negative count moves the date
    ''' backwards.
    ''' </summary>
    Public Shared Function PridajIntervalPodlaMierky(lDatum As Date, lPridaj As Integer, ByVal lMierka As eMierka) As Date
        Select Case lMierka
            Case eMierka.Dni
                lDatum = lDatum.AddDays(lPridaj)
            Case eMierka.Tyzdne
                lDatum = lDatum.AddDays(lPridaj * 7)
            Case eMierka.Mesiace
                lDatum = lDatum.AddMonths(lPridaj)
            Case Else
                lDatum = lDatum.AddMonths(lPridaj)
        End Select
        Return lDatum
    End Function
    Public Shared Sub KopirujVsetkyMeraniaNaPrehliadku(lAktualneZariadenie As tZariadenie, lAktualnaPrehliadka As tPrehliadka)
        ' A global setting decides the source: the previous inspection, or the device's own
        ' measurements and items.
        If DirectCast(lAktualneZariadenie.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzMeraniaZPredchadzajucejPrehliadky Then
            KopirujVsetkyMeraniaZPredchadzajucejPrehliadky(lAktualneZariadenie, lAktualnaPrehliadka)
        Else
            KopirujMeraniaNaPrehliadku(lAktualneZariadenie, lAktualnaPrehliadka, Nothing, 0)
            KopirujMeraniaZPoloziekNaPrehliadku(lAktualneZariadenie, lAktualnaPrehliadka)
            ' GetType Is compares the exact runtime type, so subclasses of
            ' tVtzZariadenieElektricke get no switchboard measurements. The Count check keeps
            ' existing switchboard rows from being copied twice.
            If lAktualneZariadenie.GetType() Is GetType(tVtzZariadenieElektricke) AndAlso lAktualnaPrehliadka.MeraniaRozvadzaca.Count = 0 Then
                KopirujMeraniaZPoloziekRozvadzacaNaPrehliadku(CType(lAktualneZariadenie, tVtzZariadenieElektricke), lAktualnaPrehliadka)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The previous inspection must belong to the same device, with the column chosen by
    ''' VratMenoStlpca from the device kind. It must also have the same inspection kind, be finished
    ''' and be dated strictly before the current one. The results are sorted by date ascending, so
    ''' the last item is the latest.
    ''' </summary>
    Public Shared Sub KopirujVsetkyMeraniaZPredchadzajucejPrehliadky(lAktualneZariadenie As tZariadenie, lAktualnaPrehliadka As tPrehliadka)
        Dim PredchadzajucaPrehliadky As XPCollectionSun(Of tPrehliadka)
        Dim LastPrehliadka As tPrehliadka = Nothing
        Dim lSort As New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending)
        Dim lDatum As Date
        Dim lNoveMerania As tMeranieVelicina
        Dim lNoveMeraniaRozvadzaca As tMeranieRozvadzaca
        Dim lNoMeasuresOnPartentObject As Boolean = False

        ' Comparing with Nothing tests for the default Date value, so an inspection without a date
        ' is compared against the current time.
        If lAktualnaPrehliadka.Datum = Nothing Then
            lDatum = Now
        Else
            lDatum = lAktualnaPrehliadka.Datum
        End If

        PredchadzajucaPrehliadky = New XPCollectionSun(Of tPrehliadka)(lAktualneZariadenie.Session, CriteriaOperator.Parse("({0} = ? ) AND DruhPrehliadky = ? AND Dokoncene = True AND Datum < ?".Inject({VratMenoStlpca(lAktualneZariadenie.DruhVtz)}), lAktualneZariadenie, lAktualnaPrehliadka.DruhPrehliadky, lDatum), {lSort})
        If PredchadzajucaPrehliadky.Count = 0 Then lNoMeasuresOnPartentObject = True Else LastPrehliadka = PredchadzajucaPrehliadky.Item(PredchadzajucaPrehliadky.Count - 1)
        ' The fallback depends only on quantities: a latest inspection with switchboard
        ' measurements but no quantities still triggers default copying.
        If LastPrehliadka Is Nothing OrElse LastPrehliadka.Veliciny.Count = 0 Then lNoMeasuresOnPartentObject = True
        If lNoMeasuresOnPartentObject Then
            KopirujMeraniaNaPrehliadku(lAktualneZariadenie, lAktualnaPrehliadka, Nothing, 0)
            KopirujMeraniaZPoloziekNaPrehliadku(lAktualneZariadenie, lAktualnaPrehliadka)
            If lAktualneZariadenie.GetType() Is GetType(tVtzZariadenieElektricke) AndAlso lAktualnaPrehliadka.MeraniaRozvadzaca.Count = 0 Then
                KopirujMeraniaZPoloziekRozvadzacaNaPrehliadku(CType(lAktualneZariadenie, tVtzZariadenieElektricke), lAktualnaPrehliadka)
            End If
        Else

            For Each lMerania As tMeranieVelicina In LastPrehliadka.Veliciny
                ' Each copied quantity is tied to the current inspection and device, and every
                ' iteration commits, so an interruption leaves the rows copied so far persisted.
                lNoveMerania = New tMeranieVelicina(lAktualneZariadenie.Session) With {.iPoradieRiadku = lMerania.iPoradieRiadku, .Nazov = lMerania.Nazov, .Skratka = lMerania.Skratka, .Hodnota = lMerania.Hodnota, .MernaJednotka = lMerania.MernaJednotka, .Prehliadka = lAktualnaPrehliadka, .Zariadenie = lAktualneZariadenie}
                lAktualnaPrehliadka.Veliciny.Add(lNoveMerania)
                lAktualnaPrehliadka.SaveAndCommit()
            Next

            ' These rows are copied whenever quantities exist, without checking whether the
            ' current inspection already has switchboard measurements.
            For Each lMerania As tMeranieRozvadzaca In LastPrehliadka.MeraniaRozvadzaca
                lNoveMeraniaRozvadzaca = New tMeranieRozvadzaca(lAktualneZariadenie.Session) With {.Poradie = lMerania.Poradie, .PolozkaRozvadzaca = lMerania.PolozkaRozvadzaca, .IzolacnyOdpor = lMerania.IzolacnyOdpor, .ImpedanciaVypSlucky = lMerania.ImpedanciaVypSlucky, .VypinaciPrud = lMerania.VypinaciPrud, .CasVypnutia = lMerania.CasVypnutia}
                lAktualnaPrehliadka.MeraniaRozvadzaca.Add(lNoveMeraniaRozvadzaca)
                lAktualnaPrehliadka.SaveAndCommit()
            Next
        End If

    End Sub

    ''' <summary>
    ''' Veta is used late-bound for Prehliadky and DefiniciePrehliadok, and a device marked as taken
    ''' out of operation is left untouched. The first pass checks whether each inspection's
    ''' definition is one of the device's definitions. If not, the inspection is relinked to the
    ''' device's definition with the same Definicia or, when it has no definition, to one with the
    ''' same inspection kind.
    ''' </summary>
    Public Shared Sub PrehliadkaJedna(Veta As Object, lEditObject As tPrehliadka)
        Dim lUzivatel As tUzivatel
        Dim lZariadenie As tZariadenie
        Dim lNewDefinicia As tDefiniciaPrehliadky
        Dim lExistsDefiniciaPrehliadky As Boolean = False

        If Veta Is Nothing Then Exit Sub
        lZariadenie = Veta
        lUzivatel = lZariadenie.Technik
        ' Without an assigned technician, the current user from the device's session is used.
        If lUzivatel Is Nothing Then lUzivatel = lZariadenie.oAplikaciaData.AktualnyUzivatelFromUnit(lZariadenie.Session)
        If lZariadenie.Stav IsNot Nothing AndAlso lZariadenie.Stav.Nazov = Konstanty.STR_ZariadenieVyradeneZPrevadzky Then Exit Sub
        For Each lPrehliadka As tPrehliadka In Veta.Prehliadky
            lExistsDefiniciaPrehliadky = False
            For Each lDefinicia As tDefiniciaPrehliadky In Veta.DefiniciePrehliadok
                ' Each device definition is reloaded from the session by device and Definicia, so
                ' the match is against stored records, not unsaved collection items.
                lNewDefinicia = lZariadenie.Session.FindObject(Of tDefiniciaPrehliadky)(CriteriaOperator.Parse("({0} = ? )".Inject(VratMenoStlpca(lZariadenie.DruhVtz)) & " And Definicia = ?", lZariadenie, lDefinicia.Definicia))
                If lPrehliadka.DefiniciaPrehliadky IsNot Nothing AndAlso lNewDefinicia IsNot Nothing AndAlso lPrehliadka.DefiniciaPrehliadky.Oid = lNewDefinicia.Oid Then lExistsDefiniciaPrehliadky = True
            Next
            If lExistsDefiniciaPrehliadky = False Then
                If lPrehliadka.DefiniciaPrehliadky IsNot Nothing Then
                    lNewDefinicia = lZariadenie.Session.FindObject(Of tDefiniciaPrehliadky)(CriteriaOperator.Parse("({0} = ? )".Inject(VratMenoStlpca(lZariadenie.DruhVtz)) & " And Definicia = ?", lZariadenie, lPrehliadka.DefiniciaPrehliadky.Definicia))
                Else
                    lNewDefinicia = lZariadenie.Session.FindObject(Of tDefiniciaPrehliadky)(CriteriaOperator.Parse("({0} = ? )".Inject(VratMenoStlpca(lZariadenie.DruhVtz)) & " And Definicia.DruhPrehliadky = ?", lZariadenie, lPrehliadka.DruhPrehliadky))
                End If
                ' When neither lookup finds a definition, the inspection keeps its current link.
                If lNewDefinicia IsNot Nothing Then
                    lPrehliadka.DefiniciaPrehliadky = lNewDefinicia
                    lPrehliadka.SaveAndCommit()
                End If
            End If
        Next

        ' For electric devices flagged to overwrite their group, the first definition with an
        ' empty Oid serves as a template. Every other definition with the same Interval takes its
        ' scale, space, definition and environment influence, and the template is then deleted.
        If Veta.GetType() = GetType(tVtzZariadenieElektricke) AndAlso CType(Veta, tVtzZariadenieElektricke).PrepisatSkupinuZariadenia Then
            Dim lDefinicePrehliadkyWithoutInterval As tDefiniciaPrehliadky = Nothing
            For Each lDefinicePrehliadky As tDefiniciaPrehliadky In Veta.DefiniciePrehliadok
                If lDefinicePrehliadky.Oid = Guid.Empty Then
                    lDefinicePrehliadkyWithoutInterval = lDefinicePrehliadky
                    Exit For
                End If
            Next
            If lDefinicePrehliadkyWithoutInterval IsNot Nothing Then
                ' The filter is applied to the device's collection itself, so the following loop
                ' sees only the definitions sharing the template's interval.
                CType(Veta.DefiniciePrehliadok, XPCollectionSun).Filter = CriteriaOperator.Parse("{0}<>? And {1}=?".Inject(NameOf(tDefiniciaPrehliadky.Oid), NameOf(tDefiniciaPrehliadky.Interval)), Guid.Empty, lDefinicePrehliadkyWithoutInterval.Interval)
                For Each lPrehliadkaInInterval As tDefiniciaPrehliadky In Veta.DefiniciePrehliadok
                    lPrehliadkaInInterval.Mierka = lDefinicePrehliadkyWithoutInterval.Mierka
                    lPrehliadkaInInterval.Priestor = lDefinicePrehliadkyWithoutInterval.Priestor
                    lPrehliadkaInInterval.Definicia = lDefinicePrehliadkyWithoutInterval.Definicia
                    ' A template without its own environment influence falls back to the influence
                    ' of the device location, if the location is set.
                    If lDefinicePrehliadkyWithoutInterval.VplyvProstredia Is Nothing Then
                        If lDefinicePrehliadkyWithoutInterval.ZariadenieElektricke.Umiestnenie IsNot Nothing Then lPrehliadkaInInterval.VplyvProstredia = lDefinicePrehliadkyWithoutInterval.ZariadenieElektricke.Umiestnenie.VplyvProstredia
                    Else
                        lPrehliadkaInInterval.VplyvProstredia = lDefinicePrehliadkyWithoutInterval.VplyvProstredia
                    End If
                Next
                lDefinicePrehliadkyWithoutInterval.Delete()
                Exit Sub 'pretoze pri mazaní partent objektu, sa definície prehliadok zmažú ...
            End If
        End If

        ' Each definition may add one inspection; PridajJednuPrehliadku receives the previous
        ' result and returns the new inspection or Nothing. Checks are always copied onto a
        ' returned inspection. Measurements are copied only when the setting to take them at
        ' execution time is off.
        For Each lDefinicia As tDefiniciaPrehliadky In Veta.DefiniciePrehliadok
            lEditObject = PridajJednuPrehliadku(Veta, lDefinicia, lUzivatel, lEditObject)
            If lEditObject IsNot Nothing Then
                If Not CType(lZariadenie.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzMeraniaPriVykonaniPrehliadky Then KopirujVsetkyMeraniaNaPrehliadku(lZariadenie, lEditObject)
                KopirujKontrolyNaPrehliadku(lZariadenie, lEditObject, Nothing, 0)
            End If
        Next
    End Sub


End Class

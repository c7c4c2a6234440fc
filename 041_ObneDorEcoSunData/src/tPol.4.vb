' Keeps a document line consistent whenever one of its properties changes: VAT rate and VAT
' treatment, prices with and without VAT in domestic and foreign currency, units of measure,
' movement quantities and discounts. It also copies serial numbers onto a target line, shows
' values from the same stock card in the previous year's database, and copies catalogue settings.
' OnChanged is the hub: each property name has its own block, and most blocks end with EndEdit.
' Shared flags such as BeziPrepocetPohybu and BeziVypocetCenysDPH are raised around a
' recalculation, so the assignments it makes cannot restart the same recalculation when they fire
' OnChanged again. Setting AplikacnaLogikaVypnuta turns all of this reaction logic off.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports DevExpress.Data.Filtering

Partial Public MustInherit Class tPol
    Inherits XpoEcoSunRocna


#Region "Atributy"

#End Region

    ''' <summary>
    ''' Makes the serial numbers of CielPol match this line's serial numbers by Kod. Each source Kod
    ''' is matched to the first target entry with that Kod, or a new entry is created in the
    ''' target's session. Target entries left unmatched are deleted. Example: this line issues A and
    ''' B and the target holds B and C; B is matched, A is created with Prijem = 1, and C is
    ''' deleted. Duplicate source codes reuse the same target entry, so no duplicate is created.
    ''' </summary>
    Public Sub ZrovnajVC(ByVal CielPol As tPolFS)

        Dim VydajPohyb As Boolean = False

        ' The direction of this line decides the direction of any serial number created on the
        ' target: an issue here becomes a receipt there.
        If Vydaj > 0 Then
            VydajPohyb = True
        Else
            VydajPohyb = False
        End If

        Dim vcBolsaNajdene As Boolean = False
        Dim vcBolaNajdeneCielovaCielPolozka As tVyrobneCislo = Nothing
        If VyrobneCisla IsNot Nothing Then
            If VyrobneCisla.Count > 0 Then
                For Each vcBolaZdrojovaCielPolozka As tVyrobneCislo In VyrobneCisla
                    vcBolsaNajdene = False
                    ' Only the first target entry with a matching Kod is marked. A second target
                    ' entry with the same Kod stays unmarked and can fall into the deletion pass
                    ' below.
                    If CielPol.VyrobneCisla.Count > 0 Then
                        For Each vcBolaCielPolozka As tVyrobneCislo In CielPol.VyrobneCisla
                            If vcBolaCielPolozka.Kod = vcBolaZdrojovaCielPolozka.Kod Then
                                vcBolaCielPolozka.BoloZrovnane = True
                                vcBolaNajdeneCielovaCielPolozka = vcBolaCielPolozka
                                vcBolsaNajdene = True
                                Exit For
                            End If
                        Next
                    End If
                    If Not vcBolsaNajdene Then
                        ' The new serial number is tied to the target's stock card and to the
                        ' target line through their Oids, and is added to the target's collection.
                        vcBolaNajdeneCielovaCielPolozka = New tVyrobneCislo(CType(CielPol.Session, UnitOfWorkEcoSun))
                        vcBolaNajdeneCielovaCielPolozka.Kod = vcBolaZdrojovaCielPolozka.Kod
                        vcBolaNajdeneCielovaCielPolozka.KartaOid = CielPol.SkladKarta.Oid
                        vcBolaNajdeneCielovaCielPolozka.PolozkaOid = CielPol.Oid
                        CielPol.VyrobneCisla.Add(vcBolaNajdeneCielovaCielPolozka)

                        If VydajPohyb Then
                            vcBolaNajdeneCielovaCielPolozka.Prijem = 1
                        Else
                            vcBolaNajdeneCielovaCielPolozka.Vydaj = 1
                        End If

                    End If
                    ' Marks both found and newly created entries, so the deletion pass keeps them.
                    vcBolaNajdeneCielovaCielPolozka.BoloZrovnane = True
                Next
            End If
        End If

        'cielova polozka obsahuje vyrobne cislo, ktore nie je v zdrojovej polozke treba vymazat

        Dim vcCielPolDict As Dictionary(Of Guid, tVyrobneCislo) = New Dictionary(Of Guid, tVyrobneCislo)
        Dim cnt As Integer = -1
        ' Unmarked entries are collected first and deleted afterwards, so Delete never runs while
        ' CielPol.VyrobneCisla is being enumerated.
        For Each vcCielovaPolozka As tVyrobneCislo In CielPol.VyrobneCisla
            If vcCielovaPolozka.BoloZrovnane = False Then
                vcCielPolDict.Add(vcCielovaPolozka.Oid, vcCielovaPolozka)
                cnt = cnt + 1
                vcCielovaPolozka.BoloZrovnane = False
            End If
        Next

        If vcCielPolDict IsNot Nothing AndAlso vcCielPolDict.Count > 0 Then
            For Each vc As tVyrobneCislo In vcCielPolDict.Values
                vc.Delete()
            Next
            vcCielPolDict.Clear()
            vcCielPolDict = Nothing
        End If

    End Sub

    Private Sub VE_PredAuditLogSave(ByVal alog As Object) Handles Me.PredAuditLogSave

    End Sub

    ''' <summary>
    ''' Chooses the rounding used when a domestic price is converted into the foreign-currency price
    ''' (see the DphSadzba block in OnChanged). If the movement unit is of type MJ, or the line is
    ''' not entered in foreign currency, the result is no rounding. Otherwise the foreign-currency
    ''' price rounding is used.
    ''' </summary>
    Public Overridable Function ZaokruhlenieCMpriPrepocte() As eZaokruhlenie

        If Me.MJPV IsNot Nothing AndAlso Me.MJPV.Typ = eTypMJ.MJ Then
            Return eZaokruhlenie.Nezaokruhlovat
        End If

        If ZadavatVCudzejMene Then
            Return ZaokruhlenieCienCM()
        Else
            Return eZaokruhlenie.Nezaokruhlovat
        End If

    End Function

    Protected Overloads Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)

        ' The base class handles the change first. Everything after the AplikacnaLogikaVypnuta
        ' check is application logic and can be switched off as one unit.
        MyBase.OnChanged(propertyName, oldValue, newValue)

        If AplikacnaLogikaVypnuta Then
            Exit Sub
        End If

        If (propertyName = "DokladFenrevel") Or (propertyName = "DokladFenrevelShop") Then
        End If

        ' A discount percentage recalculates both the discount amount and its foreign-currency
        ' amount. The three discount kinds use the same helper, each with its own pair of fields.
        If propertyName = "ZlavaIndividPercento" Then

            VyratajZlavuNaPolozke(Me.ZlavaIndividPercento, Me.ZlavaIndivid, Me.CmZlavaIndivid)

            Me.EndEdit()
        End If

        If propertyName = "ZlavaMnozstevnaPercento" Then

            VyratajZlavuNaPolozke(Me.ZlavaMnozstevnaPercento, Me.ZlavaMnozstevna, Me.CmZlavaMnozstevna)

            Me.EndEdit()
        End If

        If propertyName = "ZlavaTovarOdberPercento" Then

            VyratajZlavuNaPolozke(Me.ZlavaTovarOdberPercento, Me.ZlavaTovarOdber, Me._cmZlavaTovarOdber)

            Me.EndEdit()
        End If

        If propertyName = "Katalog" Then

            ' A tPolCPCD line with no stock card takes its VAT rate and name straight from the
            ' catalogue. It gets the 0% rate when VAT is not calculated or the document's lines
            ' are without VAT. Otherwise it takes the catalogue rate only on a shop document with
            ' an external movement.
            If TypeOf Me Is tPolCPCD Then
                If Me.SkladKarta Is Nothing Then
                    If (Not Me.Katalog Is Nothing) Then

                        If Me.DphVypocet = eDphVypocet.Nepočítať Or (Not DokladFenrevel Is Nothing AndAlso DokladFenrevel.PolozkyBezDPH) Then
                            Me.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", 0))
                        Else

                            If Me.DokladFenrevelShop IsNot Nothing Then
                                If Me.DokladFenrevelShop.TpohExterny Then

                                    If Me.Katalog.DphSadzba IsNot Nothing Then
                                        Me.DphSadzba = Me.Katalog.DphSadzba
                                    End If
                                Else

                                End If
                            Else

                            End If
                        End If

                        Me.Nazov = Me.Katalog.NazovAleboVariantNazov

                    End If
                    Me.EndEdit()

                End If
            End If

            ' Runs for every line type. NastavPodlaKatalogovejKarty returns at once when there is
            ' no stock card, so the tPolCPCD case above changes nothing more.
            Call NastavPodlaKatalogovejKarty()
        End If

        If propertyName = "SkladKarta" Then
            Dim oldValueSkladKarta = CType(oldValue, tKarta)

            ' Keeps the card that was replaced, so other code can compare against the previous
            ' card.
            Me.SkladKartaPredZmenou = oldValueSkladKarta

            If Me.NeuplatnujTovarOdberZlavu Then
                Me.NeuplatnujTovarOdberZlavu = False
            End If

            If Me.SkladKarta IsNot Nothing Then
                Me.Katalog = Me.SkladKarta.Katalog

                Dim kartaMerKatJePrazdna As Boolean
                ' The line's unit is cleared when the new catalogue offers neither that unit as
                ' its main unit nor among the units of VsetkyMJ. When the main unit matches, it is
                ' kept without searching.
                If Me.Katalog.MJ IsNot Me.MJ Then
                    kartaMerKatJePrazdna = Not (From x As tMjPV In Me.Katalog.VsetkyMJ Select x.MJ).ToList.Contains(Me.MJ)
                Else
                    kartaMerKatJePrazdna = False
                End If

                If kartaMerKatJePrazdna Then
                    Me.MJ = Nothing
                End If

                'Merna jednotka polozky (MJPV) zadana na doklade nie je prislusna danej zvolenej karta katalogu 
                'Nastavime mernu jednotku pohybu na prazdnu polozku
                If Not (Me.Katalog.VsetkyMJ.Contains(Me.MJPV)) Then
                    Me.MJPV = Nothing
                End If

                'Nastavuje DPH ak to vyraba, ak nie tak zdroj z DOKLADU
                Dim tmpDph As tDphSadzba = Me.DphSadzba
                ' The 0% rate is forced when VAT is not calculated, when the document's lines are
                ' without VAT, or when the document type has par25ods6. Otherwise only shop
                ' documents with an external movement take the card's rate, and only if
                ' NastavDphPodlaTypu did not already set one.
                If Me.DphVypocet = eDphVypocet.Nepočítať Or (Not DokladFenrevel Is Nothing AndAlso DokladFenrevel.PolozkyBezDPH) Or (DokladFenrevel?.Typ IsNot Nothing AndAlso DokladFenrevel.Typ.par25ods6) Then
                    Me.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", 0))
                Else
                    'Pri otvron existujuceho pohybuz evidencie
                    If Me.DokladFenrevelShop IsNot Nothing Then
                        If Me.DokladFenrevelShop.TpohExterny Then
                            If Me.SkladKarta.DajDphSadzba IsNot Nothing Then
                                If Not NastavDphPodlaTypu(CType(newValue, tKarta).DajDphSadzba) Then
                                    Me.DphSadzba = CType(newValue, tKarta).DajDphSadzba
                                End If
                            End If
                        Else
                        End If
                    Else
                    End If
                End If

                ' Restoring tmpDph undoes every rate change made above for these two kinds of
                ' edit.
                If Me.EditPolZmenaBodkovaNaKartu(Me.Katalog) Or Me.EditPolZmenaNeskladova(Me.Katalog) Then
                    Me.DphSadzba = tmpDph
                End If

                Me.Nazov = Me.SkladKarta.Katalog.NazovAleboVariantNazov 'Nastavme originalny nazov vyrobku (nastavenie podla Katalogovych)

                If Me.DokladFenrevel IsNot Nothing Then
                    Me.DphPlnenie = Me.DokladFenrevel.DajDphPlnenie(Me, False)
                End If

                'ak kartu zmenim prepocitajme na MJ/PV pocet MJ
                If Me.Katalog.GetPocetMJ <> 1 Then

                    If Me.DokladFenrevelShop IsNot Nothing Then
                        If Me.DokladFenrevelShop.TpohPredaj Then
                            Me.Vydaj = Me.Katalog.GetPocetMJ
                        End If
                        If Me.DokladFenrevelShop.TpohNakup Then
                            Me.Prijem = Me.Katalog.GetPocetMJ
                        End If
                    End If
                End If

            Else
                Me.Katalog = Nothing
            End If

            If AplikaciaDataEcoSun.SpolocneAppData.MelreZo Then
                ' With the MelreZo option, a tDokladODPFV document copies the catalogue
                ' description into the note, converted to RTF.
                If Me.DokladFenrevel IsNot Nothing And TypeOf (Me.DokladFenrevel) Is tDokladODPFV And Me.Katalog IsNot Nothing Then
                    Me.Poznamka = Retazce.Text2Rtf(Me.Katalog.Popis)
                End If
            End If

            ' Commodity, price level and sale and purchase prices are derived from the new card,
            ' whether or not it is Nothing.
            Call Me.NastavKomodituVstup(CType(newValue, tKarta))

            Call Me.UpravCenovuHladinuPodlaTOZ()

            Me.NastavPredajneNakupneCeny(CType(newValue, tKarta), Me.Katalog)

            Me.EndEdit()
        End If

        If propertyName = "MJPV" Then

            ' Quantities are recalculated for the new movement unit under BeziPrepocetPohybu. The
            ' Finally block lowers the flag again even if the recalculation throws, so later
            ' quantity edits are not blocked.
            If Not BeziPrepocetPohybu Then
                BeziPrepocetPohybu = True
                Try
                    PrepocetMJPoZmenePohybu(propertyName)
                Finally
                    BeziPrepocetPohybu = False
                End Try
            End If

            UpravCenovuHladinuPodlaMJPV()

            Call Me.NastavPredajneNakupneCeny(Me.SkladKarta, Me.Katalog)

            Me.EndEdit()
        End If

        If propertyName = "Vyradena" Then
            If Me.DokladFenrevel IsNot Nothing Then
                ' Excluding or restoring a line changes the document totals, so the whole document
                ' is recalculated.
                Me.DokladFenrevel.Prepocet()
            End If
        End If

        If propertyName = "TuzSamozdanenie" Then

            If Me.DokladFenrevel IsNot Nothing Then

                ' The bottom-up and no-VAT modes derive the price with VAT from the price without
                ' VAT. Every other mode derives the price without VAT from the price with VAT. The
                ' VAT treatment is then redone because self-assessment changes it.
                If Me.DphVypocet = eDphVypocet.Zdola Or Me.DphVypocet = eDphVypocet.Nepočítať Or Me.DphVypocet = eDphVypocet.ZdolaAjZhora Then
                    NastavCenuSDphOnChanged(Me.CenaBezDph)
                Else
                    NastavCenuBezDphOnChanged(Me.CenaDph)
                End If

                Me.DphPlnenie = Me.DokladFenrevel.DajDphPlnenie(Me, False)
                Me.EndEdit()
            End If
        End If


        If propertyName = "DphSadzba" Then
            If Me.DokladFenrevel IsNot Nothing Then
                ' When TuzSamozdanennie is set, a rate change alters nothing on the line.
                If Me.TuzSamozdanennie Then
                    Exit Sub
                End If

                Me.DphPlnenie = Me.DokladFenrevel.DajDphPlnenie(Me, False)

                ' The two blocks below are separate Ifs and can both run. Example: the Nepočítať
                ' mode with a 0% rate passes the first test through Percento and the second
                ' through the mode. With no rate at all, the ?. test yields Nothing and does not
                ' match.
                If Me.DphSadzba?.Percento = 0 Or Me.DphVypocet = eDphVypocet.Zdola Or Me.DphVypocet = eDphVypocet.ZdolaAjZhora Then
                    ' Foreign-entry lines are recalculated in the foreign currency first. The
                    ' domestic price with VAT is then converted at the document's Kurz without
                    ' rounding.
                    If Me.ZadavatVCudzejMene Then
                        'Polozka bola zadana do meny zahraniceneho dokladu
                        PrepoctyOasis.VypocitajCenyZdola(Me.CmCenaBezDph, Me.CmCenaDph, Me.DphSadzba, eCharakterCeny.Veľkoobchodná, Me.ZaokruhlenieCienCM, False)
                        Me.CenaDph = PrepoctyOasis.DajCenuZoZahranicnej(Me.CmCenaDph, Me.DokladFenrevel.Kurz, eZaokruhlenie.Nezaokruhlovat)
                    Else
                        'Polozka bola zadana do meny tuzemskeho dokladu, alebo z jeho ciezeho kurzu
                        PrepoctyOasis.VypocitajCenyZdola(Me.CenaBezDph, Me.CenaDph, Me.DphSadzba, eCharakterCeny.Veľkoobchodná, Me.ZaokruhlenieCien, False)
                        ' A domestic-entry line on a foreign-currency document also refreshes its
                        ' foreign price without VAT, using the rounding chosen by
                        ' ZaokruhlenieCMpriPrepocte.
                        If CudziaMena() Then
                            'Polozka je znova zadana do meny tuzemskeho dokladu
                            Me.CmCenaBezDph = PrepoctyOasis.DajCenuZTuzemskej(Me.CenaBezDph, Me.DokladFenrevel.Kurz, Me.ZaokruhlenieCMpriPrepocte)
                        End If
                    End If

                    Me.EndEdit()
                End If

                ' Top-down counterpart of the block above: it starts from the price with VAT using
                ' the retail price character, and derives the price without VAT.
                If Me.DphVypocet = eDphVypocet.Zhora Or Me.DphVypocet = eDphVypocet.Nepočítať Then
                    If Me.ZadavatVCudzejMene Then
                        'Polozka bola zadana do meny zahraniceneho dokladu
                        PrepoctyOasis.VypocitajCenyZhora(Me.CmCenaBezDph, Me.CmCenaDph, Me.DphSadzba, eCharakterCeny.Maloobchodná, Me.ZaokruhlenieCienCM, False)
                        Me.CenaBezDph = PrepoctyOasis.DajCenuZoZahranicnej(Me.CmCenaBezDph, Me.DokladFenrevel.Kurz, eZaokruhlenie.Nezaokruhlovat)
                    Else
                        'Polozka bola zadana do meny tuzemskeho dokladu, alebo z jeho ciezeho kurzu
                        PrepoctyOasis.VypocitajCenyZhora(Me.CenaBezDph, Me.CenaDph, Me.DphSadzba, eCharakterCeny.Maloobchodná, Me.ZaokruhlenieCien, False)
                        If CudziaMena() Then
                            'Polozka je znova zadana do meny tuzemskeho dokladu
                            Me.CmCenaDph = PrepoctyOasis.DajCenuZTuzemskej(Me.CenaDph, Me.DokladFenrevel.Kurz, Me.ZaokruhlenieCMpriPrepocte)
                        End If
                    End If

                    Me.EndEdit()
                End If

            End If


        End If

        ' The price with VAT and the price without VAT each recompute the other. Each handler
        ' blocks only its own re-entry, so one change causes at most one round trip. The flags are
        ' plain assignments, so they stay raised if the helper throws.
        If propertyName = "CenaBezDph" Then
            If newValue IsNot Nothing Then
                If Not BeziVypocetCenysDPH Then
                    BeziVypocetCenysDPH = True
                    Me.NastavCenuSDphOnChanged(CType(newValue, Decimal))

                    ' UrobPrepocet is a pending request for a document recalculation. It is
                    ' honoured only after the price with VAT has been updated, and then cleared.
                    If UrobPrepocet Then
                        Prepocet()
                        UrobPrepocet = False
                    End If

                    BeziVypocetCenysDPH = False
                End If
            End If
        End If
        If propertyName = "CenaDph" Then
            If newValue IsNot Nothing Then
                If Not BeziVypocetCenyBezDPH Then
                    BeziVypocetCenyBezDPH = True
                    Me.NastavCenuBezDphOnChanged(CType(newValue, Decimal))
                    BeziVypocetCenyBezDPH = False
                End If
            End If
        End If

        ' Same guarded pairing as above, for the foreign-currency prices.
        If propertyName = "CmCenaBezDph" Then
            If newValue IsNot Nothing Then
                If Not BeziVypocetCmCenysDPH Then
                    BeziVypocetCmCenysDPH = True
                    Me.NastavCmCenuSDphOnChanged(CType(newValue, Decimal))
                    BeziVypocetCmCenysDPH = False
                End If
            End If
        End If
        If propertyName = "CmCenaDph" Then
            If newValue IsNot Nothing Then
                If Not BeziVypocetCmCenyBezDPH Then
                    BeziVypocetCmCenyBezDPH = True
                    Me.NastavCmCenuBezDphOnChanged(CType(newValue, Decimal))
                    BeziVypocetCmCenyBezDPH = False
                End If
            End If
        End If

        ' Changing the generated packaging resets weight, volume and area to zero.
        If propertyName = "GenerovanyObal" Then
            Me.Hmotnost = 0
            Me.Objem = 0
            Me.Plocha = 0

            Me.EndEdit()
        End If

        If (propertyName = "Vydaj") OrElse (propertyName = "Prijem") Then
            If Not BeziPrepocetPohybu Then
                BeziPrepocetPohybu = True

                'pre kusovnik/naskladnenie vyrobku vykusovník nedovolim zadat 4 desatinne miesta, ak to nastane tak zrobim rund 3
                If Not Me.DokladFenrevel Is Nothing AndAlso Not Me.DokladFenrevel.Typ Is Nothing AndAlso Not Me.DokladFenrevel.Typ.TypPohybu Is Nothing AndAlso Me.DokladFenrevel.Typ.TypPohybu.Kod = 202 Then
                    If propertyName = "Vydaj" Then

                        If CountDecimalPlaces(Me.Vydaj) > 3 Then

                            Me.EndEdit()

                            Me.Vydaj = Matematicke.Round2(Me.Vydaj, 3)

                            Me.EndEdit()
                        End If

                    End If
                End If
                ' The recalculation of units runs under BeziPrepocetPohybu, so the quantity
                ' assignments it makes do not start it again.
                Try
                    PrepocetMJPoZmenePohybu(propertyName)
                Finally
                    BeziPrepocetPohybu = False
                End Try
            End If
        End If

        If (propertyName = "Vydaj_mj") OrElse (propertyName = "Prijem_mj") Then
            If Not BeziPrepocetPohybu Then
                BeziPrepocetPohybu = True
                ' With a movement unit of type MJ that accepts both units, a quantity in the
                ' secondary unit is converted into Prijem on a receipt document, or into Vydaj
                ' otherwise. If these assignments fire OnChanged again, the raised flag makes the
                ' Vydaj and Prijem block skip its recalculation.
                If Not Me.MJPV Is Nothing Then
                    If Me.MJPV.Typ = eTypMJ.MJ Then
                        If Me.MJPV.ZadavatObeMJ Then
                            If Me.DokladFenrevelShop.TpohPrijem Then
                                Me.Prijem = Me.MJPV.PrepocitajMJ(Prijem_mj, True)
                                Me.EndEdit()
                            Else
                                Me.Vydaj = Me.MJPV.PrepocitajMJ(Vydaj_mj, True)
                                Me.EndEdit()
                            End If
                        End If
                    End If
                End If


                BeziPrepocetPohybu = False

            End If
        End If

    End Sub

#Region "Skladova karta z minuleho roka"
    <ShowInGrid(InGrid.Auto)>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "SkladKartaMinRok", "Karta z minulého roka")>
    Public ReadOnly Property SkladKartaMinRok As tKarta
        Get
            ' The card is read from the database of the year before the current clock year. It is
            ' cached in _SkladKartaMinRok and reloaded only when the line's card Oid changes. With
            ' no card on the line, the last cached value is returned.
            Dim UowMinRok As UnitOfWorkEcoSun = Nothing
            If SkladKarta IsNot Nothing Then
                If _SkladKartaMinRok Is Nothing OrElse _SkladKartaMinRok.Oid <> SkladKarta.Oid Then
                    ' The unit of work for that year is disposed right after the read. Only the
                    ' loaded object is kept.
                    UowMinRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.oAplikaciaData, Now.AddYears(-1).Year, eAplikaciaTyp.SkladVyrobkov, "1")
                    _SkladKartaMinRok = UowMinRok.GetObjectByKey(Of tKarta)(SkladKarta.Oid)
                    UowMinRok.Dispose()
                End If

            End If

            Return _SkladKartaMinRok
        End Get
    End Property

    <ShowInGrid(InGrid.Forced)>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "SkladKartaMinRokVE01", "Karta z minulého roka VE01")>
    Public ReadOnly Property SkladKartaMinRokVE01 As Decimal
        Get
            ' Nothing converted to Decimal is 0, so a line without a previous-year card shows 0.
            ' The VE01 to VE12 properties below all follow this pattern, each reading its own
            ' field from the cached card.
            If SkladKartaMinRok Is Nothing Then
                Return Nothing
            Else
                Return SkladKartaMinRok.VE01
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.Forced)>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "SkladKartaMinRokVE02", "Karta z minulého roka VE02")>
    Public ReadOnly Property SkladKartaMinRokVE02 As Decimal
        Get
            If SkladKartaMinRok Is Nothing Then
                Return Nothing
            Else
                Return SkladKartaMinRok.VE02
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.Forced)>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "SkladKartaMinRokVE03", "Karta z minulého roka VE03")>
    Public ReadOnly Property SkladKartaMinRokVE03 As Decimal
        Get
            If SkladKartaMinRok Is Nothing Then
                Return Nothing
            Else
                Return SkladKartaMinRok.VE03
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.Forced)>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "SkladKartaMinRokVE04", "Karta z minulého roka VE04")>
    Public ReadOnly Property SkladKartaMinRokVE04 As Decimal
        Get
            If SkladKartaMinRok Is Nothing Then
                Return Nothing
            Else
                Return SkladKartaMinRok.VE04
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.Forced)>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "SkladKartaMinRokVE05", "Karta z minulého roka VE05")>
    Public ReadOnly Property SkladKartaMinRokVE05 As Decimal
        Get
            If SkladKartaMinRok Is Nothing Then
                Return Nothing
            Else
                Return SkladKartaMinRok.VE05
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.Forced)>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "SkladKartaMinRokVE06", "Karta z minulého roka VE06")>
    Public ReadOnly Property SkladKartaMinRokVE06 As Decimal
        Get
            If SkladKartaMinRok Is Nothing Then
                Return Nothing
            Else
                Return SkladKartaMinRok.VE06
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.Forced)>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "SkladKartaMinRokVE07", "Karta z minulého roka VE07")>
    Public ReadOnly Property SkladKartaMinRokVE07 As Decimal
        Get
            If SkladKartaMinRok Is Nothing Then
                Return Nothing
            Else
                Return SkladKartaMinRok.VE07
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.Forced)>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "SkladKartaMinRokVE08", "Karta z minulého roka VE08")>
    Public ReadOnly Property SkladKartaMinRokVE08 As Decimal
        Get
            If SkladKartaMinRok Is Nothing Then
                Return Nothing
            Else
                Return SkladKartaMinRok.VE08
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.Forced)>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "SkladKartaMinRokVE09", "Karta z minulého roka VE09")>
    Public ReadOnly Property SkladKartaMinRokVE09 As Decimal
        Get
            If SkladKartaMinRok Is Nothing Then
                Return Nothing
            Else
                Return SkladKartaMinRok.VE09
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.Forced)>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "SkladKartaMinRokVE10", "Karta z minulého roka VE10")>
    Public ReadOnly Property SkladKartaMinRokVE10 As Decimal
        Get
            If SkladKartaMinRok Is Nothing Then
                Return Nothing
            Else
                Return SkladKartaMinRok.VE10
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.Forced)>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "SkladKartaMinRokVE11", "Karta z minulého roka VE11")>
    Public ReadOnly Property SkladKartaMinRokVE11 As Decimal
        Get
            If SkladKartaMinRok Is Nothing Then
                Return Nothing
            Else
                Return SkladKartaMinRok.VE11
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.Forced)>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "SkladKartaMinRokVE12", "Karta z minulého roka VE12")>
    Public ReadOnly Property SkladKartaMinRokVE12 As Decimal
        Get
            If SkladKartaMinRok Is Nothing Then
                Return Nothing
            Else
                Return SkladKartaMinRok.VE12
            End If
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Both the stock card and the catalogue must be set.
    ''' </summary>
    Public Sub NastavPodlaKatalogovejKarty()

        If Me.SkladKarta Is Nothing Then
            Exit Sub
        End If

        If Me.Katalog Is Nothing Then
            Exit Sub
        End If

        ' Only tDokladPE and tDokladOVPFD documents copy the coefficient and the proportional
        ' deduction settings from the catalogue. EndEdit runs for every document type once the
        ' card and the catalogue are present.
        If TypeOf DokladFenrevel Is tDokladPE OrElse TypeOf DokladFenrevel Is tDokladOVPFD Then
            Me.Koeficient = Me.Katalog.Koeficient
            Me.PomernyOdpocet = Me.Katalog.PomernyOdpocet
            Me.PomernyOdpocetZaklad = Me.Katalog.PomernyOdpocetZaklad
            Me.BezKrateniaZakladu = Me.Katalog.BezKrateniaZakladu
        End If

        Me.EndEdit()

    End Sub
End Class

' Adds save, change and delete handling to a persisted document object in the DevExpress XPO
' framework. OnSaving runs before the object is written. It fills the picker person, stops early
' when application logic is off or the document is locked, and otherwise refreshes item totals,
' customer card data, header discounts, manual price history, advance-payment VAT lines,
' credit-note flags and row numbering before it calls the base. OnChanged reacts to edits of
' single properties by cascading defaults from the document type and organization, and calls
' EndEdit after most groups. OnDeleting flags the deletion and removes the linked saldo and
' predpis.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public MustInherit Class tDoklad
    Inherits tDokladFenrevelShop


    ''' <summary>
    ''' Every early exit still calls MyBase.OnSaving, so the save itself is never suppressed; only
    ''' the recalculation is skipped.
    ''' </summary>
    Protected Overrides Sub OnSaving()

        If oAplikaciaData.SpolocneAppData.Syreza Then
            If Not String.IsNullOrEmpty(NazovScan) Then
                Dim osob As tOsoba
                ' FindMember guards the named write, since the "Chystal" member may not exist on
                ' every document class; SetMemberValue assigns it by name.
                If Me.ClassInfo.FindMember("Chystal") IsNot Nothing Then
                    ' Looks up the person whose assigned user's LoginMeno equals NazovScan; when
                    ' no person matches, FindObject returns Nothing and Chystal is cleared.
                    osob = Uow.FindObject(Of tOsoba)(CriteriaOperator.Parse($"{NameOf(tOsoba.Priradeny)}.{NameOf(tUzivatelBase.LoginMeno)} = ?", NazovScan))
                    Me.SetMemberValue("Chystal", osob)
                End If
            End If
        End If

        ' With application logic off, the only work done is a PDF VAT refresh during an import;
        ' the picker assignment above has already run.
        If AplikacnaLogikaVypnuta Then
            If Uow.PrebiehaImport Then
                AktualizujPDF()
            End If
            MyBase.OnSaving()
            Exit Sub
        Else
            ' And/AndAlso bind tighter than Or/OrElse, so this reads (BolUctovany() Or
            ' UzavretaDPHpreZmenuPoli) OrElse (protection on AndAlso tDokladFS AndAlso manual
            ' pre-posting); the cast runs only after TypeOf succeeds.
            If BolUctovany() Or UzavretaDPHpreZmenuPoli OrElse ManualnaKontaciaSluzba.OchranaBeznychZapisovZapnuta AndAlso TypeOf Me Is tDokladFS AndAlso CType(Me, tDokladFS).ManualnaPredkontaciaFA Then
                MyBase.OnSaving()
                Exit Sub
            End If
        End If


        ' Each item checks its stock card before totals are built from it.
        For Each p As tPol In PolozkyBase
            p.SkontrolujCiMojaKartaNebolaOdstranena()
        Next

        ' LenPrepocetPDF skips stamping, per-item saving and totals; it is reset at the end of
        ' OnSaving, so it affects a single save.
        If Not LenPrepocetPDF Then
            If ZapisujemCtrlF8 Then
                ' Stamps login, short date and short time separated by commas, cut to the first 30
                ' characters by Left.
                CtrlF8 = Left(oAplikaciaData.AktualnyUzivatel.LoginMeno + "," + Now.ToShortDateString + "," + Now.ToShortTimeString, 30)
            Else
                CtrlF8 = String.Empty
            End If


            For Each p As tPol In PolozkyBase
                p.OnSavingDokladu()
            Next

            '=== Aktualizacia vsetkych totalov
            AktualizujDoklad()
        End If

        ' 23.12.2022: Zakaznicka karta pri dokladoch OD/PFV je generovana ako doplnkova funkcionalita v partikularnej tPOH
        If Not TypeOf Me Is tDokladODPFV Then

            ' Document types OD/PFV skip both customer card steps.
            ZakaznickaKartaVyhodnotit()

            If Not Uow.AplikaciaData.SpolocneAppData.Tormero Then
                If TypeOf Me Is tDokladVE Then
                    ZakaznickaKartaGenerovatPohyb()
                End If
            End If
        End If
        ' A save made on this device releases a document that was marked as being edited on
        ' another device.
        If Not ZapisZInehoZariadenia AndAlso RozpracovanyVInomZariadeni Then
            RozpracovanyVInomZariadeni = False
        End If

        ' 26.8.2022
        ' Zlava nebola aktualizovana za cenu pri zmene polozky na existujucom doklade,
        ' preto sa pri zmenenych polozkach zlavy z hlavicky prepocitaju znovu.
        If Not NovyZaznam AndAlso AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovolitZmenuPolozkySoZlavou Then
            ' Each non-zero header discount is reapplied to its slot (1 individual, 2 partner, 3
            ' turnover) with True, and Prepocet then rebuilds the totals.
            If PolozkyBase.Cast(Of tPol).Where(Function(p) p.MaZmeny).Any Then
                If ZlavaIndividPercento <> 0 Then VyratajZlavuNaDoklade1(ZlavaIndividPercento, 1, True)
                If ZlavaPartnerPercento <> 0 Then VyratajZlavuNaDoklade1(ZlavaPartnerPercento, 2, True)
                If ZlavaObratPercento <> 0 Then VyratajZlavuNaDoklade1(ZlavaObratPercento, 3, True)
                Prepocet()
            End If
        End If

        ' Only sales and purchase documents (VE, PE) log manual prices into the price history.
        If Tpoh = eTpoh.VE OrElse Tpoh = eTpoh.PE Then
            Dim itemRucne As IEnumerable(Of Object) = PolozkyBase.Cast(Of Object).Where(Function(p) CType(p, tPol).PovodCeny = ePovodCeny.Manuálne_zadaná)

            For Each polozka As tPol In itemRucne
                ' The history record is created in the document's own unit of work, so it is
                ' committed together with the document.
                Dim itemHistoria As New tHistoriaCeny(Uow)
                With itemHistoria
                    .Zodpovedny = Uow.AplikaciaData.AktualnyUzivatelFromUnit(Uow)
                    .Zmenil = itemHistoria.Zodpovedny.LoginMeno
                    .DatZmCeny = Now
                    .Datum = Now
                    .Neviazana = polozka.SkladKarta.Sklad.Neviazany
                    ' IIf evaluates both arguments, so both SkladKarta and Katalog must be set
                    ' even though only one price is kept; the choice follows the warehouse's
                    ' Neviazany flag.
                    .CenaBezDphPovodna = CDec(IIf(.Neviazana, polozka.SkladKarta.PlatnaCenaBezDPH, polozka.Katalog.PlatnaCenaBezDPH))
                    .CenaDphPovodna = CDec(IIf(.Neviazana, polozka.SkladKarta.PlatnaCenaSDPH, polozka.Katalog.PlatnaCenaSDPH))
                    .CenaBezDph = polozka.CenaBezDph
                    .CenaDph = polozka.CenaDph
                    ' 30.12.2022: doplnenie historickych udajov do historie
                    .TypCeny = eCenoveHladiny.Žiadna_cena
                    .Katalog = polozka.Katalog.Oid
                    .Sklad = polozka.SkladKarta.Sklad.Oid
                    .SkladKarta = polozka.SkladKarta.Oid
                    .KartaCislo = polozka.Katalog.Cislo
                    .KartaNazov = polozka.Katalog.Nazov

                    .Agenda = "Ručne"
                    ' Both numbers are read through a cast to tDokladFS, so a VE/PE document
                    ' reaching this point must be a tDokladFS.
                    .CisloDL = CType(Me, tDokladFS).Cislo
                    .CisloFA = CType(Me, tDokladFS).CisloFa
                End With
                ' Zdroj stays at its default for any Tpoh other than VE or PE, though this loop
                ' only runs for those two.
                If Tpoh = eTpoh.VE Then
                    itemHistoria.Zdroj = eHistoriaCenyZdroj.VE
                End If
                If Tpoh = eTpoh.PE Then
                    itemHistoria.Zdroj = eHistoriaCenyZdroj.PE
                End If
            Next
        End If
        ' Runs again after the totals so advance-payment VAT lines reflect the final amounts.
        AktualizujPDF()
        LenPrepocetPDF = False

        ' 26.08.2024: Toto potrebujeme aktualizovat az po prvotnom ulozeni dokladu
        AktualizujDphDobropisy()

        ' 21.08.2025: Pri kontrole vymazavania poloziek pri rozdeleni dokladu sa nezapaja OnDeleting
        PrecislovatPoradieRiadkuAkJeVCiselnomRadeDiera()
        ' Runs after renumbering so a single remaining row ends up as 1, or as 10 in the stepped
        ' scheme.
        PriradSpravnePoradiePrvemuRiadku()

        ' A deleted document takes its XML audit log with it before the base save.
        If Me.IsDeleted OrElse Me.IsDeleting Then
            If Me.EcosunXmlAuditLog IsNot Nothing Then
                ' 07.06.2025: ak je doklad odstraneny, odstrani sa aj EcosunXmlAuditLog
                Me.EcosunXmlAuditLog.Delete()
            End If
        End If
        ' The base save comes last so every change made above is included.
        MyBase.OnSaving()

    End Sub


    ''' <summary>
    ''' Finds gaps in the row numbers 1..max and, if any exist, renumbers all rows in their current
    ''' order. Example: rows 1, 2, 4 leave 3 missing and become 1, 2, 3. Duplicates with a gap (1,
    ''' 1, 3) become 1, 2, 3, but 1, 1 alone has no gap and is left as it is. An empty list gives
    ''' max 0 and an empty range.
    ''' </summary>
    Private Sub PrecislovatPoradieRiadkuAkJeVCiselnomRadeDiera()
        ' 21.08.2025: Precisluje riadky ak je v poradi diera
        Dim itemPolozky = PolozkyBase.Cast(Of Object).Select(Function(p) Convert.ToInt32(CType(p, tPol).iPoradieRiadku)).ToList()
        Dim maxPoradie = If(itemPolozky.Count > 0, itemPolozky.Max(), 0)
        Dim chybajuciCisla = Enumerable.Range(1, maxPoradie).Except(itemPolozky)

        If chybajuciCisla.Any() Then
            Dim cis As Integer = 1
            Dim cisSlovene As Integer = 10

            ' OrderBy is stable, so rows with equal numbers keep their collection order.
            For Each p As Object In PolozkyBase.Cast(Of Object).OrderBy(Function(l) CType(l, tPol).iPoradieRiadku)
                Dim pol = CType(p, tPol)
                ' With the Zalsania flag on OD/PFV documents, numbering runs 10, 20, 30. Because
                ' 1..9 always count as missing, such documents are renumbered on every save, which
                ' leaves 10, 20, 30 unchanged.
                If Uow.AplikaciaData.SpolocneAppData.Zalsania AndAlso TypeOf Me Is tDokladODPFV Then
                    pol.iPoradieRiadku = cisSlovene
                    cisSlovene += 10
                Else
                    pol.iPoradieRiadku = cis
                    cis += 1
                End If
            Next
        End If
    End Sub

    Private Sub PriradSpravnePoradiePrvemuRiadku()
        If PolozkyBase.Count = 1 Then
            Dim polozka = CType(PolozkyBase.Object(0), tPol)
            If Uow.AplikaciaData.SpolocneAppData.Zalsania AndAlso TypeOf Me Is tDokladODPFV Then
                polozka.iPoradieRiadku = 10
            Else
                polozka.iPoradieRiadku = 1
            End If
        End If
    End Sub


    ''' <summary>
    ''' Sums DphVykaz over all VAT lines. A negative total marks every line as a credit note.
    ''' Otherwise, on a credit-note document, only lines whose plnenie code is "N03" are marked, and
    ''' their ICDPH is taken from the organization when it is empty. Example: lines -100 and +40 sum
    ''' to -60, so both are marked.
    ''' </summary>
    Private Sub AktualizujDphDobropisy()

        ' No VAT lines means nothing to flag.
        If DphPolozkyBase Is Nothing Then Return
        If DphPolozkyBase.Count = 0 Then Return

        Dim vykazDph As Decimal = 0
        For Each item As tDphBase In DphPolozkyBase
            vykazDph += item.DphVykaz
        Next

        Dim bolUplneZaporneDani As Boolean = False
        If vykazDph < 0 Then bolUplneZaporneDani = True

        For Each d As tDphBase In DphPolozkyBase
            If vykazDph < 0 Then
                d.Dobropis = True
            End If
            If Dobropis AndAlso d.DphPlnenie IsNot Nothing AndAlso Not String.IsNullOrEmpty(d.DphPlnenie.Kod) AndAlso d.DphPlnenie.Kod = "N03" Then
                If Not bolUplneZaporneDani Then
                    d.Dobropis = True
                    If String.IsNullOrEmpty(d.ICDPH) Then d.ICDPH = Organizacia.ICDPH
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Both paths only call the base, so the flag has no effect on the result here.
    ''' </summary>
    Protected Overrides Sub OnSaved()

        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
            Exit Sub
        End If

        MyBase.OnSaved()

    End Sub


    ''' <summary>
    ''' aktualizuje DPH PDF pri preddavkovych uhradach
    ''' -------
    ''' Nesmie sa volat priamo, mohlo by dojst k deleteOrphan !!!!
    ''' </summary>
    Public Sub AktualizujPDF()

        ' Only VE and PE documents carry VAT lines for advance payments; other types leave
        ' DphPolozkyBase untouched.
        If TypeOf Me Is tDokladVE Or TypeOf Me Is tDokladPE Then

            Dim existujePredplatok As Boolean = False

            ' Existing advance-payment lines are removed first, so repeated calls rebuild them
            ' rather than add duplicates.
            tDph.VymazPolozkyDphPDF(DphPolozkyBase)

            ' Pridavaj polozky DPH pre preddavkove uhrady
            For Each item As tSaldoPol In Uhrady
                ' Only payments made from an advance add VAT lines, dated by DatumDanPln.
                If item.zPreddavku Then

                    tDph.PridajNovePolozkyDphPDF(DphPolozkyBase, item, DatumDanPln, Organizacia, Me)

                    existujePredplatok = True
                End If
            Next

            ' The summary is updated when at least one advance exists; otherwise the advance
            ' totals are zeroed.
            If existujePredplatok Then
                AktualizujSumarPDF(DphPolozkyBase)
            Else
                NulujPDF()
            End If
        End If

    End Sub


    ''' <summary>
    ''' Empty hook for subclasses to sum the rebuilt advance VAT lines.
    ''' </summary>
    Protected Overridable Sub AktualizujSumarPDF(ByVal itemtDph As XPCollectionSun)
    End Sub

    ''' <summary>
    ''' Empty hook for subclasses to clear the advance totals when no advance exists.
    ''' </summary>
    Protected Overridable Sub NulujPDF()
    End Sub


    ''' <summary>
    ''' The flags are set after the base call; the predpis is deleted before the saldo it belongs
    ''' to.
    ''' </summary>
    Protected Overrides Sub OnDeleting()

        MyBase.OnDeleting()

        MazemDoklad = True
        MazemZDokladu = True

        '23.11.2015: mazanie predpisu ak existuje, vid UI.OnTabClosing()
        If Saldo IsNot Nothing Then

            If Predpis IsNot Nothing Then
                Predpis.Delete()
            End If

            Saldo.Delete()
        End If
    End Sub


    ''' <summary>
    ''' For external movements, picks the organization's account when its number starts with the
    ''' prefix tied to Tpoh, and sets DruhUctDokladu from the type. A non-matching prefix in the
    ''' four listed cases leaves Ucet unchanged instead of falling back. Example: VE with account
    ''' "311…" takes it, while VE with "321…" keeps the current account.
    ''' </summary>
    Public Sub ZmenaUctuaHSPodlaTypu()

        If Typ Is Nothing Then Return

        If TpohExterny Then
            'zmeny urobit za podmienky, ze je zadana org

            If Organizacia?.Ucet IsNot Nothing Then
                Dim ou As tUcetAnalytika = Organizacia.Ucet
                Dim ouu As String = ou.Ucet

                ' An organization account with an empty number falls back to the type's account.
                If String.IsNullOrEmpty(ouu) Then
                    Ucet = Typ.Ucet
                Else
                    Select Case Tpoh
                        Case eTpoh.VE
                            If ouu.StartsWith("311") Or ouu.StartsWith("335") Then
                                Ucet = ou
                            End If
                        Case eTpoh.PE
                            If ouu.StartsWith("321") Then
                                Ucet = ou
                            End If
                        Case eTpoh.OD_PFV
                            If ouu.StartsWith("324") Then
                                Ucet = ou
                            End If
                        Case eTpoh.OV_PFD
                            If ouu.StartsWith("314") Then
                                Ucet = ou
                            End If
                        Case Else
                            Ucet = Typ.Ucet
                    End Select
                End If
            Else
                Ucet = Typ.Ucet
            End If

            DruhUctDokladu = Typ.DruhUctDokladuFA
        End If

        ' HS is updated for both external and internal movements.
        Me.ZmenaHSPodlaTypu()

        ' The organization's note is copied only for new records whose type allows it.
        If Typ.PrenasatPoznamkuOrganizacie AndAlso NovyZaznam AndAlso Organizacia IsNot Nothing Then
            Poznamka = Organizacia.Poznamka
        End If

    End Sub

    ''' <summary>
    ''' HS priority: the current user's HS, then the type's HS; when neither is set, HS stays
    ''' unchanged.
    ''' </summary>
    Friend Sub ZmenaHSPodlaTypu()

        '30.01.2023 - ak je zvolena HS na doklade v Kaktuse, HS sa nema menit pri zmene Typu, ale pri zmene Pouzivatela
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Zalsaria AndAlso HS IsNot Nothing Then Exit Sub

        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.HS IsNot Nothing Then

            ' The user's HS is loaded by Oid into this document's unit of work, since XPO
            ' references must come from the same session.
            HS = Uow.GetObjectByOid(Of tHS)(CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.HS)
        Else

            If Typ.HS IsNot Nothing Then HS = Typ.HS

        End If

    End Sub

    Private Function DajDefaultKoeficient1PreDoklad() As Decimal
        ' A missing Typ or an unlisted code falls to Case Else and gives 0.
        Select Case Typ?.Kod
            Case "253-BA", "253-BB", "253-PP"
                Return 0.15D
            Case "254-BA", "254-BB", "254-PP"
                Return 0.15D
            Case "255-BA", "255-BB", "255-PP"
                Return 0.25D
            Case Else
                Return 0.0D
        End Select
    End Function

    Private Sub NastavDefaultKoeficient1()
        If Uow.AplikaciaData.SpolocneAppData.ElneNex Then
            Dim t = Me.GetType
            ' Exact type comparison is used, so subclasses of these document types fall
            ' through to 0. Without the ElneNex flag, Koeficient1 is left untouched.
            If t = GetType(tDokladODPFV) Then
                Koeficient1 = 0.2D
                Exit Sub
            End If
            If t = GetType(tDokladOVPFD) Then
                Koeficient1 = 0.4D
                Exit Sub
            End If
            If t = GetType(tDokladVI) Then
                ' For exactly tDokladVI the value comes from the type code table.
                Koeficient1 = DajDefaultKoeficient1PreDoklad()
                Exit Sub
            End If
            Koeficient1 = 0.0D
        End If
    End Sub

    ''' <summary>
    ''' Only PE and OV_PFD documents get a cash discount; other movements keep their current values.
    ''' The organization's percentage takes priority over the type's, and with neither set all four
    ''' fields are reset.
    ''' </summary>
    Private Sub NastavSkonto()
        If Tpoh = eTpoh.PE OrElse Tpoh = eTpoh.OV_PFD Then
            If Organizacia IsNot Nothing AndAlso Organizacia.SkontoPercento <> 0 Then
                SkontoPercento = Organizacia.SkontoPercento
                SkontoDni = Organizacia.SkontoDni
                SkontoDatum = Organizacia.SkontoDatum
                NapocitajSkonto()
            ElseIf Typ IsNot Nothing AndAlso Typ.SkontoPercento <> 0 Then
                SkontoPercento = Typ.SkontoPercento
                SkontoDni = Typ.SkontoDni
                SkontoDatum = Typ.SkontoDatum
                NapocitajSkonto()
            Else
                SkontoPercento = 0
                SkontoDni = 0
                SkontoDatum = eSkontoDatum.OdDatumuVystavenia
                Skonto = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Example: Celkom 100.25 at 2% gives 2.005, which rounds away from zero to 2.01. A zero
    ''' percentage leaves Skonto unchanged.
    ''' </summary>
    Public Sub NapocitajSkonto()
        If SkontoPercento <> 0 Then
            Skonto = Math.Round((Celkom / 100 * SkontoPercento), 2, MidpointRounding.AwayFromZero)
        End If
    End Sub


    ''' <summary>
    ''' The static organization event fires before the base handler and only for a different
    ''' reference with logic on. The remaining handlers run after the base and skip when logic is
    ''' off or the values are equal.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' staticky event
        If propertyName = NameOf(Organizacia) AndAlso PredSpracovanimZmenyOrganizacie IsNot Nothing AndAlso
            Not AplikacnaLogikaVypnuta AndAlso Not oldValue Is newValue Then
            PredSpracovanimZmenyOrganizacie.Invoke(Me, CType(newValue, tOrganizacia))
        End If

        MyBase.OnChanged(propertyName, oldValue, newValue)

        If AplikacnaLogikaVypnuta Then Exit Sub
        If Me.CheckIfSameValues(oldValue, newValue) Then Exit Sub


        If propertyName = NameOf(Typ) Then

            ' TypPred, when set, is used instead of oldValue as the previous type for item
            ' adjustment.
            If TypPred IsNot Nothing Then
                NastavPolozkyPodlaTypu(TypPred)
            Else
                NastavPolozkyPodlaTypu(CType(oldValue, tDokladTyp))
            End If

            ZmenaUctuaHSPodlaTypu()
            NastavDphVypocet()
            NastavDobropisPodlaTypu()
            NastavMenu()
            NastavVlastneICDPH(CType(newValue, tDokladTyp))
            NastavFormuUhrady(CType(newValue, tDokladTyp))
            NastavDefaultKoeficient1()
            NastavSkonto()
            NastavVlastnuAdresu()
            ' EndEdit commits the cascaded changes as one edit.
            Me.EndEdit()
        End If

        If propertyName = NameOf(Organizacia) Then
            Dim itemOrganizacia As tOrganizacia = CType(newValue, tOrganizacia)
            ' Clearing the organization triggers none of these updates.
            If itemOrganizacia IsNot Nothing Then

                NastavDphVypocet()
                NastavMenu()
                NastavOrganizaciaNazov(True)
                ZmenaUctuaHSPodlaTypu()
                NastavBankovyUcet()
                ' Runs after NastavBankovyUcet, so the saldo receives the newly chosen bank
                ' account.
                AktualizujSaldo(itemOrganizacia, BankovyUcet)
                NastavPartnera()
                NastavFormuUhrady(Typ)
                NastavHS()
                NastavSkonto()

                ' 06.06.2022: Krajina povodu sa berie z organizacie - neda sa nastavit natvrdo v Typoch
                If TypeOf Me Is tDokladPE Then
                    If CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun)?.Nastavenia.Global.FenrevelModulyIntrastat Then
                        NastavKrajinuPovodu()
                    End If
                End If

                ' Lanrebex: pri zmene organizacie sa prepocitaju ceny poloziek
                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Lanrebex AndAlso (oldValue Is Nothing OrElse (CType(oldValue, tOrganizacia).BriletorCislo.IsEmpty() Xor itemOrganizacia.BriletorCislo.IsEmpty())) Then
                    AktualizujCenyPoloziek()
                End If

                AktualizujOrgZFAnaZDL()

                Me.EndEdit()
            End If
        End If

        If propertyName = NameOf(AdresaDorucenia) Then
            Dim itemAdresa As tAdresa = CType(newValue, tAdresa)
            If itemAdresa IsNot Nothing Then
                NastavPartnera()
                Me.EndEdit()
            End If
        End If

        If propertyName = NameOf(PoznamkaText) Then
            ' P mirrors whether note text is present.
            P = Not String.IsNullOrEmpty(PoznamkaText)
        End If


        If propertyName = NameOf(Mena) Then
            MenaPred = CType(oldValue, tMena)
            If Mena IsNot Nothing Then
                ' Choosing the home currency stores Nothing, so after this handler a non-null Mena
                ' means a foreign currency.
                If CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomacaMena.KodMeny = Mena.KodMeny Then
                    Mena = Nothing
                    CudziaMena = False
                    ZadavatVCudzejMene = False
                Else
                    CudziaMena = True
                End If
            Else
                CudziaMena = False
                ZadavatVCudzejMene = False
            End If
        End If


        ' prepocita ceny vo vsetkych pripadoch
        If propertyName = NameOf(Kurz) Then
            ' tDokladPDF documents skip the rate-based recomputation, and MenaPred is synced only
            ' after recomputing.
            If Not TypeOf Me Is tDokladPDF Then
                PrepocetPoloziekKurz()
                MenaPred = Mena
            End If
        End If

        ' 04.08.2022: pri doklade zo zliav z API sa zlavy v hlavicke neprepocitavaju
        If Not DokladZApiZlavy Then
            ' Header discount edits pass False here, whereas OnSaving passes True for the same
            ' slots.
            If propertyName = NameOf(ZlavaIndividPercento) Then
                VyratajZlavuNaDoklade1(ZlavaIndividPercento, 1, False)
                Me.EndEdit()
            End If
            If propertyName = NameOf(ZlavaPartnerPercento) Then
                VyratajZlavuNaDoklade1(ZlavaPartnerPercento, 2, False)
                Me.EndEdit()
            End If
            If propertyName = NameOf(ZlavaObratPercento) Then
                VyratajZlavuNaDoklade1(ZlavaObratPercento, 3, False)
                Me.EndEdit()
            End If
        End If

        If propertyName = NameOf(ZauctSkl) Then
            ' The new Boolean switches item booking prices on or off.
            NastavUctovnuCenuPoloziek(CType(newValue, Boolean))
            Me.EndEdit()
        End If


        If propertyName = NameOf(Zakazka) Then
            NacitajPriradeneho(Me)
            Me.EndEdit()
        End If

        If propertyName = NameOf(Mobil) Then
            PriradOsobuMobil()
            Me.EndEdit()
        End If

        If propertyName = NameOf(DokladMail) Then
            PriradOsobuMail()
            Me.EndEdit()
        End If

        ' A new person is linked to both mobile and mail contacts.
        If propertyName = NameOf(Osoba) Then
            PriradOsobuMobil()
            PriradOsobuMail()
            Me.EndEdit()
        End If

        If propertyName = NameOf(SkontoPercento) Then
            NapocitajSkonto()
            Me.EndEdit()
        End If

        If propertyName = NameOf(Doprava) Then
            ' With the Allero flag, CisloOP mirrors the transport name and is cleared when none is
            ' selected.
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Allero Then
                If Doprava Is Nothing Then
                    CisloOP = String.Empty
                Else
                    CisloOP = Doprava.Nazov
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' On a collective invoice, when the global setting is on, copies the organization, name,
    ''' addresses, main bank account and ICDPH to every linked delivery note. Without a postal
    ''' address, delivery falls back to this invoice's own FakturacnaAdresa.
    ''' </summary>
    Private Sub AktualizujOrgZFAnaZDL()

        If TypeOf Me Is tDokladPEVE AndAlso CType(Me, tDokladPEVE).TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA _
            AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalOasis.AktualizovatOrgZFAnaZDL Then
            If TypeOf Me Is tDokladVE Then
                Dim zberne As ObneDor.Fw.Data.XPCollectionSun = CType(Me, tDokladVE).ZberneDl
                For Each z As tDokladVE In zberne
                    z.Organizacia = Organizacia
                    z.OrganizaciaNazov = Organizacia?.Nazov
                    z.FakturacnaAdresa = Organizacia?.FakturacnaAdresa
                    If Organizacia?.PostovaAdresa IsNot Nothing Then
                        z.AdresaDorucenia = Organizacia?.PostovaAdresa
                    Else
                        z.AdresaDorucenia = FakturacnaAdresa
                    End If
                    z.BankovyUcet = Organizacia?.HlavnyUcet
                    z.ICDPH = Organizacia?.ICDPH
                Next
            ElseIf TypeOf Me Is tDokladPE Then
                Dim zberne As ObneDor.Fw.Data.XPCollectionSun = CType(Me, tDokladPE).ZberneDl
                For Each z As tDokladPE In zberne
                    z.Organizacia = Organizacia
                    z.OrganizaciaNazov = Organizacia?.Nazov
                    z.FakturacnaAdresa = Organizacia?.FakturacnaAdresa
                    If Organizacia?.PostovaAdresa IsNot Nothing Then
                        z.AdresaDorucenia = Organizacia?.PostovaAdresa
                    Else
                        z.AdresaDorucenia = FakturacnaAdresa
                    End If
                    z.BankovyUcet = Organizacia?.HlavnyUcet
                    z.ICDPH = Organizacia?.ICDPH
                Next
            End If
        End If

    End Sub


    Private Sub NastavVlastnuAdresu()
        '07.11.2021: Predvolena vlastna adresa sa nastavi na hodnotu typu agendy iba pre novy zaznam,
        'pretoze pri zmene typu na existujucom doklade by sme menili uz zadanu adresu.

        If NovyZaznam AndAlso Typ?.VlastnaAdresa IsNot Nothing Then
            VlastnaAdresa = Typ.VlastnaAdresa
        End If
    End Sub
    ''' <summary>
    ''' Fills the contact's person only when it has none, so an existing owner is never overwritten.
    ''' </summary>
    Private Sub PriradOsobuMail()
        If Osoba IsNot Nothing AndAlso DokladMail IsNot Nothing AndAlso DokladMail.Osoba Is Nothing Then
            DokladMail.Osoba = Osoba
        End If
    End Sub
    Private Sub PriradOsobuMobil()
        If Osoba IsNot Nothing AndAlso Mobil IsNot Nothing AndAlso Mobil.Osoba Is Nothing Then
            Mobil.Osoba = Osoba
        End If
    End Sub
    ''' <summary>
    ''' Without a saldo the new organization and account are not propagated.
    ''' </summary>
    Private Sub AktualizujSaldo(org As tOrganizacia, bankovyUcet As tBankovyUcet)
        If Saldo IsNot Nothing Then
            Saldo.Organizacia = org
            Saldo.BankovyUcet = bankovyUcet
        End If
    End Sub
    ''' <summary>
    ''' The main account wins; when there is none, the first listed account is used; with no
    ''' accounts at all, BankovyUcet becomes Nothing.
    ''' </summary>
    Private Sub NastavBankovyUcet()
        If Organizacia.HlavnyUcet Is Nothing AndAlso Organizacia.BankoveUcty.Count > 0 Then
            BankovyUcet = CType(Organizacia.BankoveUcty.Object(0), tBankovyUcet)
        Else
            BankovyUcet = Organizacia.HlavnyUcet
        End If
    End Sub

    ''' <summary>
    ''' Items whose card is non-stock keep their price. With no Katalog the comparison yields
    ''' Nothing and the item is skipped. Stock items get PriemernaCena when zauct is True, and 0
    ''' otherwise.
    ''' </summary>
    Private Sub NastavUctovnuCenuPoloziek(ByVal zauct As Boolean)

        For Each p As tPolFS In PolozkyBase
            If p.Katalog?.Charakter <> eCharakterKarty.Neskladová Then
                If zauct Then
                    p.CenaUctovna = p.PriemernaCena
                Else
                    p.CenaUctovna = 0
                End If
            End If
        Next

    End Sub

End Class

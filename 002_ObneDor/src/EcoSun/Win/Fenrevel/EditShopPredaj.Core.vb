' Runs the shop sale form's core work on receipts and product cards. VratKartaCore turns a scanned
' or typed search text into a card, a customer card or side values such as weight and EAN
' discount, trying several fallbacks in turn. VratKartaGetCmat and VratKartaDarcek open the card
' grid as a modal picker and then re-read the chosen card in the form's Uow. The Blocek methods
' set up the shared Paragon, Zaloha and item grid for a new, edited, viewed, external or copied
' receipt. BonovaKniha groups kitchen items not yet printed by printer and prints them, and
' BlocekUlozit turns a failed save into a message and False.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.EcoSun.Data
Imports ObneDor.ecoSun.Win
Imports ObneDor.Fw.Base.Chyby10
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Results come back only through the ByRef parameters, and a parameter is only written when
    ''' its branch finds something. The EAN search can also set pMjPV, pHmotnost, pZlavaEAN or
    ''' pZakazatGetCmat while leaving pKarta as Nothing, so callers must read all of them, not just
    ''' the card.
    ''' </summary>
    Private Sub VratKartaCore(ByRef pKarta As tKarta, ByRef pZakaznickaKarta As tZakaznickaKarta, ByRef pMjPV As tMjPV, ByRef pZakazatGetCmat As Boolean, ByRef pHmotnost As Decimal, ByRef pZlavaEAN As Decimal, pSklad As tSklad, pVyhladat As String, pAkoHladat As tNastaveniaShopUzivatel.eAkoHladat,
                                Optional pPresnaZhoda As Boolean = True)
        Dim criteria As CriteriaOperator = VratCriteriaOperator(pSklad, pVyhladat, pAkoHladat, pPresnaZhoda)
        ' vEANinteger, built from the input by Retazce.IbaCisla, is used only for length checks
        ' below. It must be exactly 13 characters long for the discount-EAN step and at least 13
        ' for the not-found warning.
        Dim vEANinteger As String = Retazce.IbaCisla(pVyhladat)
        Select Case pAkoHladat
            Case tNastaveniaShopUzivatel.eAkoHladat.EAN
                ' When duplicate EANs are allowed, matches are counted before any single lookup.
                ' The view fetches only Oid, so counting does not load whole card objects.
                If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitDuplicityEAN Then
                    Dim vView As New XpViewSun(Uow, GetType(tKarta), String.Empty, criteria)
                    vView.Properties.Add(New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True))
                    Dim vPocetZaznamov As Integer = vView.Count
                    ' With both ViacEAN and Pelmevex on, matches on the additional EAN codes add
                    ' to the total. For example, one direct match plus one additional-EAN match
                    ' gives 2, which is treated as ambiguous.
                    If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ViacEAN And AplikaciaData.SpolocneAppData.Pelmevex Then
                        vView = New XpViewSun(Uow, GetType(tKarta), String.Empty, DataSpolfunEcoSun.VratCriteriaOperatorDalsiEAN(AplikaciaDataEcoSun, Nothing, pSklad, pVyhladat, pAkoHladat, pPresnaZhoda))
                        vView.Properties.Add(New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True))
                        vPocetZaznamov += vView.Count
                    End If
                    ' An ambiguous code returns Nothing and skips every fallback below, so the
                    ' warning dialog is not shown for duplicate codes.
                    If vPocetZaznamov > 1 Then
                        pKarta = Nothing
                        Return
                    End If
                End If
                pKarta = Uow.FindObject(Of tKarta)(criteria)
                ' The fallbacks run in a fixed order: additional EAN, then packaging EAN (which
                ' may set pMjPV), then the weight mask (which may set pHmotnost). Each step runs
                ' only while no card has been found yet.
                If pKarta Is Nothing Then
                    If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ViacEAN Then
                        pKarta = VratKartaPodlaViacEAN(pSklad, pVyhladat)
                    End If
                    If pKarta Is Nothing AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ViacMJ Then
                        pKarta = VratKartaPodlaBaleniaEAN(pSklad, pVyhladat, pMjPV)
                    End If
                    If pKarta Is Nothing AndAlso AplikaciaDataEcoSun.Nastavenia.PocitacShop.MaskaHmotnostEAN.IsNotEmpty Then
                        ' The weight lookup is given the Nazov search mode here, not EAN, even
                        ' though this is the EAN branch.
                        pKarta = VratKartaPodlaHmotnost(pSklad, pVyhladat, tNastaveniaShopUzivatel.eAkoHladat.Nazov, pHmotnost)
                    End If
                    If pKarta Is Nothing AndAlso Not AplikaciaDataEcoSun.Nastavenia.PocitacShop.MaskaZlavaEAN.IsEmpty AndAlso vEANinteger.Length = 13 Then
                        ' A discount EAN sets only pZlavaEAN and leaves pKarta as Nothing. That
                        ' means the not-found warning below can still fire for the same
                        ' 13-character code.
                        pZlavaEAN = VratZlavaEAN(pVyhladat)
                    End If
                    If pKarta Is Nothing AndAlso AplikaciaDataEcoSun.Nastavenia.PocitacShop.VarovanieNenajdenyEAN AndAlso Not vEANinteger.Length < 13 Then
                        Dim vNenajdenyEAN As New ShopPredajNenajdenyEAN(AplikaciaWinEcoSun, vEANinteger)
                        vNenajdenyEAN.ShowDialog()
                        ' After the warning, pZakazatGetCmat tells the caller not to open the card
                        ' picker for this code.
                        pZakazatGetCmat = True
                    End If
                End If
            Case tNastaveniaShopUzivatel.eAkoHladat.Nazov, tNastaveniaShopUzivatel.eAkoHladat.KatalogoveCislo, tNastaveniaShopUzivatel.eAkoHladat.Objednavacie
                ' Only the ordering-number search under Pelmevex is checked for ambiguity. More
                ' than one match returns Nothing without a lookup.
                If AplikaciaDataEcoSun.SpolocneAppData.Pelmevex And pAkoHladat = tNastaveniaShopUzivatel.eAkoHladat.Objednavacie Then
                    Dim vView As New XpViewSun(Uow, GetType(tKarta), String.Empty, criteria)
                    vView.Properties.Add(New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True))
                    If vView.Count > 1 Then
                        pKarta = Nothing
                        Return
                    End If
                End If
                pKarta = Uow.FindObject(Of tKarta)(criteria)
            ' A description search falls back to the weight mask using the description mode
            ' itself, not Nazov as in the EAN branch.
            Case tNastaveniaShopUzivatel.eAkoHladat.Popis
                pKarta = Uow.FindObject(Of tKarta)(criteria)
                If pKarta Is Nothing Then
                    If AplikaciaDataEcoSun.Nastavenia.PocitacShop.MaskaHmotnostEAN.IsNotEmpty Then
                        pKarta = VratKartaPodlaHmotnost(pSklad, pVyhladat, pAkoHladat, pHmotnost)
                    End If
                End If
            Case tNastaveniaShopUzivatel.eAkoHladat.ZakaznickaKarta
                ' This branch fills only pZakaznickaKarta; pKarta is left as the caller passed it.
                pZakaznickaKarta = Uow.FindObject(Of tZakaznickaKarta)(criteria)
        End Select
    End Sub

    ''' <summary>
    ''' Returns the card picked in the grid, re-read from this form's Uow, or Nothing if the dialog
    ''' ends in a mode other than Nove or Vyber. Passing ZoznamKariet switches the grid to
    ''' multi-select. In Vyber mode the list then receives every picked card, while the return value
    ''' is still only the single selected one.
    ''' </summary>
    Private Function VratKartaGetCmat(pSklad As tSklad, pVyhladat As String, pModifikator As GridKarta.eKlavesModifikator, Optional ByRef ZoznamKariet As List(Of tKarta) = Nothing) As tKarta
        Dim vKartaGetCmat As tKarta = Nothing
        Dim VybraneKarty As XPCollectionSun = Nothing
        Dim vKartaNova As tKarta = Nothing
        ' One grid window per Agenda is kept open and reused. The first call creates and registers
        ' it; later calls just load the new search parameters with SetNewShop.
        Dim VolaneOkno As GridKarta = CType(AplikaciaWin.VratOtvoreneOkno(Agenda), GridKarta)
        If VolaneOkno Is Nothing Then
            AplikaciaWin.PridajOtvoreneOkno(Agenda, New GridKarta(AplikaciaWinEcoSun, pSklad, pVyhladat, Paragon, Paragon.Polozky, ZoznamKariet IsNot Nothing, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie1, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie2, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie3, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie4, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie5, pModifikator, Paragon.CenyNaKarte))
            VolaneOkno = AplikaciaWin.VratOtvoreneOkno(Agenda)
        Else
            VolaneOkno.SetNewShop(pSklad, pVyhladat, Paragon, Paragon.Polozky, ZoznamKariet IsNot Nothing, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie1, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie2, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie3, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie4, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie5, pModifikator, Paragon.CenyNaKarte)
        End If
        VolaneOkno.VolacieOkno = Me
        VolaneOkno.NezatvaratOkno = True
        ' Each time, the grid is limited to card variants valid for documents, with invalid cards
        ' excluded.
        VolaneOkno.GridFormParam.Criteria = tKarta.VariantCriteriaPreDoklady(AplikaciaDataEcoSun) And DajCriteriaNeplatnaKarta()
        VolaneOkno.TypLayout = "Shop"
        VolaneOkno.RezimFormu = eFormRezim.Adding
        With VolaneOkno.UPanelGridKarta
            .DC_Postfix = Agenda
            If AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.VyberKarietVlastneStlpce Then
                ' The KS suffix gives the user's own column layout a separate saved grid
                ' configuration.
                .DC_Postfix &= "KS"
            End If
        End With
        VolaneOkno.ShowDialog()
        Select Case VolaneOkno.GridPanel.Rezim
            Case ePanelRezim.Nove
                vKartaGetCmat = TryCast(VolaneOkno.GridPanel.VybranyObject, tKarta)
                If vKartaGetCmat IsNot Nothing Then
                    ' The grid's object is looked up again by Oid so the card used on the receipt
                    ' belongs to this form's Uow, not to the grid's data.
                    vKartaNova = TryCast(Uow.FindObject(GetType(tKarta), CriteriaOperator.Parse("Oid = ?", vKartaGetCmat.Oid)), tKarta)
                End If
            Case ePanelRezim.Vyber
                vKartaGetCmat = TryCast(VolaneOkno.GridPanel.VybranyObject, tKarta)
                If vKartaGetCmat IsNot Nothing Then
                    vKartaNova = TryCast(Uow.FindObject(GetType(tKarta), CriteriaOperator.Parse("Oid = ?", vKartaGetCmat.Oid)), tKarta)
                    VybraneKarty = VolaneOkno.GridPanel.VybranyObjectMulti
                    If VybraneKarty IsNot Nothing Then
                        For Each vVybranaKarta As tKarta In VybraneKarty
                            vKartaGetCmat = TryCast(Uow.FindObject(GetType(tKarta), CriteriaOperator.Parse("Oid = ?", vVybranaKarta.Oid)), tKarta)
                            If vKartaGetCmat IsNot Nothing Then
                                ' The quantity the user typed in the grid is copied from the grid
                                ' object onto the Uow copy before it is added to the list.
                                vKartaGetCmat.RucneZadaneMnozstvo = vVybranaKarta.RucneZadaneMnozstvo
                                ZoznamKariet.Add(vKartaGetCmat)
                            End If
                        Next
                    End If
                End If
        End Select
        Return vKartaNova
    End Function

    ''' <summary>
    ''' Opens a new, unregistered grid that lists only gift cards whose catalog point value is above
    ''' 0 and at most pBodovaHodnota. For example, with 50 points a card worth 30 is offered, while
    ''' cards worth 0 or 60 are not. The function returns Nothing when nothing is chosen.
    ''' </summary>
    Private Function VratKartaDarcek(pBodovaHodnota As Decimal) As tKarta
        Dim panelAgenda As String = "SHOP_Darcek"
        Dim VybranaKarta As tKarta = Nothing
        Dim UPanel As uPanelGridKarta
        Dim VybranySklad As tSklad = DirectCast(pbGridLookUpEditXnoSklad.EditValue, tSklad)
        Dim VolaneOkno As New GridKarta(AplikaciaWinEcoSun, VybranySklad, String.Empty, Paragon, Paragon.Polozky, False, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie1, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie2, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie3, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie4, AplikaciaDataEcoSun.Nastavenia.UzivatelShop.Hladanie5, GridKarta.eKlavesModifikator.Ziadny, Paragon.CenyNaKarte)
        VolaneOkno.GridFormParam.Criteria = CriteriaOperator.Parse($"({NameOf(tKarta.Katalog)}.BodovaHodnota > 0) And ({NameOf(tKarta.Katalog)}.BodovaHodnota <= ?)", pBodovaHodnota)
        VolaneOkno.VolacieOkno = Me
        VolaneOkno.NezatvaratOkno = True
        VolaneOkno.TypLayout = "Shop"
        VolaneOkno.RezimFormu = eFormRezim.Adding
        UPanel = VolaneOkno.UPanelGridKarta
        ' The separate SHOP_Darcek postfix keeps this picker's grid layout apart from the normal
        ' card search.
        UPanel.DC_Postfix = panelAgenda

        VolaneOkno.ShowDialog()
        If Not VolaneOkno.GridPanel.VybranyObject Is Nothing Then
            VybranaKarta = TryCast(VolaneOkno.GridPanel.VybranyObject, tKarta)
            If Not VybranaKarta Is Nothing Then
                ' The chosen card is loaded by Oid in this form's Uow before it is returned.
                VratKartaDarcek = Uow.FindObjectByOid(Of tKarta)(VybranaKarta.Oid, False)
            End If
        End If
    End Function


    ''' <summary>
    ''' Starts a blank shop receipt and resets the per-receipt state: deposit, opening-discount flag
    ''' and take-away checkbox. It then reloads receipt numbers and card prices and binds the grid
    ''' to the new item collection.
    ''' </summary>
    Private Sub BlocekNovy()
        Paragon = Fiscal.VratParagonNovy(Uow, tParagon.eTypHlavicky.Normalna, tParagon.ePovod.Shop)
        ' A set reference to an original receipt marks the new receipt as linked to that original,
        ' as for returns.
        If ParagonReferenciaNaPovodny.IsNotEmpty Then Paragon.ParagonVratenieOriginalIdentifikacia = ParagonReferenciaNaPovodny
        Zaloha = New clsZaloha(Fiscal)
        PelmevexTerazJeUvodnaZlava = False
        pbCheckEditZoSebou.Checked = False
        Fiscal.ParagonCislaNacitat()
        PripravCenyNaKarte()
        Fiscal.DisplayText("Voľná pokladňa", "")
        pbGridControlPolozky.DataSource = Paragon.Polozky
        ZobrazSumaCelkom()
        If AplikaciaDataEcoSun.Nastavenia.PocitacShop.OtvoreneStolyIdentifikator Then BlocekIdentifikatorPridat()
        If SpracovanieDoklad = eSpracovanieDoklad.Paragon Then BlocekParagonPridat()
    End Sub

    ''' <summary>
    ''' Loads the existing receipt EditParagonOid and prepares it for further editing. It refreshes
    ''' the date and DKP and shows the subtotal on the display, labelled by header type and origin;
    ''' any other combination keeps "Medzisúčet".
    ''' </summary>
    Private Sub BlocekOprava()
        Dim vPopis As String = "Medzisúčet"
        Paragon = CType(Uow.FindObject(GetType(tParagon), CriteriaOperator.Parse("Oid = ?", EditParagonOid)), tParagon)
        If ParagonReferenciaNaPovodny.IsNotEmpty Then Paragon.ParagonVratenieOriginalIdentifikacia = ParagonReferenciaNaPovodny
        ' A pending "finish closing without terminal" request on the panel applies only when it
        ' names this receipt. It is moved onto the receipt and cleared on the panel, so it takes
        ' effect once.
        If Panel IsNot Nothing AndAlso Panel.PriUzatvariPokracovatUzatvorenimBezTerminalu.Item1 AndAlso Panel.PriUzatvariPokracovatUzatvorenimBezTerminalu.Item2 = EditParagonOid Then
            Paragon.PriUzatvariPokracovatUzatvorenimBezTerminalu = True
            Panel.PriUzatvariPokracovatUzatvorenimBezTerminalu = (False, Nothing)
        End If
        Paragon.Datum = Now
        Paragon.DKP = Fiscal.DKP
        ' Items are sorted by Poradie so the grid and display keep their entry order.
        Paragon.Polozky.Sorting = New SortingCollection(New SortProperty("Poradie", SortingDirection.Ascending))
        Zaloha = New clsZaloha(Fiscal)
        PelmevexTerazJeUvodnaZlava = False
        Fiscal.ParagonCislaNacitat()
        Paragon.CenyNaKarte = New CenyNaKarte(True)
        PripravCenyNaKarte()
        Select Case Paragon.TypHlavicky
            Case tParagon.eTypHlavicky.Normalna
                Select Case Paragon.Povod
                    Case tParagon.ePovod.Shop
                        vPopis = "Suma bločku"
                    Case tParagon.ePovod.FAIS
                        vPopis = "Suma dokladu"
                End Select
            Case tParagon.eTypHlavicky.UhradaFaktury
                vPopis = "Úhrada faktúry"
        End Select
        ' The displayed subtotal is Celkom minus the individual discount claim. For example, 20.00
        ' with 2.00 claimed shows 18.00.
        Fiscal.DisplayMedziSucet(Paragon.Celkom - Paragon.ZlavaIndividualnaNarok, vPopis)
        ObrazkyVsetkyPrirad()
        pbGridControlPolozky.DataSource = Paragon.Polozky
        ZakaznickaKartaPrirad(Paragon.ZakaznickaKarta)
        ZobrazSumaCelkom()
    End Sub

    ''' <summary>
    ''' Viewing reuses the edit setup unchanged; this method adds no read-only handling of its own.
    ''' </summary>
    Private Sub BlocekPrezeranie()
        BlocekOprava()
    End Sub

    Private Sub BlocekExterny()
        BlocekOprava()
    End Sub

    ''' <summary>
    ''' Builds a new receipt with the original's origin, then copies the header type, discounts,
    ''' note and each item's stock, quantity, unit and VAT price fields. If EditParagonOid finds no
    ''' receipt, nothing changes.
    ''' </summary>
    Private Sub BlocekKopia()
        Dim vOriginalyParagon As tParagon = CType(Uow.FindObject(GetType(tParagon), CriteriaOperator.Parse("Oid = ?", EditParagonOid)), tParagon)
        If vOriginalyParagon IsNot Nothing Then
            Paragon = Fiscal.VratParagonNovy(Uow, tParagon.eTypHlavicky.Normalna, vOriginalyParagon.Povod)
            If ParagonReferenciaNaPovodny.IsNotEmpty Then Paragon.ParagonVratenieOriginalIdentifikacia = ParagonReferenciaNaPovodny
            Zaloha = New clsZaloha(Fiscal)
            Fiscal.ParagonCislaNacitat()
            PripravCenyNaKarte()
            ' The header type is copied after creation because the new receipt is always created
            ' as Normalna.
            Paragon.TypHlavicky = vOriginalyParagon.TypHlavicky
            Paragon.ZlavaPolozkou = vOriginalyParagon.ZlavaPolozkou
            Paragon.ZlavaIndividualnaPerc = vOriginalyParagon.ZlavaIndividualnaPerc
            Paragon.ZlavaIndividualnaCelkom = vOriginalyParagon.ZlavaIndividualnaCelkom
            Paragon.Poznamka = vOriginalyParagon.Poznamka
            For Each vPolozka As tParagonPol In vOriginalyParagon.Polozky
                Dim vParagonPol As New tParagonPol(Uow)
                vParagonPol.Paragon = Paragon
                vParagonPol.TypPolozky = vPolozka.TypPolozky
                vParagonPol.Poradie = vPolozka.Poradie
                vParagonPol.SkladKarta = vPolozka.SkladKarta
                vParagonPol.CisloPolozky = vPolozka.CisloPolozky
                vParagonPol.NazovPolozky = vPolozka.NazovPolozky
                vParagonPol.Vydaj = vPolozka.Vydaj
                vParagonPol.Vydaj_mj = vPolozka.Vydaj_mj
                vParagonPol.Balenie = vPolozka.Balenie
                vParagonPol.MJ = vPolozka.MJ
                vParagonPol.MJPV = vPolozka.MJPV

                vParagonPol.DphSadzba = vPolozka.DphSadzba
                vParagonPol.CenaDph = vPolozka.CenaDph
                vParagonPol.CenaDphPredZlD = vPolozka.CenaDphPredZlD
                vParagonPol.CenaDphPredZlP = vPolozka.CenaDphPredZlP
                vParagonPol.CenaDphCennik = vPolozka.CenaDphCennik
                vParagonPol.CenaBezDph = vPolozka.CenaBezDph
                vParagonPol.CenaBezDphPredZlD = vPolozka.CenaBezDphPredZlD
                vParagonPol.CenaBezDphPredZlP = vPolozka.CenaBezDphPredZlP
                vParagonPol.CenaBezDphCennik = vPolozka.CenaBezDphCennik
                ObrazokPrirad(vParagonPol)
                Paragon.Polozky.Add(vParagonPol)
            Next
            Fiscal.DisplayMedziSucet(Paragon.Celkom - Paragon.ZlavaIndividualnaNarok, "Medzisúčet")
            pbGridControlPolozky.DataSource = Paragon.Polozky
            ZobrazSumaCelkom()
        End If
    End Sub

    ''' <summary>
    ''' Prints kitchen tickets only for items whose department has a kitchen printer and which have
    ''' not been printed before. Each such item is marked printed at once, so a repeat call sends
    ''' only newly added items.
    ''' </summary>
    Private Sub BonovaKniha()
        Dim vBonKnihaZoznam As New Dictionary(Of tKarta, Decimal)
        For Each vParPolozka As tParagonPol In Paragon.Polozky
            If String.IsNullOrEmpty(vParPolozka.SkladKarta?.Katalog?.Oddelenie?.KuchynaTlaciaren) Then Continue For
            If vParPolozka.TlacBonovaKniha Then Continue For
            vParPolozka.TlacBonovaKniha = True
            If Not vBonKnihaZoznam.ContainsKey(vParPolozka.SkladKarta) Then vBonKnihaZoznam.Add(vParPolozka.SkladKarta, Decimal.Zero)
            ' Quantities are summed per card across items. For example, two lines of one card with
            ' Vydaj 2 and 1 print as a single line of 3.
            vBonKnihaZoznam(vParPolozka.SkladKarta) += vParPolozka.Vydaj
        Next
        If vBonKnihaZoznam.Count = 0 Then Return
        ' A second pass groups the summed cards by printer name, so each printer gets one ticket.
        Dim vBonKnihaTlaciarne As New Dictionary(Of String, List(Of (tKarta, Decimal)))
        For Each vKeyPair As KeyValuePair(Of tKarta, Decimal) In vBonKnihaZoznam
            If Not vBonKnihaTlaciarne.ContainsKey(vKeyPair.Key.Katalog.Oddelenie.KuchynaTlaciaren) Then
                vBonKnihaTlaciarne.Add(vKeyPair.Key.Katalog.Oddelenie.KuchynaTlaciaren, New List(Of (tKarta, Decimal)))
            End If
            vBonKnihaTlaciarne(vKeyPair.Key.Katalog.Oddelenie.KuchynaTlaciaren).Add((vKeyPair.Key, vKeyPair.Value))
        Next
        For Each vKeyPair As KeyValuePair(Of String, List(Of (tKarta, Decimal))) In vBonKnihaTlaciarne
            BonovaKnihaTlac(vKeyPair.Key, vKeyPair.Value)
        Next
    End Sub

    Private Sub BonovaKnihaTlac(pTlaciaren As String, pZoznam As List(Of (tKarta, Decimal)))
        Dim Obsah As String = String.Empty
        If Paragon.Identifikator.IsNotEmpty Then
            ' The receipt identifier, when present, heads the ticket and is followed by two blank
            ' lines.
            Obsah.WriteLine($"{Paragon.Identifikator}:")
            Obsah.WriteBlankLine(2)
        End If
        For Each vPol As (pKarta As tKarta, pMnozstvo As Decimal) In pZoznam
            ' Each line pads the catalog name to 30 left-aligned characters and right-aligns the
            ' quantity in 5.
            Obsah.WriteLine($"{vPol.pKarta.Katalog.Nazov,-30}{vPol.pMnozstvo,5}")
        Next
        ' Under Option Compare Text, this name match ignores case. A matching name sends the text
        ' to the fiscal device's direct print instead of a named printer.
        If pTlaciaren = "Fiškálna tlačiareň" Then
            BonovaKnihaTlacFM(Obsah)
        Else
            BonovaKnihaTlacTlaciaren(pTlaciaren, Obsah)
        End If
    End Sub

    Private Sub BonovaKnihaTlacFM(pObsah As String)
        Fiscal.PriamaTlac(pObsah)
    End Sub

    Private Sub BonovaKnihaTlacTlaciaren(pTlaciaren As String, pObsah As String)
        Dim vBlockovaTlac As New BlockovaTlacText
        ' If the printer cannot be set, the ticket is dropped silently, although the items are
        ' already marked as printed.
        If Not vBlockovaTlac.NastavTlaciaren(pTlaciaren) Then Return
        vBlockovaTlac.Tlac(pObsah)
    End Sub

    ''' <summary>
    ''' Any exception from saving is stored in UzatvorenieDataChyba, shown to the user, and turned
    ''' into False. The Finally block detaches the ChybaCommitu handler from the current Paragon
    ''' whether the save succeeds or fails.
    ''' </summary>
    Private Function BlocekUlozit() As Boolean
        Try
            Return BlocekUlozitCore()
        Catch ex As Exception
            UzatvorenieDataChyba = ex.Message
            Info.ZobrazitText("Uloženie dát zlyhalo!", UzatvorenieDataChyba, True, True)
            Return False
        Finally
            If Paragon IsNot Nothing Then RemoveHandler Paragon.ChybaCommitu, AddressOf UzatvorenieDataChybaCommit
        End Try
    End Function

End Class
End Namespace

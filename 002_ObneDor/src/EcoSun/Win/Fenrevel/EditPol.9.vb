Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.GridKarta

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Editačná jednotka dokladovej položky
''' </summary>
Partial Public Class EditPol
    Inherits _frmEditDetail

    Public Overrides Function Save(TypSave As SavedType) As Boolean
        ' Set before the base save so the price lock is stored with the line.
        If BlokujCenuPriManualnejZmene Then EditPolozka.BlokovanaCena = True
        ' The scope is disposed when the base save returns, even if it throws.
        Using EfakturaKontrolaZmien.ZacniOznamovanieDemo(EditUnitOfWork, Nothing)
            Return MyBase.Save(TypSave)
        End Using
    End Function

    Private Sub EditPol_BeforeEditObjectSave()
        ' The percentage is set only when inserting, and before the pre-save steps run.
        If EditMod = EditMod.Insert AndAlso JeVydajZapozickyWelsalio() Then NastavPercentoPoVybereKarty()
        FunkciePredSave(EditPolozka, True)
    End Sub

    Private Sub EditPol_AfterSave()
        'Spoľahlivé vytvorenie textu čísla povodnej faktúry do všetkých položiek.
        If AplikaciaWin?.AplikaciaData?.SpolocneAppData?.ObrarelCentrala = True Then

            If pbTextEditCisloPovodnejFA IsNot Nothing Then

                Dim robilaZml = TryCast(pbTextEditCisloPovodnejFA.EditValue, String)
                ' Nothing becomes an empty string, so the call always receives a string, possibly
                ' empty.
                robilaZml = If(robilaZml, String.Empty).Trim

                VlozCisloPovodnejFA_DoVsetkychPoloziek(robilaZml)

            End If

        End If

        ' The discount is applied through the parent grid only when one is pending; ParentPanel
        ' must then be a uPanelGridPol or the cast throws.
        If EditPolozka.TempIndividZlava <> 0 Then
            CType(ParentPanel, uPanelGridPol).UrobZlavuIndPolozkovu(EditPolozka, False)
            CType(ParentPanel, uPanelGridPol).ZmenVolbyMenuFunkcie()
        End If
        EditPolozka.TempIndividZlava = 0 'Aby netreslo aj keď po uložení zmeníme cenu v položke.

        ' Saving a set or a component changes the set's price in other rows, so the grid is
        ' refreshed.
        If JeSadaSKomponentmi(EditPolozka) OrElse JeKomponentSady(EditPolozka) Then
            ParentPanel?.GridView?.RefreshData()
        End If
    End Sub

    Private Sub EditPol_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs)
        If EditMod <> EditMod.Delete Then 'Ak je vymazanie, znamena ze sme stlacili vymazat a nechceme pri tom ukladat.

            If SaveStatus = eSaveStatus.NotSaved Then 'ak ešte nebolo uložené cez MajDaSa (klaves...) - neopakujeme.
                ' Handles only the case where a pending individual discount is the only change
                ' since the form was shown.
                If EditObject.ZmenyPoShown = 0 AndAlso EditPolozka.TempIndividZlava <> 0 Then
                    If Info.Yn($"Uložiť zmenenú individuálnu zľavu na položke {EditPolozka.Katalog?.CisloNazov}?") Then
                        Save(SavedType.Close)
                        'Ošetrenie zrušenia, vracia, ak nemá byť zavretie Okna, inak zavrie hneď bez hlásky zaviesť neuložené zmeny
                        Ukoncovanie = eUkoncovanie.Zavriet
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub FunkciePredSave(ByVal lEditPolozka As tPol, ZobrazitHlasky As Boolean)
        '---------------------- Tu sa vykonavaju funkcie, ktore zmenia polozku, napr. dopocetovanie obalu. 
        '---------------------- Preupravuju polozky tak aj ked sa Polozka neotvorí na edit priamo. Jedine pri Refreshe sa to neuživa. Obyčajne edit mod insert, delete, copy alebo striedanie EAN.
        With lEditPolozka
            If Not .GenerujObaly Then
                If ZobrazitHlasky Then Info.Vystraha(.TxtChybajuObaly)
            End If

            'Ak tvorenie sady je aktivované, alebo sk karta je sada
            If AplikaciaData.DajViditelnost("FenrevelModulyVyroba") OrElse JeSadaSKomponentmi(lEditPolozka) Then
                ' Sets are generated only on shop issue documents. Another document type gives
                ' Nothing, which counts as False.
                If TryCast(lEditPolozka.DokladFenrevel, tDokladFenrevelShop)?.TpohVydaj Then

                    If Not .GenerujSady() Then
                        If ZobrazitHlasky Then Info.Vystraha(.TxtChybajuObaly)
                    End If

                End If
            End If

            PrepocitajCenuRodicovskejSady(lEditPolozka)

            If PonuknutSuvisiaceKarty() Then
                ' Related cards are generated only when the card has at least one component.
                If .SkladKarta?.ObsahujeSuvisiace = True AndAlso .SkladKarta.Komponenty.Count > 0 Then 'Generujem len ak ma komponenty.
                    If AplikaciaData.SpolocneAppData.Quavazo AndAlso TypeOf .SkladKarta Is tKartaObal Then

                        'ak spĺňam vydajky alebo CP súvisiace pri mnozstve >=0
                        If .DokladFenrevel IsNot Nothing AndAlso (TypeOf .DokladFenrevel Is tDokladVE OrElse TypeOf .DokladFenrevel Is tDokladODPFV OrElse TypeOf .DokladFenrevel Is tDokladCP) AndAlso EditPolozka.Vydaj >= 0 AndAlso Not .DokladFenrevel.Dobropis Then
                            .GenerujSuvisiace()
                        End If
                        ' Leaving here skips every later step, so for packaging cards under
                        ' Quavazo the minimum-markup warning, the Quatavia related line and the
                        ' Pelmevex EAN are never applied.
                        Exit Sub
                    Else
                        If Info.Yn("Karta má súvisiace karty, doplniť ich na doklad?") Then .GenerujSuvisiace()
                    End If
                End If
            End If


            If AplikaciaData.SpolocneAppData.Pelvino Then
                If lEditPolozka.DokladFenrevelShop?.Tpoh = eTpoh.TOVAR_VYDAJ_PREDAJ_S_DPH Then
                    ' On this movement type the line must be a tPolFS, otherwise the cast throws.
                    If CType(lEditPolozka, tPolFS).PredajPodMinPrirazku Then
                        ' The warning quotes the group's minimum markup, so it is shown only when
                        ' the card has a group.
                        If lEditPolozka.Katalog?.KartaSkupina IsNot Nothing Then
                            Info.Vystraha("Predaj pod minimálnu prirážku " & lEditPolozka.Katalog.KartaSkupina.MinimalnaPrirazka & "%")
                        End If
                    End If

                End If
            End If

            If AplikaciaData.SpolocneAppData.Quatavia Then lEditPolozka?.DajSuvisiacuPolozku(False)

            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Pelmevex Then 'pridanie EAN NK ak je to nutné
                ' Adds the scanned Tag as a new EAN when it is neither among the card's EANs nor
                ' its main EAN. If Katalog, EANy or the main EAN is Nothing, the comparison gives
                ' Nothing and no EAN is added.
                If lEditPolozka?.Tag.IsNotEmpty AndAlso lEditPolozka.Katalog?.EANy?.Cast(Of tEANKarty)().Where(Function(e) e.Ean = lEditPolozka?.Tag).Any() = False AndAlso lEditPolozka.Katalog?.EAN?.Equals(lEditPolozka?.Tag) = False Then
                    ' Created in the line's unit of work, so it is stored together with the line.
                    Dim NovyEAN As New tEANKarty(lEditPolozka.Uow)
                    NovyEAN.Ean = lEditPolozka.Tag
                    NovyEAN.Katalog = lEditPolozka.Katalog
                End If
            End If

        End With
    End Sub

    Private Shared Function JeSadaSKomponentmi(polozka As tPol) As Boolean
        ' A set means a non-stock card of type SADA with at least one component.
        Return TypeOf polozka?.SkladKarta Is tKartaNeskladova AndAlso polozka.SkladKarta.Typ = eTypKarty.SADA AndAlso polozka.SkladKarta.Komponenty.Count > 0
    End Function

    Private Shared Function JeSkladovaKartaKalkulovanaAkoSada(polozka As tPol) As Boolean
        ' A stock card counts as a set only when it is flagged NaCpKalkulovatAkoSadu and has at
        ' least one component.
        Return TypeOf polozka?.SkladKarta Is tKartaSkladova AndAlso TryCast(polozka.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu AndAlso polozka.SkladKarta.Komponenty.Count > 0
    End Function

    Private Shared Function JeKomponentSady(polozka As tPol) As Boolean
        ' The VyrobokOid must not be empty, because it links the component to its set's row.
        Return polozka IsNot Nothing AndAlso polozka.CharakterPolozky = eCharakterPolozky.KomponentSady AndAlso Not polozka.VyrobokOid.IsEmpty
    End Function

    Private Shared Function DajRodicovskuSadu(komponent As tPol) As tPol
        If Not JeKomponentSady(komponent) OrElse komponent.DokladFenrevel Is Nothing Then Return Nothing

        ' The set head carries the same VyrobokOid and the same KOMPONENT character as its
        ' components. The first matching row is taken, and it only counts if it passes the set
        ' checks below.
        Dim sada = komponent.DokladFenrevel.PolozkyBase.Cast(Of tPol).FirstOrDefault(Function(polozka) polozka.VyrobokOid.Equals(komponent.VyrobokOid) AndAlso Not polozka.VyrobokOid.IsEmpty AndAlso polozka.CharakterPolozky = eCharakterPolozky.KomponentSady AndAlso polozka.DokladFenrevel Is komponent.DokladFenrevel)

        ' Nothing when the first match is not a set card with components.
        Return If(JeSadaSKomponentmi(sada) OrElse JeSkladovaKartaKalkulovanaAkoSada(sada), sada, Nothing)
    End Function

    ''' <summary>
    ''' Povie, či sa pre položku počíta cena komponentu v rodičovskej sade.
    ''' </summary>
    Private ReadOnly Property CenaKomponentuVSade As Boolean
        Get
            ' Evaluated on first access and kept in _cenaKomponentuVSade.
            If Not _cenaKomponentuVSade.HasValue Then
                Dim sada = DajRodicovskuSadu(EditPolozka)
                ' The component price counts only when the parent set does not take its price from
                ' the set itself (podlaCenySady).
                _cenaKomponentuVSade = sada IsNot Nothing AndAlso sada.SkladKarta.VypocetCenySady <> eVypocetCenySady.podlaCenySady
            End If
            Return _cenaKomponentuVSade
        End Get
    End Property

    Private Sub DopocitajCenuVSade(ZdrojomJeCenaBezDph As Boolean)
        ' Does nothing unless the line is a component whose price feeds its parent set.
        If EditPolozka Is Nothing OrElse Not CenaKomponentuVSade Then Exit Sub

        With EditPolozka
            Dim CenaBezDph = .CenaBezDphVSade
            Dim CenaDph = .CenaDphVSade

            If ZdrojomJeCenaBezDph Then
                ' The price without VAT is the source: the price with VAT is derived from it, and
                ' the editor is re-read to show the result.
                PrepoctyOasis.VypocitajCenyZdola(CenaBezDph, CenaDph, .DphSadzba, eCharakterCeny.ZADPH, .ZaokruhlenieCien, False)
                .CenaDphVSade = CenaDph

                If pbCalcEditCenaDPH IsNot Nothing Then
                    Me.ReadEditValue(pbCalcEditCenaDPH)
                End If

            Else
                ' The reverse direction: the price without VAT is derived from the price with VAT.
                PrepoctyOasis.VypocitajCenyZhora(CenaBezDph, CenaDph, .DphSadzba, eCharakterCeny.BEZDPH, .ZaokruhlenieCien, False)
                .CenaBezDphVSade = CenaBezDph

                If pbCalcEditCena IsNot Nothing Then
                    Me.ReadEditValue(pbCalcEditCena)
                End If

            End If
        End With
    End Sub

    Private Shared Sub PrepocitajCenuRodicovskejSady(komponent As tPol)
        Dim sada = DajRodicovskuSadu(komponent)
        If sada Is Nothing Then Exit Sub
        Dim jeCPvlastna = If(TypeOf sada.DokladFenrevel Is tDokladCP, sada.DokladFenrevel.Typ?.CPvlastna, False)
        ' On own C/P documents under Alderio, a stock card calculated as a set keeps its price.
        If jeCPvlastna AndAlso sada.AplikaciaDataEcoSun.SpolocneAppData.Alderio AndAlso JeSkladovaKartaKalkulovanaAkoSada(sada) Then Exit Sub
        Dim vypocetCenSadyPodlaHodnoty = sada.SkladKarta.VypocetCenySady = eVypocetCenySady.podlaHodnoty
        ' True only for price mode uplatnit on a tDokladCP whose type is CPvlastna, for a stock
        ' card calculated as a set.
        Dim jeCPvlastnaSkladovaKarta = If(sada.SkladKarta.VypocetCenySady <> eVypocetCenySady.uplatnit OrElse Not TypeOf sada.DokladFenrevel Is tDokladCP, False, sada.DokladFenrevel.Typ?.CPvlastna) AndAlso JeSkladovaKartaKalkulovanaAkoSada(sada)
        ' The set price is recalculated only in podlaHodnoty mode or in the own C/P stock-card
        ' case.
        If Not vypocetCenSadyPodlaHodnoty AndAlso Not jeCPvlastnaSkladovaKarta Then Exit Sub

        If jeCPvlastnaSkladovaKarta Then 'Pokud jde oC/P vlastní, pak cenu bez Dph komponenty prepočítam ze subPolozek.
            ' Sums CenaBezDphVSade over every tPolCPCD line of the whole document, not only the
            ' components of this set, and only the price without VAT is set on this path.
            sada.CenaBezDph = CType(sada.DokladFenrevel, tDokladCP).Polozky.OfType(Of tPolCPCD).Sum(Function(komp) komp.CenaBezDphVSade)
            ' Document totals must be recalculated after the set price changes, otherwise they
            ' keep the old set price.
            komponent.DokladFenrevel.Prepocet()
        Else ' Cenový výpočet matematický cenou zo sady(iči karty = Podle hodnoty a cp vlastné)
            Dim PolPC As Decimal = sada.Prijem + sada.Vydaj
            ' A set quantity of zero would divide by zero below, so the set price is then left
            ' unchanged.
            If PolPC = 0 Then Exit Sub
            ' The set's own row is left out by Oid. A row whose document type is Nothing makes
            ' CPvlastna = False evaluate to Nothing, so that row is left out as well.
            Dim Polozky = komponent.DokladFenrevel.PolozkyBase.Cast(Of tPol).Where(Function(polozka) Not polozka.VyrobokOid.IsEmpty AndAlso polozka.VyrobokOid.Equals(sada.VyrobokOid) AndAlso polozka.CharakterPolozky = eCharakterPolozky.KomponentSady AndAlso polozka.DokladFenrevel.Typ?.CPvlastna = False AndAlso polozka.Oid <> sada.Oid)
            ' Weighted average per set unit. Components 2 x 10 and 1 x 5 with a set quantity of 1
            ' give 25; the same components with a set quantity of 5 give 5.
            sada.CenaBezDph = Polozky.Sum(Function(polozka) (polozka.Prijem + polozka.Vydaj) * polozka.CenaBezDphVSade) / PolPC
            sada.CenaDph = Polozky.Sum(Function(polozka) (polozka.Prijem + polozka.Vydaj) * polozka.CenaDphVSade) / PolPC
            komponent.DokladFenrevel.Prepocet()
        End If
    End Sub

    Private Function PonuknutSuvisiaceKarty() As Boolean
        If Not AplikaciaDataEcoSun.Nastavenia.GlobalOasis.Suvisiace Or AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.NepouzivatSuvisiaceKarty Then Return False
        ' Related cards are offered only for a newly inserted line.
        If EditMod <> EditMod.Insert Then Return False

        If ParentDoklad IsNot Nothing Then 'Pár ošetrení pre SHOP, kde ponuka alebo neponuka závisí od typu dokladu
            Select Case AplikaciaDataEcoSun.Nastavenia.GlobalOasis.SuvisiaceDoklady
                Case eSuvisiaceKartyDoklady.pouzivatNaPrijemneDoklady
                    ' With pouzivatNaPrijemneDoklady, related cards are offered only when
                    ' TpohVydaj is true. ParentDoklad must be a tDokladFenrevelShop, or the cast
                    ' throws.
                    If Not CType(ParentDoklad, tDokladFenrevelShop).TpohVydaj Then Return False
                Case eSuvisiaceKartyDoklady.pouzivatNaVydajneDoklady
                    ' With pouzivatNaVydajneDoklady, related cards are offered only when
                    ' TpohPredaj is true.
                    If Not CType(ParentDoklad, tDokladFenrevelShop).TpohPredaj Then Return False
            End Select
        End If

        Return True

    End Function

    Private Sub pbLookUpEditDph_CustomDisplayText(sender As Object, e As CustomDisplayTextEventArgs) Handles pbLookUpEditDph.CustomDisplayText
        ' Adds a percent sign to the VAT rate shown in the editor.
        e.DisplayText = $"{e.DisplayText}%"
    End Sub

#Region "dispose"

    Private Sub EditPol_Disposed(sender As Object, e As EventArgs)
        oZlavyHelperWinOasis = Nothing
        pbSearchLookUpEditKarta?.Dispose()
        pbSearchLookUpEditKarta?.Dispose()
        pbLookUpEditXpcSklad?.Dispose()
        pbCalcEditKusy?.Dispose()
        pbCalcEditKusyMJ?.Dispose()
        pbCalcEditCena?.Dispose()
        pbCalcEditCenaZah?.Dispose()
        pbCalcEditCenaDPH?.Dispose()
        pbCalcEditCenaDPHZah?.Dispose()
        pbCalcEditSumaBez?.Dispose()
        pbCalcEditSumaBezZah?.Dispose()
        pbCalcEditSumaDPH?.Dispose()
        pbCalcEditSumaDPHZah?.Dispose()
        pbCalcEditSumaDoklBez?.Dispose()
        pbCalcEditSumaDoklBezZah?.Dispose()
        pbCalcEditSumaDoklDPH?.Dispose()
        pbCalcEditSumaDoklDPHZah?.Dispose()
        pbTextEditNazov?.Dispose()
        pbTextEditText?.Dispose()
        pbRTFpanel?.Dispose()
        pbLookUpEditMJ?.Dispose()
        pbLookUpEditDph?.Dispose()
        pLayCenaZah?.Dispose()
        pLayCenaZahDph?.Dispose()
        pLaySumaBezZah?.Dispose()
        pLaySumaDPHZah?.Dispose()
        pLaySumaDoklBezZah?.Dispose()
        pLaySumaDoklDPHZah?.Dispose()
        pLayVyrCisla?.Dispose()
        pLayEditKusyMJ?.Dispose()
        pLayDph?.Dispose()
        pLayCenaDph?.Dispose()
        pbSimpleButtonVyrobneCisla?.Dispose()
        puPanelZlavy?.Dispose()
        plblMJ?.Dispose()
        plblZaMj?.Dispose()
        plblZaMjZah?.Dispose()
        DateEdit?.Dispose()
        lTypDobropis?.Dispose()
    End Sub

#End Region

    Private Sub pbButtonEditVyhladat_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles pbButtonEditVyhladat.ButtonClick
        Select Case e.Button.Index
            Case 0 'Hladat
                PolozkaVyhladat(True, False, GridKarta.eKlavesModifikator.Ziadny) ' Nastavim false aby mi LookupEditKarta nezrusil dana hladanu hodnotu na False (false vracia aj pri skoncici bez vybraru karty)

            Case 1 'nastavenie
                AplikaciaWinEcoSun.OtvorNastavenia(HladanieNastavenieOdkaz, Me)
                ' The search is re-initialised so the changed settings apply to the next search.
                InitHladanie()
        End Select
    End Sub

#Region "Vyhľadávanie Položky"
    ''' <summary>
    ''' BoloZrusenie is set to True when no card was chosen or the lines were added in bulk.
    ''' </summary>
    Private Sub PolozkaVyhladat(ByVal VynutenyGetCmat As Boolean, ByRef BoloZrusenie As Boolean, pModifikator As GridKarta.eKlavesModifikator)

        Dim AkoHladat As String = String.Empty ' Co ide z textu v poli pre vyhladanie

        Dim Karta As tKarta = Nothing 'Našla karta ? - získavam v subrutine z textu vo vyhladavacoe poli 
        Dim LastKartaOid As Guid
        Dim Sklad As tSklad
        Dim MjPvDef As tMjPV = Nothing

        Dim eAkoHladat As [Enum] = Nothing
        Dim aktPocet As Decimal = Nothing
        Dim ListKartCmat As List(Of tKarta) = Nothing

        '------Prva cast - spracovanie textu z vyhladavacoho policka, najdenie kariet podla textu, zaciatočné a koncove otvorenie karty
        BoloZrusenie = False

        'Pokud ide o vstup bez karty - povolí aj mezery
        If DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then AkoHladat = pbButtonEditVyhladat.EditValue.ToString

        Sklad = pbLookUpEditXpcSklad.EditValue

        ' A forced search skips the direct lookup and goes straight to the card picker.
        If Not VynutenyGetCmat Then
            'Keďže Položkové ceny - vyhľadávanie starých položiek bude prvé. - takže aj tu prvé
            Karta = VratKarta(eAkoHladat, Sklad, AkoHladat, MjPvDef, aktPocet, True)
        End If

        Dim skupinaPouzitimHromadnePridavaniePoloziek As Boolean
        If Karta Is Nothing Then
            If AplikaciaWinEcoSun.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HromadnePridavaniePoloziek Then
                ListKartCmat = New List(Of tKarta)
            End If
            ' For inventory with bulk state, the bulk list is also created even when general bulk
            ' adding is off.
            If TypeOf Me Is EditPolInv AndAlso AplikaciaWinEcoSun.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.InventuraHromadneStav Then
                skupinaPouzitimHromadnePridavaniePoloziek = True
                ListKartCmat = New List(Of tKarta)
            End If
            Karta = VratKartaGetCmat(Sklad, AkoHladat, pModifikator, ListKartCmat, skupinaPouzitimHromadnePridavaniePoloziek) 'ak nebola najdena - alebo hladame marketovu - najdenie karty
            ' A bulk selection adds all lines here, and BoloZrusenie stops the caller from
            ' continuing with a single card.
            If ListKartCmat IsNot Nothing AndAlso ListKartCmat.Count > 0 Then
                'Pridá položky v hromadnom pridávaní z ListKartCmat a ukončí ďalší proces pridávania.
                PridajPolozky(ListKartCmat, skupinaPouzitimHromadnePridavaniePoloziek)
                BoloZrusenie = True
                Exit Sub
            End If
        End If

        If Karta Is Nothing Then

            pbButtonEditVyhladat.EditValue = AkoHladat
            ' The cursor goes to the end of the text so it is not searched again; an empty search
            ' gives position 0.
            pbButtonEditVyhladat.SelectionStart = pbButtonEditVyhladat.EditValue.ToString.Length 'Dostane kurzor do konca vyhladavaceho policka, aby ho to nevyhladalo
            BoloZrusenie = True
        Else ' Poznamka - ostatne testovania po kliknuti na EditCmat - overím či karta zmenená programovo aby sa prepočítala cena

            ' A Nothing EditValue converts to Guid.Empty, which never equals a found card's Oid.
            LastKartaOid = CType(pbSearchLookUpEditKarta.EditValue, Guid) 'Uloženie staru kartu - len medzivýsledok
            pbLookUpEditXpcSklad.EditValue = Karta.Sklad 'Dam novy sklad (ak to bol iny...)
            pbSearchLookUpEditKarta.EditValue = Karta.Oid 'Ak to nebola tá istá - cenu prepočitam v udalosti, ak tá istá nastane sama zmena MJ- prepočítame všetko
            pbSearchLookUpEditKarta.DefaultMjPV = MjPvDef ' odovzdam nastavenie pre mernu jednotku
            ' Setting the same Oid again does not raise EditValueChanged, so the handler is called
            ' directly to apply the new MJ and recalculate the price.
            If LastKartaOid.Equals(Karta.Oid) Then pbSearchLookUpEditKarta_EditValueChanged(pbSearchLookUpEditKarta, New EventArgs)

            'Skladový výdaj, vyhľadanie kódu
            If ParentDoklad IsNot Nothing AndAlso CType(ParentDoklad, tDokladFenrevelShop).TpohSkladVydaj AndAlso aktPocet = 0 Then
                'Doplnenie Ak DoplniťEAN automaticky pridať položku v skl aj pre príjem (predpokladam, že tiež vydaj z iného skladu)
                If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PridatPolozkuEanSkladVydaj Then
                    ' eAkoHladat is only filled by VratKarta, so a search forced to the card
                    ' picker never auto-adds the line.
                    If eAkoHladat IsNot Nothing AndAlso (eAkoHladat.Equals(tNastaveniaOasisUzivatel.eAkoHladatOdbyt.EAN) Or eAkoHladat.Equals(tNastaveniaOasisUzivatel.eAkoHladatNakup.EAN)) Then
                        If EditMod = EditMod.Insert AndAlso UcStyriEditTlacitka1.cmdDalsi.Enabled Then
                            'Skladový výdaj viacerých položiek, ak paste zadane EAN  skl vydaj bude zobrazene ok, fakt zadane ako kody iny program to neriesi
                            ' ak predavanie bude tlacidlo tab
                            If Retazce.JePlatnyEAN(AkoHladat) Then UcStyriEditTlacitka1.cmdDalsi.PerformClick()  'pridam polozku do zoznamu
                        End If
                    End If
                End If
            End If

            'Skladový Výdaj, vyhľadanie kodu s počtom.
            If ParentDoklad IsNot Nothing AndAlso aktPocet <> 0 AndAlso UcStyriEditTlacitka1?.cmdDalsi IsNot Nothing AndAlso EditMod = EditMod.Insert AndAlso UcStyriEditTlacitka1.cmdDalsi.Enabled Then
                ' The quantity from the search is written before cmdDalsi saves the line and opens
                ' the next one.
                pbCalcEditKusy.EditValue = aktPocet
                UcStyriEditTlacitka1.cmdDalsi.PerformClick()
            End If

        End If

    End Sub
#End Region

End Class
End Namespace

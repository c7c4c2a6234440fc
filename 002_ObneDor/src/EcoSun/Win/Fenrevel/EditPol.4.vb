' Sets up the item-detail editor of a document: it checks the read, create and update rights on
' the edited item, then binds each input control that exists on the concrete form to a property of
' that item. Warehouse, cost-centre, VAT, order, unit and card lookups get collections filtered by
' the user's allowed warehouses, the parent document's type and per-installation flags of
' SpolocneAppData. The order of the steps matters: ParentDoklad.CenyNaKarte is created before the
' card lookup receives it, and DateEdit and lTypDobropis exist before the VAT lookup is
' initialised. An item whose CharakterPolozky is Lavicka can end with most identifying fields
' read-only.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPol
    Inherits ObneDor.Fw.Win._frmEditDetail
    ''' <summary>
    ''' Most steps test a control for Nothing first, because the derived forms (for example
    ''' EditPolPE, EditPolCP) place only some of these controls.
    ''' </summary>
    Protected Sub InitPolControls()
        ' Missing read rights stop the whole setup. Missing create rights stop it only in new or
        ' copy mode. Missing update rights in change mode do not abort; they switch the form to
        ' display mode.
        If EditPolozka IsNot Nothing Then
            Dim zakaz = EditPolozka.OpravnenieRead
            If Not zakaz.Item1 Then
                Info.Zakaz(zakaz.Item2)
                Nepokracuj = True : Exit Sub
            Else
                ' Nepokracuj may already be set before this call; in that case the create and
                ' update checks are skipped, but the control setup below still runs.
                If Not Nepokracuj Then
                    zakaz = EditPolozka.OpravnenieCreate
                    If Not zakaz.Item1 AndAlso (EditMod = EditMod.EcNovy OrElse EditMod = EditMod.EcKopirovatNovy) Then
                        Info.Zakaz(zakaz.Item2)
                        Nepokracuj = True : Exit Sub
                    End If

                    zakaz = EditPolozka.OpravnenieUpdate
                    If Not zakaz.Item1 AndAlso EditMod = EditMod.EcZmena Then
                        Info.Zakaz(zakaz.Item2)
                        EditMod = EditMod.EcZobrazit
                    End If
                End If
            End If
        End If

        ' NGO holds the global settings; they are read later for the credit-note supply code and
        ' for multi-word card search.
        Dim NGO As tNastaveniaOasisGlobal = DirectCast(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis
        ModulSkladovePozicie = AplikaciaData.DajViditelnost("FenrevelModulyViacnasobnePozicie")
        MoveBarButtons()

        'tby vdy ale naozaj vdy, sa zobrazi moznost modulu skladove pozicie
        BarSubItemFnc.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        Dim JeZapnuteOddSadyVPokladnici As Boolean = True
        ' Both discount buttons are hidden unconditionally here; nothing later in this method
        ' shows them again.
        BarButtonTovarOdberZlava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonZrusAllZlavyPolozky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        ' The card lookup receives this object further down, so it has to exist before then.
        If ParentDoklad.CenyNaKarte Is Nothing Then ParentDoklad.CenyNaKarte = New CenyNaKarte(False)
        'ked sme noví ce si nastavime ceny do ktorych sa 
        'umiestnis podla tretnutia

        If Me.pbLookUpEditXpcSklad IsNot Nothing Then
            ' Warehouses are sorted by Cislo. The filters below are applied one after another, and
            ' a later one replaces the criteria of an earlier one.
            Dim lXPcSkladCollection As New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tSklad))
            Dim sortSKLAD As SortingCollection
            sortSKLAD = New SortingCollection()
            sortSKLAD.Add(New SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
            lXPcSkladCollection.Sorting = sortSKLAD

            'omedzenie len radov tovarov za ktore je zodpovedny
            If Not AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovoleneSklady.IsEmpty Then
                ' The loop starts from Nothing. CriteriaOperator.Or drops null operands, so with
                ' allowed warehouses "g1,g2" the result is "Oid = g1 Or Oid = g2". Each entry must
                ' parse as a Guid or Guid.Parse throws.
                Dim crt As CriteriaOperator = Nothing
                For Each sklad As String In AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovoleneSklady.Split(","c)
                    crt = CriteriaOperator.Or(crt, CriteriaOperator.Parse("Oid = ?", Guid.Parse(sklad)))
                Next
                ' When this installation flag is set, the allowed-warehouse restriction is dropped
                ' and every warehouse is offered.
                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus Then
                    crt = Nothing
                End If
                lXPcSkladCollection.Criteria = crt
            End If

            'filtrovanie podla HS 
            If AplikaciaDataEcoSun.SpolocneAppData.Alnovel AndAlso TypeOf Me Is EditPolPE Then
                Dim crt As CriteriaOperator = Nothing
                Dim HS = ParentDoklad?.Typ?.HS
                If HS IsNot Nothing Then
                    For Each sklad In EditPolozka.Uow.Query(Of tSklad).Where(Function(s) s.HS.Oid = HS.Oid).Select(Function(s) s).ToList()
                        crt = CriteriaOperator.Or(crt, CriteriaOperator.Parse("Oid = ?", sklad.Oid))
                    Next
                    lXPcSkladCollection.Criteria = crt
                End If
            End If

            'tu sa bliadocne nie ked je faktura VNDM je tp ciel typu sklad pre potreby rozdelenia
            'je potrebne to celok prerobit koleguj nebudu chciet barove vpredosk lebo sa zalahka pomyli
            If ParentDoklad.Typ.JeInternaObj Then
                ' For internal documents the type's own warehouse is OR-ed into whatever filter
                ' applies, so the fixed value set further down is always present in the list.
                lXPcSkladCollection.Criteria = CriteriaOperator.Or(lXPcSkladCollection.Criteria, CriteriaOperator.Parse("Oid = ?", Guid.Parse(ParentDoklad.Typ.SkladOid.ToString)))
            End If
            SpolFun.BindXpoLookup(Me.pbLookUpEditXpcSklad, "CisloNazov", lXPcSkladCollection, "", {"Cislo", "Nazov"}, Nothing, 0)
            ' Transfer and internal documents force the warehouse later, so only other documents
            ' remember the last chosen warehouse.
            If Not (ParentDoklad.Typ.JePrevod Or ParentDoklad.Typ.JeInternaObj) Then
                Me.pbLookUpEditXpcSklad.HodnotaAutomatickyPamatat = True
            End If
        End If

        If Me.pbLookUpEditXpcHS IsNot Nothing Then
            Me.BindXpoLookupView(Me.pbLookUpEditXpcHS, "Cislo", GetView(Of tHS)(Nothing, Nothing), "HsFaPol!", {"Cislo", "Nazov"}, 0)
        End If

        If Me.pbLookUpEditPohybClenenie IsNot Nothing Then
            Me.pbLookUpEditPohybClenenie.HodnotaAutomatickyPamatat = True

            ' Receipt documents list only movement breakdowns with PV = eJUPV.PV; all others list
            ' eJUPV.VP ones.
            If ParentDoklad.TpohPrijem Then
                Me.BindXpoLookupView(Me.pbLookUpEditPohybClenenie, "DruhPohybu", GetView(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse(String.Format("{0} = ?", "PV"), eJUPV.PV), Nothing), "PohybClenenie!", {"DruhPohybu", "NazovPohybu"}, 0)
            Else
                Me.BindXpoLookupView(Me.pbLookUpEditPohybClenenie, "DruhPohybu", GetView(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse(String.Format("{0} = ?", "PV"), eJUPV.VP), Nothing), "PohybClenenie!", {"DruhPohybu", "NazovPohybu"}, 0)
            End If

        End If
        If Me.pBCheckEditTuzemskeSamo IsNot Nothing Then
            Me.BindXpoCheckEdit(Me.pBCheckEditTuzemskeSamo, "TuzSamozdanenie")
        End If
        If Me.pBCheckEditNeuplatnitTOZlavu IsNot Nothing Then
            Me.BindXpoCheckEdit(Me.pBCheckEditNeuplatnitTOZlavu, "NeuplatnujTovarOdberZlavu")
        End If
        If Me.pBCheckEditNerobitRezervaciuKontrahovane IsNot Nothing Then
            Me.BindXpoCheckEdit(Me.pBCheckEditNerobitRezervaciuKontrahovane, "NerobitRezervaciuKontrahovane")
        End If

        If Me.pbCalcEditKusy IsNot Nothing Then
            Me.BindXpoTextEdit(Me.pbCalcEditKusy, GetPv)
            ' The mask is also used as the display format, so a stored quantity is shown with the
            ' same decimals it is typed with.
            pbCalcEditKusy.Properties.Mask.EditMask = DajMaskuMnozstva()
            pbCalcEditKusy.Properties.Mask.UseMaskAsDisplayFormat = True
        End If

        If Me.pbCalcEditKusyMJ IsNot Nothing Then
            Me.BindXpoTextEdit(Me.pbCalcEditKusyMJ, GetPv)
            pbCalcEditKusyMJ.Properties.Mask.EditMask = DajMaskuMnozstva()
            pbCalcEditKusyMJ.Properties.Mask.UseMaskAsDisplayFormat = True
        End If
        ' AndAlso binds tighter than OrElse. Any external document enters this branch. An internal
        ' one enters only under one of the three installation flags and only with an Organizacia
        ' set.
        If ParentDoklad.TpohExterny() OrElse (ParentDoklad.AplikaciaDataEcoSun.SpolocneAppData.Belrelin OrElse ParentDoklad.AplikaciaDataEcoSun.SpolocneAppData.Welsalio OrElse ParentDoklad.AplikaciaDataEcoSun.SpolocneAppData.Bratetra) AndAlso ParentDoklad.TpohInterny() AndAlso ParentDoklad.Organizacia IsNot Nothing Then
            ' "In set" prices are bound when CenaKomponentuVSade is true. They are also bound for
            ' a CP document whose type has CPvlastna, when the card is not a tKartaSkladova or is
            ' not marked NaCpKalkulovatAkoSadu. Otherwise the plain price is bound.
            If (Not CenaKomponentuVSade AndAlso ParentDoklad.Typ?.CPvlastna AndAlso ParentDoklad.Tpoh = eTpoh.CP AndAlso (TypeOf EditPolozka.SkladKarta IsNot tKartaSkladova OrElse Not DirectCast(EditPolozka.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu)) OrElse
                CenaKomponentuVSade = True Then
                Me.BindXpoTextEdit(Me.pbCalcEditCena, "CenaBezDphVSade")
            Else
                Me.BindXpoTextEdit(Me.pbCalcEditCena, "CenaBezDph")
            End If
            ' This hidden date editor carries the document date; the VAT lookup init below reads
            ' it.
            Me.DateEdit = New bDateEdit() With {.EditValue = EditPolozka.DokladFenrevelShop.Datum}
            If ParentDoklad.TpohExterny Then
                If CenaKomponentuVSade Then
                    Me.BindXpoTextEdit(Me.pbCalcEditCenaDPH, "CenaDphVSade")
                Else
                    Me.BindXpoTextEdit(Me.pbCalcEditCenaDPH, "CenaDph")
                End If
                If pbCalcEditCenaZah IsNot Nothing Then
                    Me.BindXpoTextEdit(Me.pbCalcEditCenaZah, "CmCenaBezDph")
                    Me.BindXpoTextEdit(Me.pbCalcEditCenaDPHZah, "CmCenaDph")
                End If

                ' The supply code is 0 for normal documents and NGO.Reklamacia for credit notes;
                ' it is passed to the VAT lookup init.
                Dim kodPlneniaPreDob = 0
                If ParentDoklad.Dobropis Then kodPlneniaPreDob = NGO.Reklamacia

                ' Like DateEdit, this checkbox is not shown on the form; it only passes the
                ' credit-note flag to the VAT lookup.
                Me.lTypDobropis = New bCheckEdit() With {.EditValue = EditPolozka.DokladFenrevel.Dobropis}
                Me.BindXpoLookup(Me.pbLookUpEditDph, "Percento",
                                 New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tDphSadzba)),
                                 "DphSadzba!", {"Percento", "TypDph"})
                ' The call receives the unit of work, movement type, date, edit object and names
                ' of several item properties; it must run after BindXpoLookup has bound the
                ' control.
                pbLookUpEditDph.init(EditUnitOfWork, ParentDoklad.Typ.TypPohybu, Me.DateEdit, Me.EditCollection, Me.EditObject, "DphPlnenie", "Koeficient", "PomernyOdpocet", "PomernyOdpocetZaklad", "BezKrateniaZakladu", kodPlneniaPreDob, lTypDobropis)
            End If
        Else
            ' Documents that are neither external nor matched by the condition above get a plain
            ' price binding only when JePIOP is true.
            If ParentDoklad.JePIOP() Then Me.BindXpoTextEdit(Me.pbCalcEditCena, "CenaBezDph")
        End If

        ' In display mode both buttons of the search editor are disabled, so no new card can be
        ' looked up.
        If Me.EditMod = EditMod.EcZobrazit And Me.pbButtonEditVyhladat IsNot Nothing Then
            Me.pbButtonEditVyhladat.Properties.Buttons(0).Enabled = False
            Me.pbButtonEditVyhladat.Properties.Buttons(1).Enabled = False
        End If
        If Me.plblMnozstvoDalsieMJ IsNot Nothing Then BindXpoLabel(Me.plblMnozstvoDalsieMJ, "MnozstvoVDalsichMJ")
        If ParentDoklad.TpohPredaj Then
            If Me.puPanelZlavy IsNot Nothing Then
                ' The discounts panel is wired only on sales documents.
                Me.puPanelZlavy.Nabinduj(Me, True, ParentDoklad.ZadavatVCudzejMene, ParentDoklad)
                Me.puPanelZlavy.LabelZlava.Image = Nothing
            End If
        End If
        If ParentDoklad.Typ.JePrevod Then
            ' Transfers take the warehouse from the tDokladPIVI header and lock the lookup.
            ' Internal documents take it from the document type's SkladOid.
            pbLookUpEditXpcSklad.EditValue = DirectCast(ParentDoklad, tDokladPIVI).Sklad
            pbLookUpEditXpcSklad.Enabled = False
        End If
        If ParentDoklad.Typ.JeInternaObj() Then
            pbLookUpEditXpcSklad.EditValue = EditUnitOfWork.GetObjectByKey(Of tSklad)(ParentDoklad.Typ.SkladOid)
            pbLookUpEditXpcSklad.Enabled = False
        End If
        ' The returnable-packaging button stays visible only on a tDokladVE credit note.
        If TypeOf ParentDoklad IsNot tDokladVE Or ParentDoklad.Dobropis = False Then
            Me.BarButtonVratenieObalov.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        ViditelnostPrepocetObjemu()
        If Me.pbTextEditCisloPovodnejFA IsNot Nothing Then
            Me.BindXpoTextEdit(Me.pbTextEditCisloPovodnejFA, "CisloPovodnejFA")
            Me.pbTextEditCisloPovodnejFA.Properties.Buttons(0).ToolTip = "Výber z faktúr organizácie"
            ' The original-invoice picker opens GridRok and keeps the last value only for credit
            ' notes.
            NastavCriteriaCisloPovodnejFA()
            Me.pbTextEditCisloPovodnejFA.VyberForm = GetType(GridRok)
            If ParentDoklad.Dobropis Then
                Me.pbTextEditCisloPovodnejFA.HodnotaAutomatickyPamatat = True
            Else
                Me.pbTextEditCisloPovodnejFA.HodnotaAutomatickyPamatat = False
            End If
        End If

        If Me.pbTextEditNazov IsNot Nothing Then
            'nechcu v polozkach opatroenia nechcu aby sa kopirovala cinnost do nazvu 
            Me.BindXpoTextEdit(Me.pbTextEditNazov, "Nazov")
        End If
        If AplikaciaWin.AplikaciaData.SpolocneAppData.Welnedor Then
            pbTextEditNazov.Properties.MaxLength = 90
        End If

        If pbRTFpanel IsNot Nothing Then
            Me.BindXpoRtfPanel(pbRTFpanel, "Poznamka")
        End If
        If AplikaciaDataEcoSun.SpolocneAppData.Quatavia Then
            If Me.pbCalcEditVyska IsNot Nothing Then
                Me.BindXpoTextEdit(Me.pbCalcEditVyska, "Vyska")
                pbCalcEditVyska.SetFormatInteger()
            End If
            If Me.pbCheckEditKomin IsNot Nothing Then
                Me.BindXpoCheckEdit(Me.pbCheckEditKomin, "Komin")
            End If
        End If
        If Me.pbLookUpEditMJ IsNot Nothing Then
            Me.pbLookUpEditMJ.Properties.DisplayMember = "MJ.Kod"
            Me.pbLookUpEditMJ.Properties.ValueMember = "MJ"
            ' "MJ!" binds the unit object itself rather than its key, matching ValueMember "MJ".
            Me.pbLookUpEditMJ.DataBindings.Add("EditValue", EditCollection, "MJ!", True, DataSourceUpdateMode.OnPropertyChanged)
            Me.pbLookUpEditMJ.Properties.Columns.Add(New LookUpColumnInfo("MJ.Kod", "Kód"))
            ' With a unit lookup present, the separate quantity-in-unit layout item is hidden.
            If pLayEditKusyMJ IsNot Nothing Then
                pLayEditKusyMJ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        End If
        If Me.pbSearchLookUpEditZakazka IsNot Nothing Then
            Me.pbSearchLookUpEditZakazka.ParentObject = Me.EditObject
            pbSearchLookUpEditZakazka.VypniEditTlacitka = False
            ' Orders are pre-filtered by GetZakazkyWhere, then narrowed to the document's
            ' organisation by NastavKolekciuNaZakazke.
            Dim zakazky As XPQuery(Of tPripad) = DataSpolfunEcoSun.GetZakazkyWhere(GetQuery(Of tPripad)())
            BindSearchLookUpEditLinq(Me.pbSearchLookUpEditZakazka, GetDisplayMemberPripad(AplikaciaData), zakazky, "Zakazka!", GetStlpcePripad(AplikaciaData), 350, 0)
            NastavKolekciuNaZakazke(EditPolozka.DokladFenrevel.Organizacia, pbSearchLookUpEditZakazka, EditPolozka.DokladFenrevel)
        End If

        If Me.pSearchLookUpEditLinqZariadenie IsNot Nothing Then Me.BindSearchLookUpEditLinq(Me.pSearchLookUpEditLinqZariadenie, "Nazov", GetQuery(Of tZariadenie), "Zariadenie!", {"EvidencneCislo", "Nazov"}, 350, 0)
        If Me.pBSearchLookUpEditLinqKatalog IsNot Nothing Then Me.BindSearchLookUpEditLinq(Me.pBSearchLookUpEditLinqKatalog, "Nazov", GetQuery(Of tKatalog), "Katalog!", {"Nazov", "Cislo"}, 750, 0)
        If Me.pBCalcTempIndividZlava IsNot Nothing Then
            Me.BindXpoTextEdit(Me.pBCalcTempIndividZlava, "TempIndividZlava")
        End If
        ' Prices are set up before the card lookup is configured below.
        NastavCeny()

        'zaslanie polozky na skutecny typ ceny
        If Not ParentDoklad.TpohPreddavok Then

            ' Prepayment documents skip this. The card lookup depends on the selected warehouse
            ' lookup and the document's card prices. NastavCenyNaKarte then updates those prices
            ' before the units are set.
            Me.pbSearchLookUpEditKarta.CriteriaPreDoklad = CriteriaPreDoklad
            Me.pbSearchLookUpEditKarta.NadradenyLookUpEditXpc = Me.pbLookUpEditXpcSklad
            Me.pbSearchLookUpEditKarta.Ceny = ParentDoklad.CenyNaKarte
            Me.pbSearchLookUpEditKarta.ParentObject = ParentDoklad
            'ta ze zacnes ceny ciatats

            'aby si to vyciatali zo sady na karte ak hej
            ParentDoklad.NastavCenyNaKarte()

            NastavMJ(True, Nothing, False)
        End If

        If pBImageComboSposobPriradenia IsNot Nothing Then
            Me.BindImageComboBoxEditEnum(pBImageComboSposobPriradenia, GetType(eSposobPriradenia), "SposobPriradenia", False)
        End If

        If Me.pbRTFpanel IsNot Nothing Then Me.pbRTFpanel.SablonaKluc = "Polozky"

        If Me.pbCalcEditSumaBez IsNot Nothing Then Me.pbCalcEditSumaBez.ToolTip = "Celkom za riadok bez DPH"
        If Me.pbCalcEditSumaDPH IsNot Nothing Then Me.pbCalcEditSumaDPH.ToolTip = "Celkom za riadok s DPH"
        If Me.pbCalcEditSumaBezZah IsNot Nothing Then Me.pbCalcEditSumaBezZah.ToolTip = "Celkom za riadok bez DPH v CM"
        If Me.pbCalcEditSumaDPHZah IsNot Nothing Then Me.pbCalcEditSumaDPHZah.ToolTip = "Celkom za riadok s DPH v CM"
        If Me.pbCalcEditSumaDoklBez IsNot Nothing Then Me.pbCalcEditSumaDoklBez.ToolTip = "Celkom za doklad bez DPH"
        If Me.pbCalcEditSumaDoklDPH IsNot Nothing Then Me.pbCalcEditSumaDoklDPH.ToolTip = "Celkom za doklad s DPH"
        If Me.pbCalcEditSumaDoklBezZah IsNot Nothing Then Me.pbCalcEditSumaDoklBezZah.ToolTip = "Celkom za doklad bez DPH v CM"
        If Me.pbCalcEditSumaDoklDPHZah IsNot Nothing Then Me.pbCalcEditSumaDoklDPHZah.ToolTip = "Celkom za doklad s DPH v CM"

        If Me.pBLabelControlStav IsNot Nothing Then Me.pBLabelControlStav.ToolTip = "Okamžitý stav (Disponibilný stav)"
        If Me.pBLabelControlStavy IsNot Nothing Then Me.pBLabelControlStavy.ToolTip = "Okamžité stavy (Disponibilné stavy) v ostatných skladoch"
        If Me.pBLabelControlPovodCeny IsNot Nothing Then Me.pBLabelControlPovodCeny.ToolTip = "Pôvod a druh ceny"

        If Me.pbCalcEditTagNum1 IsNot Nothing Then
            Me.BindXpoTextEdit(Me.pbCalcEditTagNum1, "TagNum1")
            If AplikaciaDataEcoSun.SpolocneAppData.LorreRex Then
                pbCalcEditTagNum1.SetFormatInteger()
                pbLayTagNum1.Text = "Počet ks"
                pbLayTagNum1.CustomizationFormText = "Počet ks"
            End If
        End If

        If pbSearchLookUpEditKarta IsNot Nothing Then
            ' Multi-word card search follows the global setting.
            pbSearchLookUpEditKarta.ViacslovneVyhladavanie = NGO.ViacslovneVyhladavanieKariet
        End If

        'ak je polozka typu lavicka a je povolene v nastaveniach editovat polozku v pokladnici, tak sprav urcite hodnoty readonly
        If EditPolozka.CharakterPolozky = eCharakterPolozky.Lavicka Then
            If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UmoznitZmenitMnozstvo Then
                If pbLookUpEditXpcSklad IsNot Nothing Then pbLookUpEditXpcSklad.ReadOnly = True
                If pbButtonEditVyhladat IsNot Nothing Then pbButtonEditVyhladat.ReadOnly = True
                If pbSearchLookUpEditKarta IsNot Nothing Then pbSearchLookUpEditKarta.ReadOnly = True
                If pbLookUpEditDph IsNot Nothing Then pbLookUpEditDph.ReadOnly = True
                If pbCalcEditKusyMJ IsNot Nothing Then pbCalcEditKusyMJ.ReadOnly = True
                If Me.pbTextEditCisloPovodnejFA IsNot Nothing Then Me.pbTextEditCisloPovodnejFA.ReadOnly = True
                If Me.pbSearchLookUpEditZakazka IsNot Nothing Then Me.pbSearchLookUpEditZakazka.ReadOnly = True
                If Me.pBCalcTempIndividZlava IsNot Nothing Then Me.pBCalcTempIndividZlava.ReadOnly = True
                If CenaKomponentuVSade Then
                    If pbCalcEditCenaZah IsNot Nothing Then pbCalcEditCenaZah.ReadOnly = True
                    If pbCalcEditCenaDPHZah IsNot Nothing Then pbCalcEditCenaDPHZah.ReadOnly = True
                End If
            End If
        End If

        If Me.pbLayNezapocitavatDoSumaru IsNot Nothing Then
            ' The field is hidden by default and shown and bound only on EditPolCP under one
            ' installation flag.
            pbLayNezapocitavatDoSumaru.SetVisibility(False, False)
            'Tohle už v nastavení nemají ale nech to u nich je....
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Tormero AndAlso TypeOf Me Is EditPolCP Then
                pbLayNezapocitavatDoSumaru.SetVisibility(True, True)
                Me.BindXpoCheckEdit(Me.pbCheckEditNezapocitavatDoSumaru, "NezapocitavatDoSumaru")
            End If
        End If

        If Me.pBTextEditTag IsNot Nothing Then
            Me.BindXpoTextEdit(Me.pBTextEditTag, "Tag")
            ' Under per-installation flags the two tag fields get different captions; the bindings
            ' do not change.
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Pelmevex Then pBLayoutControlItemTag.Text = "Part nr."
        End If

        If Me.pBTextEditTag2 IsNot Nothing Then
            Me.BindXpoTextEdit(Me.pBTextEditTag2, "Tag2")
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.LorreRex Then pBLayoutControlItemTag2.Text = "Koef.hmot."
        End If
    End Sub
End Class
End Namespace

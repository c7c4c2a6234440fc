' Binds the supplementary-data panel of a catalog card editor to the catalog object held by an
' EditKatalogKarta, then sets which controls are enabled, visible or read-only. Inicializuj must
' run first. It stores the editor in oEditKatalog, which every other method reads, and wires each
' control through SpolFun to BindingKatalog or to XPO collections and views built in the editor's
' EditUnitOfWork. It ends by calling InitPanels and NastavFilterPodlaOrganizacie. InitPanels
' applies display-mode read-only and delegates to ReInitPanels, which can be called again later to
' reapply state that depends on the card's Charakter, module visibility and user rights.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelKatalogDoplUdaje
    Inherits bXtraUserControl


    ''' <summary>
    ''' Entry point for the panel, called once with the owning editor. The bindings it creates share
    ''' the editor's unit of work and BindingKatalog, so edits made here are saved or discarded
    ''' together with the rest of the catalog card.
    ''' </summary>
    Public Sub Inicializuj(ByVal lEditKatalog As EditKatalogKarta)

        'nastavene uz aj cez Designere, ale len pre istotu
        Me.BLookUpEditXnoPrevadzka.VypniNovy = True
        Me.BLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = True

        ' Stored before any binding because every later step and every other method of this panel
        ' reads the editor through this field. Calling InitPanels or ReInitPanels before
        ' Inicializuj would find it unset.
        oEditKatalog = lEditKatalog

        'Databindings

        SpolFun.BindXpoTextEdit(Me.BTextEditNazov2, "Nazov2", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        SpolFun.BindXpoTextEdit(Me.BTextEditNazov3, "Nazov3", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)

        SpolFun.BindXpoTextEdit(Me.BTextEditJKPOV, "JKPOV", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        SpolFun.BindXpoTextEdit(Me.BDecimalEditSpotrebnaDan, "SpotrebnaDan", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        SpolFun.BindXpoTextEdit(Me.BDecimalEditPercentoLiehu, "PercentoLiehu", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        SpolFun.BindXpoTextEdit(Me.BCalcEditBodovaHodnota, "BodovaHodnota", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        SpolFun.BindXpoTextEdit(Me.BCalcEditTrvanlivost, "Trvanlivost", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)

        ' The unit lookup lists only tMjPV rows whose Katalog.Oid equals the current catalog's
        ' Oid. A card with no unit definitions therefore offers an empty list.
        SpolFun.BindXpoLookup(Me.BEditSpotrebnaDanMJ, $"MJ.{NameOf(tMJ.Kod)}", New XPCollectionSun(oEditKatalog.EditUnitOfWork, GetType(tMjPV), CriteriaOperator.Parse($"Katalog.Oid = ?", oEditKatalog.ObjektKatalog.Oid)), "SpotrebnaDanMJ!", {$"MJ.{NameOf(tMJ.Kod)}", NameOf(tMjPV.DefiniciaMJ)}, oEditKatalog.BindingKatalog)

        ' The base filter keeps only active rates. If the catalog already points to a rate, that
        ' rate's Oid is OR-ed in below, so a rate that has since been deactivated still appears
        ' and displays instead of showing a blank. For example, a card saved with an inactive rate
        ' sees all active rates plus that one.
        Dim lCritSadzbaDSN = CriteriaOperator.Parse($"{NameOf(tSadzbaDSN.Aktivna)} = ?", True)
        If oEditKatalog.ObjektKatalog.SadzbaDSN IsNot Nothing Then
            lCritSadzbaDSN = CriteriaOperator.Or(lCritSadzbaDSN, CriteriaOperator.Parse($"{NameOf(tSadzbaDSN.Oid)} = ?", oEditKatalog.ObjektKatalog.SadzbaDSN.Oid))

        End If
        Dim lcolSadzbaDSN = New XPCollectionSun(oEditKatalog.EditUnitOfWork, GetType(tSadzbaDSN), lCritSadzbaDSN)
        SpolFun.BindXpoLookup(Me.BLookUpEditSadzbaDSN, NameOf(tSadzbaDSN.Kod), lcolSadzbaDSN, NameOf(oEditKatalog.ObjektKatalog.SadzbaDSN) & "!", {NameOf(tSadzbaDSN.Kod), NameOf(tSadzbaDSN.Sadzba), NameOf(tSadzbaDSN.MJ)}, oEditKatalog.BindingKatalog)


        SpolFun.BindXpoTextEdit(Me.BTextEditKatalogoveCislo, "KatalogoveCislo", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        SpolFun.BindXpoTextEdit(Me.BTextEditNomenklatura, "NomenklaturaDSN", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditTypPreDSN, GetType(eTypPreDSN), "TypPreDSN", oEditKatalog.BindingKatalog)


        ' The supplier lookup is fed from the catalog's own Dodavatelia collection, not from all
        ' organizations, and writes the chosen item into HlavnyDodavatel. The settings that follow
        ' tell the control that each item links a Katalog parent to an Organizacia, so its grid
        ' window can manage further suppliers.
        SpolFun.BindXpoLookup(bLookUpEditDodavatel, "Organizacia." & NameOf(tOrganizacia.Nazov), oEditKatalog.ObjektKatalog.Dodavatelia, NameOf(tKatalog.HlavnyDodavatel) & "!", {"Organizacia." & NameOf(tOrganizacia.Nazov), "KatalogoveCislo"}, oEditKatalog.BindingKatalog)

        bLookUpEditDodavatel.DataSourceMember = NameOf(tKatalog.Dodavatelia)
        bLookUpEditDodavatel.RelacnyObjektType = GetType(tOrganizacia)
        bLookUpEditDodavatel.RelacnyObjektMember = "Organizacia"
        bLookUpEditDodavatel.RelacnyObjektParent = "Katalog"
        bLookUpEditDodavatel.TextOknaVyberGridu = "Ďalší dodávatelia"
        bLookUpEditDodavatel.EditObject = oEditKatalog.ObjektKatalog
        bLookUpEditDodavatel.ZobrazOpravaButtonvGride = True

        'Pre zaujimavost, toto treba hneby ak sa to robi takto globalne nastavuje sa to uz v inicializaciicontrolu v designery
        'Teraz sa to riesi v editore lookupu, kde lookup budeme moct nastavovat pre jednotlive lookuppy
        Dim lColP = New XPCollectionSun(oEditKatalog.EditUnitOfWork, GetType(tPrevadzka), False)
        SpolFun.BindXpoLookup(Me.BLookUpEditXnoPrevadzka, NameOf(tPrevadzka.Nazov), lColP, NameOf(tKatalog.Prevadzka) & "!", {NameOf(tPrevadzka.Nazov)}, oEditKatalog.BindingKatalog)
        SpolFun.BindXpoCheckEdit(Me.BCheckEditNieZlavy, NameOf(tKatalog.NieZlavy), oEditKatalog.BindingKatalog)
        SpolFun.BindXpoCheckEdit(Me.BCheckEditNieZlavyAkMnozstevna, NameOf(tKatalog.NieZlavyAkMnozstevna), oEditKatalog.BindingKatalog)
        SpolFun.BindXpoCheckEdit(Me.BCheckEditEvidVyrCisla, NameOf(tKatalog.MaVyrobneCisla), oEditKatalog.BindingKatalog)
        SpolFun.BindXpoCheckEdit(Me.BCheckEditEvidSarze, NameOf(tKatalog.MaSarze), oEditKatalog.BindingKatalog)

        ' The check box stays bound even when the serial-number module is hidden. Disabling it
        ' only stops the user from changing the stored value.
        If Not oEditKatalog.AplikaciaData.DajViditelnost("FenrevelModulyVyrCisla") Then Me.BCheckEditEvidVyrCisla.Enabled = False

        SpolFun.BindXpoCheckEdit(Me.BCheckEditJeJCD, NameOf(tKatalog.JeJCD), oEditKatalog.BindingKatalog)
        SpolFun.BindXpoCheckEdit(Me.BCheckEditVyziadaneMnozstvo, NameOf(tKatalog.VyziadaneMnozstvo), oEditKatalog.BindingKatalog)
        SpolFun.BindXpoCheckEdit(Me.BCheckEditVyziadanaCena, NameOf(tKatalog.VyziadanaCena), oEditKatalog.BindingKatalog)
        SpolFun.BindXpoCheckEdit(Me.BCheckEditZakazRefVratenia, NameOf(tKatalog.ZakazRefVratenia), oEditKatalog.BindingKatalog)

        SpolFun.BindXpoCheckEdit(Me.BCheckEditPriznak1, NameOf(tKatalog.Priznak1), oEditKatalog.BindingKatalog)

        SpolFun.BindXpoCheckEdit(BCheckEditKupon, NameOf(tKatalog.Kupon), oEditKatalog.BindingKatalog)
        SpolFun.BindXpoDateEdit(BDateEditKuponPlatnost, NameOf(tKatalog.KuponPlatnost), oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)


        SpolFun.BindXpoCheckEdit(Me.BCheckEditRezijnaKomponentar, NameOf(tKatalog.RezijnaNaKomponentari), oEditKatalog.BindingKatalog)
        SpolFun.BindXpoCheckEdit(Me.BCheckEditImportXlsPeZmenitPC, NameOf(tKatalog.ImportXlsPeZmenitPredajnuCenu), oEditKatalog.BindingKatalog)
        SpolFun.BindXpoCheckEdit(Me.BCheckEditSkupinova, NameOf(tKatalog.Skupinova), oEditKatalog.BindingKatalog)

        ' lcritMZ is True only when the global unbound-quantity-discount setting is on and the
        ' card's warehouse is flagged Neviazany. A missing ObjektKarta yields False through the
        ' null-conditional and If fallback.
        Dim lcritMZ As Boolean
        If CType(oEditKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.NeviazaneMnozstevneZlavy Then
            lcritMZ = If(oEditKatalog.ObjektKarta?.Sklad.Neviazany, False)
        Else
            lcritMZ = False
        End If

        ' The two branches differ only in the binding target. With unbound discounts, the lookup
        ' writes MnozstevnaZlavaId through EditObject. Otherwise it goes through BindingKatalog
        ' like the other controls.
        If lcritMZ Then
            SpolFun.BindXpoLookupView(BLookUpEditMnozstevnaZlava, NameOf(tZlavaMnozstevna.Nazov), oEditKatalog.GetView(Of tZlavaMnozstevna)(Nothing, Nothing), NameOf(oEditKatalog.ObjektKatalog.MnozstevnaZlavaId) & "!", {NameOf(tZlavaMnozstevna.Nazov)}, oEditKatalog.EditObject)
        Else
            SpolFun.BindXpoLookupView(BLookUpEditMnozstevnaZlava, NameOf(tZlavaMnozstevna.Nazov), oEditKatalog.GetView(Of tZlavaMnozstevna)(Nothing, Nothing), NameOf(oEditKatalog.ObjektKatalog.MnozstevnaZlavaId) & "!", {NameOf(tZlavaMnozstevna.Nazov)}, oEditKatalog.BindingKatalog)
        End If


        SpolFun.BindXpoLookupView(Me.BLookUpEditOddelenie, NameOf(tOddelenie.Nazov), oEditKatalog.GetView(Of tOddelenie)(Nothing, Nothing), NameOf(tKatalog.Oddelenie) & "!", {NameOf(tOddelenie.Nazov)}, oEditKatalog.BindingKatalog)
        SpolFun.BindXpoLookupView(Me.BLookUpEditPriradeny, NameOf(tPouzivatel.LoginMeno), DataSpolFun.XpViewPlatniUzivatelia(oEditKatalog.EditUnitOfWork, Nothing), NameOf(tKatalog.Priradeny) & "!", {NameOf(tPouzivatel.LoginMeno)}, oEditKatalog.BindingKatalog)

        ' Only units with a label-printing coefficient above zero are offered. A unit whose
        ' coefficient is 0 is excluded.
        SpolFun.BindXpoLookupView(Me.BLookUpEditMJPreStitky, NameOf(tMJ.Kod), oEditKatalog.GetView(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.KoeficientPreTlacStitkov)}> ?", 0)), NameOf(tKatalog.MJPreTlacStitkov) & "!", {NameOf(tMJ.Kod), NameOf(tMJ.Nazov)}, oEditKatalog.BindingKatalog)
        SpolFun.BindXpoTextEdit(Me.BTextEditPocetPreStitky, "PocetJednPreTlacStitkov", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)

        ' The organization query is wrapped in a QueryHelper that projects New(Oid), and the
        ' columns come from SpolFunES, so the producer search lookup shares its column layout with
        ' other organization pickers.
        Dim lQHVyrobca As New QueryHelper(oEditKatalog.GetQuery(Of tOrganizacia)(), Nothing, "New(Oid)", "", "")
        SpolFun.BindSearchLookUpEditLinq(Me.BLookUpEditVyrobca, NameOf(tOrganizacia.Nazov), lQHVyrobca, NameOf(tKatalog.Vyrobca) & "!", SpolFunES.GetStlpceOrganizacia(oEditKatalog.AplikaciaData), oEditKatalog.BindingKatalog, 0, 750)

        SpolFun.BindSearchLookUpEdit(Me.BSearchLookUpEditXnoSkupinovaKarta, "CisloNazov", New ObneDor.Fw.Data.XPCollectionSun(oEditKatalog.EditUnitOfWork, GetType(tSkupinovaKarta)), NameOf(tKatalog.SkupinovaKarta) & "!", {NameOf(tSkupinovaKarta.Cislo), NameOf(tSkupinovaKarta.Nazov)}, oEditKatalog.BindingKatalog, 0, "")

        SpolFun.BindXpoCheckEdit(Me.BCheckKoeficient, NameOf(tKatalog.Koeficient), oEditKatalog.BindingKatalog)
        SpolFun.BindXpoCheckEdit(Me.BCheckEditKratenieBezZakladu, NameOf(tKatalog.BezKrateniaZakladu), oEditKatalog.BindingKatalog)
        SpolFun.BindXpoCheckEdit(Me.BCheckEditVCPUvazovatAkoPracu, NameOf(tKatalog.CpNeskladovaAkoPraca), oEditKatalog.BindingKatalog)

        SpolFun.BindXpoTextEdit(Me.BCalcEditPomernyOdpocet, NameOf(tKatalog.PomernyOdpocet), oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, True)
        SpolFun.BindXpoTextEdit(Me.BCalcEditPomOdpocetZaklad, NameOf(tKatalog.PomernyOdpocetZaklad), oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, True)

        SpolFun.BindXpoTextEdit(Me.BCalcEditTolerancia, NameOf(tKatalog.Tolerancia), oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)

        ' Web shop controls are bound only when the web shop module is visible and at least one
        ' shop exists with TypSpracovania BezSpracovania or Obce. Otherwise the check box and the
        ' checked combo stay unbound, and ReInitPanels hides them when the module is off.
        If oEditKatalog.AplikaciaData.DajViditelnost("FenrevelModulyWebObchod") Then
            Dim lcolWeb As XPCollectionSun = Nothing
            Dim lCritWO As CriteriaOperator
            lCritWO = CriteriaOperator.Parse($"{NameOf(tWebObchod.TypSpracovania)}=? or {NameOf(tWebObchod.TypSpracovania)}=?", tWebObchod.eTypSpracovania.BezSpracovania, tWebObchod.eTypSpracovania.Obce)
            lcolWeb = New XPCollectionSun(oEditKatalog.EditUnitOfWork, GetType(tWebObchod), lCritWO)
            If lcolWeb.Count > 0 Then
                SpolFun.BindXpoCheckEdit(Me.BCheckEditWebObchod, NameOf(tKatalog.WebObchod), oEditKatalog.BindingKatalog)
                ' Sorting is set after the Count check and before the collection becomes the data
                ' source, so the combo lists shops in ascending Kod order.
                lcolWeb.Sorting = New SortingCollection(New SortProperty(NameOf(tWebObchod.Kod), DevExpress.Xpo.DB.SortingDirection.Ascending))
                Me.BCheckedComboBoxEditWebObchody.Properties.DataSource = lcolWeb
                Me.BCheckedComboBoxEditWebObchody.Properties.ValueMember = NameOf(tWebObchod.Oid)
                Me.BCheckedComboBoxEditWebObchody.Properties.DisplayMember = NameOf(tWebObchod.KodNazov)
                ' The checked combo's EditValue is bound straight to the catalog's WebObchody with
                ' formatting enabled, and it uses each shop's Oid as the stored value.
                Me.BCheckedComboBoxEditWebObchody.DataBindings.Add(New Binding(NameOf(DevExpress.XtraEditors.CheckedComboBoxEdit.EditValue), oEditKatalog.BindingKatalog, NameOf(tKatalog.WebObchody), True))
                ' The check box handler runs once by hand after binding. Whatever it derives from
                ' the bound value is then applied when the panel loads, not only after the first
                ' user change.
                BCheckEditWebObchod_EditValueChanged(Me.BCheckEditWebObchod, Nothing)
            End If
        End If


        ' Batch tracking is locked only when an existing card is being edited and the current user
        ' has no access to the batch/expiry change right. New cards are unaffected.
        If (oEditKatalog.EditMod = EditMod.Opravit) AndAlso (oEditKatalog.AplikaciaData.AktualnyUzivatel.Pristup("OPR_FENREVEL_ZmenaEvidovatSarzeExpiracie") = ePristup.Ziadny) Then
            Me.BCheckEditEvidSarze.Enabled = False
        End If
        SpolFun.BindXpoTextEdit(Me.BTextEditVolne_Pole, "Volne_Pole", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)

        ' Show the four language variants of the second name only when the Ellarel flag is set;
        ' otherwise hide them completely.
        If CType(oEditKatalog.ADE.SpolocneAppDataEcoSun, SpolocneAppData).Ellarel Then
            ExtensionsControl.SetVisibility({Me.layNazov2Jazyk1, Me.layNazov2Jazyk2, Me.layNazov2Jazyk3, Me.layNazov2Jazyk4}, True, True)
            uPanelKatalogPopisy.InicializaciaBindujNazov2PreJazyky1az4(CType(oEditKatalog.ADE.SpolocneAppDataEcoSun, SpolocneAppData).Ellarel, oEditKatalog, Me.BTextEditNazov2Jazyk1, Me.BTextEditNazov2Jazyk2, Me.BTextEditNazov2Jazyk3, Me.BTextEditNazov2Jazyk4, Me.layNazov2Jazyk1, Me.layNazov2Jazyk2, Me.layNazov2Jazyk3, Me.layNazov2Jazyk4)
        Else
            ExtensionsControl.SetVisibility({Me.layNazov2Jazyk1, Me.layNazov2Jazyk2, Me.layNazov2Jazyk3, Me.layNazov2Jazyk4}, False, False)
        End If

        ' When the excise-unit editor is empty, it prompts with the code of the catalog's base
        ' unit. The null-conditional chain leaves the prompt empty if the editor, the catalog or
        ' its unit is missing.
        CType(Me.BEditSpotrebnaDanMJ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = oEditKatalog?.ObjektKatalog?.MJ?.Kod

        ' Runs after all bindings exist, because the panel state set there reads the bound
        ' catalog's values.
        InitPanels()
        NastavFilterPodlaOrganizacie()

    End Sub

    ''' <summary>
    ''' Display mode makes the whole layout read-only. Nothing in this panel sets IsReadOnly back to
    ''' False, so a later ReInitPanels does not undo it.
    ''' </summary>
    Public Sub InitPanels()
        If oEditKatalog.EditMod = Fw.Win.EditMod.Zobrazit Then Me.BLayoutControlKatalogDoplUdaje.OptionsView.IsReadOnly = DevExpress.Utils.DefaultBoolean.True
        ReInitPanels()
    End Sub

    ''' <summary>
    ''' Separate from InitPanels so callers can refresh the state that depends on the card's
    ''' character without reapplying display mode.
    ''' </summary>
    Public Sub ReInitPanels()
        ZmenOnPodlaCharakteru()
    End Sub

    ''' <summary>
    ''' The JCD check box is always visible but can be changed only on JCD-type cards. The option to
    ''' treat non-stock items as work is shown only for that type. For any other Charakter, a
    ''' previously stored JeJCD value stays but is frozen.
    ''' </summary>
    Public Sub ZmenOnPodlaCharakteru()
        If oEditKatalog.ObjektKatalog.Charakter = eCharakterKarty.JCD Then
            Me.BCheckEditJeJCD.Enabled = True
            Me.BLayoutControlItemJeJCD.ContentVisible = True
            Me.BLayoutControlItemCpUvazovatAkoPracu.ContentVisible = True
        Else
            Me.BCheckEditJeJCD.Enabled = False
            Me.BLayoutControlItemJeJCD.ContentVisible = True
            Me.BLayoutControlItemCpUvazovatAkoPracu.ContentVisible = False
        End If
        ' Hides the web shop label and both web shop controls when the module is off, matching
        ' Inicializuj, which binds them only when the module is visible.
        If Not oEditKatalog.AplikaciaData.DajViditelnost("FenrevelModulyWebObchod") Then
            Me.SimpleLabelItemWebObchod.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.BLayoutControlItemWebObchod.ContentVisible = False
            Me.BLayoutControlItemWebObchody.ContentVisible = False
        End If

        ' Users with no access to the supplementary-data right get the whole panel read-only in
        ' any edit mode.
        If oEditKatalog.AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_DoplnUdajeKarty") = ePristup.Ziadny Then
            Me.BLayoutControlKatalogDoplUdaje.OptionsView.IsReadOnly = DevExpress.Utils.DefaultBoolean.True
        End If

        NastavKuponDatumPlatnosti()


    End Sub

    ''' <summary>
    ''' With a Mini licence, excise, alcohol, batch, overhead and the other listed items are hidden.
    ''' Without it they are shown, so this both hides and restores them.
    ''' </summary>
    Private Sub NastavMini()
        Me.BLayoutControlItem2.ContentVisible = Not Licencie.Mini
        Me.BLayoutControlKoeficientSPD.ContentVisible = Not Licencie.Mini
        Me.BLayoutControlMJPreSpotrebnuDan.ContentVisible = Not Licencie.Mini
        Me.BLayoutControlPercentoLiehu.ContentVisible = Not Licencie.Mini
        Me.LayoutControlItem10.ContentVisible = Not Licencie.Mini
        Me.laySarze.ContentVisible = Not Licencie.Mini
        Me.BLayoutControlItem3.ContentVisible = Not Licencie.Mini
        Me.layRezijna.ContentVisible = Not Licencie.Mini
    End Sub

    ''' <summary>
    ''' Builds an image helper for the current catalog card, configures it from the global image
    ''' path and the HTML editor path, and shows the picture editor modally. The button does nothing
    ''' more until the dialog closes.
    ''' </summary>
    Private Sub BSimpleButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButton4.Click
        Dim lOH = New ObrazkovyHelperKarty(oEditKatalog.AplikaciaWin, oEditKatalog.ParentPanel, oEditKatalog.ObjektKatalog, True, GetType(tKatalog))
        Dim lEO = New EditObrazky(oEditKatalog.AplikaciaWin, lOH)
        CType(lOH, Fw.Win.FwObrazkovyHelper).InitAsPanelObrazkov("Karty", "Katalogová karta", True, oEditKatalog.AplikaciaWin.AplikaciaData.NastaveniaFw.Global.CestaPreObrazky, CType(oEditKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreEditorHTML, -1)
        lEO.ShowDialog()
    End Sub

    ''' <summary>
    ''' Ties groups of layout items to module visibility. The excise tax items follow one module
    ''' flag and the DSN rate, nomenclature and type items follow another. Overhead and batch items
    ''' are only ever hidden here, never re-shown.
    ''' </summary>
    Private Sub NastavViditelnostPrvkov()
        Dim lFun = oEditKatalog.AplikaciaData

        Me.BLayoutControlKoeficientSPD.ContentVisible = lFun.DajViditelnost("FenrevelModulySpotrebnaDan")
        Me.BLayoutControlPercentoLiehu.ContentVisible = lFun.DajViditelnost("FenrevelModulySpotrebnaDan")
        Me.BLayoutControlMJPreSpotrebnuDan.ContentVisible = lFun.DajViditelnost("FenrevelModulySpotrebnaDan")

        Dim lRola = lFun.DajViditelnost("FenrevelModulyDanSladeneNapoje")
        Me.LayoutControlItemSadzbaDSN.ContentVisible = lRola
        Me.LayoutControlItemNomenklatura.ContentVisible = lRola
        Me.BLayoutControlItemTypPreDSN.ContentVisible = lRola

        If Not CType(oEditKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
            Me.layRezijna.ContentVisible = False
        End If

        If Not oEditKatalog.AplikaciaData.DajViditelnost("FenrevelModulySarze") Then Me.laySarze.ContentVisible = False
        NastavKuponDatumPlatnosti()

    End Sub

End Class
End Namespace

' Binds the fields of a catalog or stock card to the editors on this panel. It also sets captions,
' visibility and read-only state from the edit mode, the user's rights and the company flags in
' SpolocneAppData, and handles a few keyboard shortcuts. Inicializuj must run first: it stores
' oEditKatalog, which every other method here dereferences, and it ends by calling InitPanels,
' which calls ReInitPanels, which calls ShownCharakter. ProcessCmdKey sends Ctrl+P, Ctrl+W, V and
' Alt+V to handlers that may set a flag; when the flag is set, the key message is blanked before
' base processing.
Option Compare Text

Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Class uPanelKatalogZaklUdaje
    Inherits ObneDor.Fw.Win.bXtraUserControl

    ''' <summary>
    ''' Entry point for the panel. The order matters: the catalog object is prepared first (variant
    ''' copying), so the later bindings show the prepared values. All bindings go through
    ''' oEditKatalog.BindingKatalog, except the VAT lookup in the independent-rate case.
    ''' </summary>
    Public Sub Inicializuj(ByVal lEditKatalog As EditKatalogKarta)
        Dim ChybovaHlaska As String = String.Empty

        ' Stored first because BindingJaguar, InitPanels, ReInitPanels and the key handlers all
        ' read this field; calling any of them before Inicializuj would dereference Nothing.
        oEditKatalog = lEditKatalog


        If oEditKatalog.AplikaciaData.SpolocneAppData.LorreRex Then
            ' PomocnyObjekt is typed as Object, so the TypeOf test comes before the comparison
            ' with True; any non-Boolean helper object skips the copying.
            If TypeOf oEditKatalog.EditParametre.PomocnyObjekt Is Boolean AndAlso oEditKatalog.EditParametre.PomocnyObjekt = True Then
                'nakopejeme odlišnosti
                If oEditKatalog.EditMod = Fw.Win.EditMod.Pridavaj Or oEditKatalog.EditMod = Fw.Win.EditMod.Copy Then
                    ' For an ordinary add or copy, the new variant copies its data and name from
                    ' the parent catalog. For a NovyCopy this is skipped, but VynulujKopiu still
                    ' runs in both cases.
                    If Not oEditKatalog.NovyCopy Then
                        Dim Rodic As tKatalog = oEditKatalog.ParentObject
                        oEditKatalog.ObjektKatalog.VariantKopirujPodlaRodica(Rodic)
                        oEditKatalog.ObjektKatalog.VariantNazov = Rodic.Nazov
                    End If
                    oEditKatalog.ObjektKatalog.VynulujKopiu()
                End If
            End If
        End If


        ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditTypKarty, GetType(eCharakterKarty), "Charakter", oEditKatalog.BindingKatalog)
        ' The variant type decides which properties the number and name editors edit. A variant
        ' binds VariantKod/VariantNazov and renames the group; any other type binds Cislo/Nazov.
        If oEditKatalog.ObjektKatalog.VariantTyp = tKatalog.eVariantTyp.[Variant] Then
            ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BButtonEditCislo, "VariantKod", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
            LayoutControlGroupKatalog.Text = "Katalóg - variant"
            ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditNazov, "VariantNazov", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        Else
            ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BButtonEditCislo, "Cislo", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
            ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditNazov, "Nazov", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        End If

        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BButtonEditEAN1, "EAN", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ' Passes the EAN editor three (type, property) pairs: the catalog EAN, the card EAN rows
        ' and the unit-of-measure EAN. All three are resolved in the same edit unit of work.
        BButtonEditEAN1.Inicializacia(oEditKatalog.EditUnitOfWork,
                                      New Tuple(Of Type, String)(GetType(tKatalog), NameOf(tKatalog.EAN)),
                                      New Tuple(Of Type, String)(GetType(tEANKarty), NameOf(tEANKarty.Ean)),
                                      New Tuple(Of Type, String)(GetType(tMjPV), NameOf(tMjPV.Ean)))

        ' The customs-tariff list is filtered to rows where Neplatny is False, so records marked
        ' invalid cannot be picked. The string array lists the columns shown in the dropdown.
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditColnySadzobnik, "KodNazov", oEditKatalog.GetView(Of tColnySadzobnik)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Neplatny = ?", False)), "ColnySadzobnik!", {"Kod", "SkratenyNazov", "JeKomodita", "$KodNazov"}, oEditKatalog.BindingKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditKartaSkupina, "KodPopis", oEditKatalog.GetView(Of tKartaSkupina)(), "KartaSkupina!", {"Skupina", "Nazov", "$KodPopis"}, oEditKatalog.BindingKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditMernaJednotka, "Kod", oEditKatalog.GetView(Of tMJ)(), "MJ!", {"Kod", "Nazov"}, oEditKatalog.BindingKatalog)


        ' DateEdit is not bound to data here. It is reset to Date.MinValue and then passed to
        ' BLookUpEditDph.Init below.
        DateEdit.EditValue = Date.MinValue
        ' With the null-conditionals, a missing card yields Nothing, which the If treats as False
        ' and sends to the catalog branch. When the card's store has an independent VAT rate, the
        ' rate is bound directly to ObjektKarta instead of the catalog binding source.
        If oEditKatalog?.ObjektKarta?.Sklad.NezavislaSadzbaDPH Then
            LayoutControlItem12.Text = "DPH karty"
            ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditDph, "Percento", New Fw.Data.XPCollectionSun(oEditKatalog.EditUnitOfWork, GetType(tDphSadzba)), "DphSadzba!", {"Percento"}, oEditKatalog.ObjektKarta, 0)
        Else
            LayoutControlItem12.Text = "DPH"
            ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditDph, "Percento", New Fw.Data.XPCollectionSun(oEditKatalog.EditUnitOfWork, GetType(tDphSadzba)), "DphSadzba!", {"Percento"}, oEditKatalog.BindingKatalog, 0)
        End If
        BLookUpEditDph.Init(oEditKatalog.EditUnitOfWork, DateEdit, oEditKatalog.EditCollection, oEditKatalog.EditObject)

        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditDlzka, "Dlzka", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditSirka, "Sirka", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditVyska, "Vyska", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditHmotnost, "Hmotnost", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditObjem, "Objem", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BCalcEditPlocha, "Plocha", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)

        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditDopln1, "Dopln_No1", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditAkost, "Akost", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditNorma, "Norma", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)

        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditRozmer, "Rozmer", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditAtest, "Atest", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ' Hidden by default and shown again only for LorreRex when the record is a variant, so
        ' other configurations never see the summary card.
        laySumarnaKarta.ContentVisible = False
        If oEditKatalog.AplikaciaData.SpolocneAppData.LorreRex Then
            layDopln1.Text = "Tavba"
            layDopln1.CustomizationFormText = "Tavba"
            If oEditKatalog.ObjektKatalog.VariantTyp = tKatalog.eVariantTyp.[Variant] Then
                laySumarnaKarta.ContentVisible = True
            End If
        End If

        'KATEGORIE
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpKategoria1, "Nazov", oEditKatalog.GetView(Of tKategoriaKarty1)(), "Kategoria1!", {"Nazov"}, oEditKatalog.BindingKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpKategoria2, "Nazov", oEditKatalog.GetView(Of tKategoriaKarty2)(), "Kategoria2!", {"Nazov"}, oEditKatalog.BindingKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpKategoria3, "Nazov", oEditKatalog.GetView(Of tKategoriaKarty3)(), "Kategoria3!", {"Nazov"}, oEditKatalog.BindingKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpKategoria4, "Nazov", oEditKatalog.GetView(Of tKategoriaKarty4)(), "Kategoria4!", {"Nazov"}, oEditKatalog.BindingKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpKategoria5, "Nazov", oEditKatalog.GetView(Of tKategoriaKarty5)(), "Kategoria5!", {"Nazov"}, oEditKatalog.BindingKatalog)


        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditText1, "Text1", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditText2, "Text2", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditGTIN, "GTIN", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ObneDor.Fw.Win.SpolFun.BindSearchLookUpEditLinq(BSearchLookUpEditLinqZariadenie, "Nazov", Fw.Data.DataSpolFun.GetQuery(Of tZariadenie)(oEditKatalog.EditUnitOfWork), $"{NameOf(tKatalog.Zariadenie)}!", {NameOf(tZariadenie.EvidencneCislo), NameOf(tZariadenie.Nazov)}, oEditKatalog.BindingKatalog, 0, 350)

        ' Applied only when a catalog object exists. It sets PovolitZavedKartuDoSkladov to True on
        ' every initialization.
        If Not (Me.oEditKatalog.ObjektKatalog Is Nothing) Then Me.oEditKatalog.ObjektKatalog.PovolitZavedKartuDoSkladov = True

        ' The number becomes read-only in two cases: when editing without the FENREVEL_CisloKarty
        ' right, or for a non-stock item whose number is ".".
        If (oEditKatalog.EditMod = Fw.Win.EditMod.Koreguj AndAlso
            oEditKatalog.AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_CisloKarty") = Fw.Data.ePristup.Bez) OrElse
            (oEditKatalog.Charakter = EditKatalogKarta.eCharakter.Neskladova AndAlso
            oEditKatalog.ObjektKatalog.Cislo.Equals(".")) Then BButtonEditCislo.ReadOnly = True

        ' JKPOV is bound in both branches. Under BRATAVIK it is bound inside BindingJaguar,
        ' together with the maker, the suppliers and the price.
        If oEditKatalog.AplikaciaData.SpolocneAppData.BRATAVIK Then
            ' Under BRATAVIK, JKPOV is bound inside BindingJaguar, which also binds the producer,
            ' the suppliers and, through BindingJaguarCena, the purchase price.
            Me.BindingJaguar()
        Else
            ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(Me.BTextEditJKPOV, "JKPOV", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        End If


        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditEANpopis, "PopisEANu", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)


        ' Only hides the VAT layout item for non-payers. The binding set up above stays in place.
        If Not (oEditKatalog.AplikaciaData.PlatcaDPH) Then LayoutControlItem12.ContentVisible = False

        ' The scale is created only when the weight editor exists, TScale is enabled and the COM
        ' port is non-zero. Inicializacia fills ChybovaHlaska by reference, so a failure message
        ' includes its text. If any condition fails, Vaha stays as it was, and BoloStlaceneV then
        ' ignores the V key.
        If BTextEditHmotnost IsNot Nothing Then
            If CType(oEditKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Pocitac.TScaleZapnuty = True Then

                If CType(oEditKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Pocitac.TScaleComPort <> 0 Then
                    Vaha = New VahyTScale(CType(oEditKatalog.AplikaciaData, AplikaciaDataEcosun), CType(oEditKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Pocitac.TScaleComPort, CType(oEditKatalog.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Pocitac.TScaleSimulacia)
                    If Not (Vaha.Inicializacia(ChybovaHlaska)) Then ObneDor.Fw.Win.Info.Zakaz(New String() {"Chyba inicializácie váh!", ChybovaHlaska})
                End If
            End If
        End If

        ' Editing an existing card's name needs the OPR_FENREVEL_ZmenaNazovKatalogovejKarty right;
        ' without it, the name editor is disabled in Koreguj mode only.
        If oEditKatalog.EditMod = Fw.Win.EditMod.Koreguj AndAlso
           oEditKatalog.AplikaciaData.AktualnyUzivatel.Pristup("OPR_FENREVEL_ZmenaNazovKatalogovejKarty") = Fw.Data.ePristup.Bez Then
            BTextEditNazov.Enabled = False
        End If

        If oEditKatalog.NepouzitPamatanuHodnotu Then
            BLookUpEditDph.HodnotaAutomatickyPamatat = False
            BLookUpEditMernaJednotka.HodnotaAutomatickyPamatat = False
        End If

        ' Nullable because of the null-conditionals. If ObjektKatalog is Nothing, the comparison
        ' below yields Nothing, which is treated as False, so the ZJO check box is hidden.
        Dim NajCharakter As Integer? = oEditKatalog?.ObjektKatalog?.Charakter
        If NajCharakter = eCharakterKarty.Obal Then

            BLayoutControlItemZJO.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ObneDor.Fw.Win.SpolFun.BindXpoCheckEdit(BCheckEditZJO, NameOf(tKatalog.ZalohovanyJednorazovyObal), oEditKatalog.BindingKatalog)
        Else
            BLayoutControlItemZJO.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If


        ' Runs last so that focus and read-only state apply to editors that are already bound.
        InitPanels()
    End Sub

    ''' <summary>
    ''' Binds the producer search over organizations, JKPOV, and the main-supplier lookup. The
    ''' supplier list is fed from the catalog's own Dodavatelia collection. The settings that follow
    ''' give the supplier lookup a grid of the other suppliers, taken from the Dodavatelia rows
    ''' through their Organizacia member, with Katalog as the parent member.
    ''' </summary>
    Private Sub BindingJaguar()
        Dim QueryHelper = New Fw.Data.QueryHelper(oEditKatalog.GetQuery(Of tOrganizacia)(), Nothing, "New(Oid)", "", "")
        ObneDor.Fw.Win.SpolFun.BindSearchLookUpEditLinq(BSearchLookUpEditLinqVyrobca, "Nazov", QueryHelper, "Vyrobca!", SpolFunES.GetStlpceOrganizacia(oEditKatalog.AplikaciaData), oEditKatalog.BindingKatalog, 0, 750)
        ObneDor.Fw.Win.SpolFun.BindXpoTextEdit(BTextEditJKPOV, "JKPOV", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditXmnDodavatel, "Organizacia.Nazov", oEditKatalog.ObjektKatalog.Dodavatelia, "HlavnyDodavatel!", {"Organizacia.Nazov"}, oEditKatalog.BindingKatalog, 0)

        BLookUpEditXmnDodavatel.DataSourceMember = NameOf(tKatalog.Dodavatelia)
        BLookUpEditXmnDodavatel.RelacnyObjektType = GetType(tOrganizacia)
        BLookUpEditXmnDodavatel.RelacnyObjektMember = "Organizacia"
        BLookUpEditXmnDodavatel.RelacnyObjektParent = "Katalog"
        BLookUpEditXmnDodavatel.TextOknaVyberGridu = "Ďalší dodávatelia"
        BLookUpEditXmnDodavatel.EditObject = oEditKatalog.ObjektKatalog
        BLookUpEditXmnDodavatel.ZobrazOpravaButtonvGride = True
        BindingJaguarCena()
    End Sub

    ''' <summary>
    ''' Builds the property path for the purchase price. For a catalog, the path is
    ''' "CenaNakupBezDph". For a card whose store is Neviazany, it is "CenaNakupBezDphNeviazana".
    ''' For any other card, including one with no store, it is "Katalog.CenaNakupBezDph", so the
    ''' price is edited on the catalog.
    ''' </summary>
    Private Sub BindingJaguarCena()
        Dim pomPrefixKatalo As String = String.Empty
        Dim pomPostfixKarta As String = String.Empty

        'Ak niesme na karte, tak nop
        If oEditKatalog?.EditObject Is Nothing Then Return

        Dim JeKatalog As Boolean = TypeOf oEditKatalog.EditObject Is tKatalog

        If Not (JeKatalog) Then
            ' Anything that is not a tKatalog is treated as a tKarta here.
            Dim ObjKarta As tKarta = oEditKatalog.EditObject
            If Not (ObjKarta?.Sklad Is Nothing) AndAlso ObjKarta.Sklad.Neviazany Then
                pomPostfixKarta = "Neviazana"
            Else
                pomPrefixKatalo = $"{NameOf(tKarta.Katalog)}."
            End If
        End If

        oEditKatalog.BindXpoTextEdit(BCalcEditNakupnaCena, $"{pomPrefixKatalo}{NameOf(tKarta.CenaNakupBezDph)}{pomPostfixKarta}")
    End Sub

    ''' <summary>
    ''' The caption says whether the catalog record is new or existing, but only when the local
    ''' character is Katalog; otherwise it is plain "Katalóg".
    ''' </summary>
    Public Sub DesignSkupinaKatalog()
        If oEditKatalog.LokalCharakter = EditKatalogKarta.eCharakter.Katalog Then
            Me.LayoutControlGroupKatalog.Text = $"Katalóg ({If(CType(oEditKatalog.ObjektKatalog, Fw.Data.XPObjectObneDor).NovyZaznam, "nový", "existujúci")} záznam)"
        Else
            Me.LayoutControlGroupKatalog.Text = "Katalóg"
        End If
    End Sub

    ''' <summary>
    ''' In add and copy modes, focus moves to the number editor. Delete mode makes the whole layout
    ''' read-only. Both steps happen before ReInitPanels.
    ''' </summary>
    Public Sub InitPanels()
        If oEditKatalog.EditMod = Fw.Win.EditMod.Pridavaj Or oEditKatalog.EditMod = Fw.Win.EditMod.Copy Then Me.BButtonEditCislo.Select()
        If oEditKatalog.EditMod = Fw.Win.EditMod.Vymazat Then
            Me.BLayoutControlKatalogZaklUdaje.OptionsView.IsReadOnly = DevExpress.Utils.DefaultBoolean.True
        End If
        ReInitPanels()
    End Sub

    Public Sub ReInitPanels()
        Dim Katalog As tKatalog
        Katalog = oEditKatalog.ObjektKatalog

        ' A default standard is filled in only for LorreRex, only outside delete mode, only for
        ' new records, and only when Norma is blank. Because ReInitPanels can run again, the blank
        ' check keeps a value the user typed from being overwritten.
        If oEditKatalog.AplikaciaData.SpolocneAppData.LorreRex AndAlso
           oEditKatalog.EditMod <> Fw.Win.EditMod.Vymazat AndAlso
           Katalog.NovyZaznam AndAlso
           String.IsNullOrWhiteSpace(Katalog.Norma) Then
            Katalog.Norma = "EN 10051+A1"
        End If

        ' The card type can be changed only while editing a catalog and only when NachadzaSaKarty
        ' is False.
        Me.BImageComboBoxEditTypKarty.Enabled = (oEditKatalog.Charakter = EditKatalogKarta.eCharakter.Katalog AndAlso Not (oEditKatalog.NachadzaSaKarty))
        With CType(oEditKatalog.AplikaciaData, AplikaciaDataEcosun)
            ' Without the multiple-EAN setting, the EAN editor's buttons are removed, leaving a
            ' plain text field.
            If Not .Nastavenia.GlobalOasis.ViacEAN Then Me.BButtonEditEAN1.Properties.Buttons.Clear()
        End With


        ShownCharakter()

    End Sub

#Region "Spravanie sa v Grid-y"
    ''' <summary>
    ''' The Select Case matches the whole keyData value, so Ctrl+Shift+P or Shift+V match no case.
    ''' Only the exact combinations listed reach a handler. When a handler sets the flag, msg is
    ''' replaced by an empty Message before MyBase.ProcessCmdKey runs. The base result is always
    ''' what is returned.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False

        Select Case keyData
            Case Keys.P Or Keys.Control
                BoloStlaceneCtrl_P(VyprazdnitBuffer)

            Case Keys.W Or Keys.Control
                BoloStlaceneCtrl_W(VyprazdnitBuffer)

            Case Keys.V
                BoloStlaceneV(VyprazdnitBuffer)

            Case Keys.V Or Keys.Alt
                BoloStlaceneAlt_V(VyprazdnitBuffer)

        End Select

        If VyprazdnitBuffer Then
            msg = New Message
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    ''' <summary>
    ''' Acts only while the number editor is active and has a value. The number is replaced by the
    ''' result of VratDogenerovaneCisloHviezdicky, which is given the catalog's character and unit
    ''' of work. The caret position from before the change is then restored.
    ''' </summary>
    Private Sub BoloStlaceneCtrl_P(ByRef VyprazdnitBuffer As Boolean)
        ObneDor.Fw.Win.SpolFun.DebugPrint("Karta, základné údaje: Ctrl+P")

        If BButtonEditCislo.IsEditorActive Then
            If Fw.Data.DataSpolFun.MaHodnotu(BButtonEditCislo.EditValue) Then
                VyprazdnitBuffer = True
                Dim polohaAktual As Integer = BButtonEditCislo.SelectionStart

                BButtonEditCislo.EditValue = tKarta.VratDogenerovaneCisloHviezdicky(BButtonEditCislo.EditValue.ToString, oEditKatalog.ObjektKatalog.Charakter, oEditKatalog.ObjektKatalog.Uow)

                BButtonEditCislo.SelectionStart = polohaAktual
            End If

        End If
    End Sub

    Private Function AktualizujPopup(ByVal text As String) As Boolean
        ObneDor.Fw.Win.Info.Cakaj(True, text)
        Return True
    End Function

    ''' <summary>
    ''' Like Ctrl+P, but the new number comes from VratPlusJedenCislo.
    ''' </summary>
    Private Sub BoloStlaceneCtrl_W(ByRef VyprazdnitBuffer As Boolean)
        ObneDor.Fw.Win.SpolFun.DebugPrint("Karta, základné údaje: Ctrl+W")

        If BButtonEditCislo.IsEditorActive Then
            If Fw.Data.DataSpolFun.MaHodnotu(BButtonEditCislo.EditValue) Then
                VyprazdnitBuffer = True
                Dim polohaAktual As Integer = BButtonEditCislo.SelectionStart

                ' Under the same condition, checked here and again after the call, the catalog
                ' object receives the wait-window callback only for the duration of the
                ' VratPlusJedenCislo call and is cleared right after it.
                If (Now.Year <= 2024 AndAlso Fw.Base.Systemove.VyvojarskyMod = True) OrElse CType(oEditKatalog.ObjektKatalog.AplikaciaDataEcoSun.SpolocneAppDataEcoSun, Fw.Data.SpolocneAppData).Dallevio Then
                    CType(oEditKatalog.ObjektKatalog, Fw.Data.XPObjectObneDor).FuncZobrazCakajZDat = AddressOf ObneDor.Fw.Win.Info.Cakaj
                End If
                BButtonEditCislo.EditValue = tKarta.VratPlusJedenCislo(BButtonEditCislo.EditValue.ToString, oEditKatalog.ObjektKatalog, oEditKatalog.ObjektKatalog.Uow)
                If (Now.Year <= 2024 AndAlso Fw.Base.Systemove.VyvojarskyMod = True) OrElse CType(oEditKatalog.ObjektKatalog.AplikaciaDataEcoSun.SpolocneAppDataEcoSun, Fw.Data.SpolocneAppData).Dallevio Then
                    CType(oEditKatalog.ObjektKatalog, Fw.Data.XPObjectObneDor).FuncZobrazCakajZDat = Nothing
                End If

                BButtonEditCislo.SelectionStart = polohaAktual
            End If

        End If
    End Sub

    ''' <summary>
    ''' Works only while the weight editor is active and a scale was created in Inicializuj; in that
    ''' case the V key is always swallowed. A reading of 0 writes nothing. A non-zero weight is
    ''' posted with BeginInvoke, so AktualizujHmotnost runs later on the control's thread with the
    ''' value read at the moment of the key press.
    ''' </summary>
    Private Sub BoloStlaceneV(ByRef VyprazdnitBuffer As Boolean)
        If BTextEditHmotnost.IsEditorActive AndAlso Vaha IsNot Nothing Then
            VyprazdnitBuffer = True
            If Not (Vaha.Hmotnost = 0) Then
                BeginInvoke(New DelAktualizujHmotnost(AddressOf AktualizujHmotnost), Vaha.Hmotnost)
            End If
        End If
    End Sub


#End Region
End Class
End Namespace

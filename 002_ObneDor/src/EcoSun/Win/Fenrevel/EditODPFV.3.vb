' Prepares an edit form for an EcoSun document whose fields come from both EditDokladODPFV and
' EditDokladOPF. InitProperties first decides whether the form may be edited. It then gives the
' base form's p-prefixed members this form's concrete controls and binds further controls to
' document properties by name. It shows or hides feature-specific fields from application flags,
' and only then calls InitPropertiesBase and InitPanels. The event handlers keep the discount and
' info text in step with the chosen organization, and the overrides adjust the inherited
' closed-year lock and panel setup. Option Compare Text makes the = and <> string tests below,
' such as Popis = "Na odoslanie", ignore case, but it does not affect String.Contains.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditODPFV
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny

    ''' <summary>
    ''' Order matters here: edit-mode changes come first, every p-member and binding is set next,
    ''' and InitPropertiesBase and InitPanels run last, after all of them are in place.
    ''' </summary>
    Private Sub InitProperties()

        ' Records the document type as it stands when the form opens.
        Me._PoslednyTypDokladu = Me.EditDokladODPFV.Typ


        ' The form drops to read-only when editing a document with ZdrojRok set, unless the
        ' Rallevik flag is on or the type is a standing order. If led or its Typ is Nothing, the
        ' nullable test yields Nothing, the whole condition is not true and the form stays in
        ' Edit.
        If Me.EditMod = ObneDor.Fw.Win.EditMod.Edit AndAlso
            Me.EditDokladODPFV.ZdrojRok IsNot Nothing AndAlso
            Not ADE.SpolocneAppDataEcoSun.Rallevik AndAlso
            Not Me.led?.Typ?.TrvalaObjednavka = True Then
            Me.EditMod = ObneDor.Fw.Win.EditMod.Zobrazit
        End If

        ' Or evaluates both Contains calls, and each may be Nothing through the ?. chain. Nothing
        ' Or True gives True, so a Kod of "FA01" with no match for "HOT" still passes. If both
        ' parts are Nothing, the If is not taken. Contains is ordinal and case-sensitive, so
        ' "fa01" would not match.
        If ADE.SpolocneAppDataEcoSun.Jaldebex AndAlso
           (Me.EditDokladOPF?.Typ?.Kod?.Contains("HOT") Or Me.EditDokladOPF?.Typ?.Kod?.Contains("FA")) Then

            ' In a new document that already has items, each item's OznacD and OznacF start out
            ' empty.
            If Me.EditMod = ObneDor.Fw.Win.EditMod.New AndAlso Me.EditDokladODPFV.Polozky.Count > 0 Then
                For Each polzky As tPolOPF In Me.EditDokladOPF.Polozky
                    polzky.SetMemberValue("OznacD", "")
                    polzky.SetMemberValue("OznacF", "")
                Next
            Else
                ' Reached only outside the New-with-items case: an existing document whose
                ' Vybavena is "V" opens read-only.
                If Me.EditMod = ObneDor.Fw.Win.EditMod.Edit AndAlso Me.EditDokladOPF?.Vybavena = "V" Then
                    Me.EditMod = ObneDor.Fw.Win.EditMod.Zobrazit
                End If
            End If

        End If

        ' The p-prefixed members take this form's own controls, so logic that works through those
        ' members acts on these instances.
        Me.pBLabelControlMarza = BLabelControlMarza
        Me.pBLayoutControlItemMarza = BLayoutControlItemMarza
        Me.pBImageComboDphVypocet = BImageComboDphVypocet
        Me.pSplitterItemPolozky = SplitterItemPolozky

        Me.pbLookUpTypDokladu = BLookUpTypDokladu

        Me.pXtraTabControl = BXtraTabControlOD
        Me.pTabPagePolozky = BXtraTabPolozky

        Me.pBCheckEditDobropis = BCheckEditDobropis

        Me.pBLookUpEditXpcHS = BLookUpEditXpcHS
        ' Under Renvinia the selected HS is not remembered for the next document.
        If ADE.SpolocneAppDataEcoSun.Renvinia Then
            BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        Else
            BLookUpEditXpcHS.HodnotaAutomatickyPamatat = True
        End If

        Me.pBSearchLookUpEditOrganizacia = BSearchLookUpEditOrganizacia

        Me.pBSearchLookUpEditPrevadzka = BSearchLookPrevadzka

        ' With ElneNex, the worker and the person each get their own picker. Otherwise the second
        ' picker is hidden.
        If AplikaciaData.SpolocneAppData.ElneNex Then
            Me.pBSearchLookUpEditPracovnik = BSearchLookUpEditLinqOsoba
            Me.pBSearchLookUpEditOsoba = BSearchLookUpEditLinqOsoba2
        Else
            Me.pBSearchLookUpEditOsoba = BSearchLookUpEditLinqOsoba
            layOsoba2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Exactly one of the two person layouts shows content: either the shared person panel or
        ' the standalone person controls.
        If ADE.Nastavenia.GlobalOasis.PanelOsobyNaDokladoch = True Then
            Me.BLayoutControlOsoba.ContentVisible = False
            Me.BLayoutControlItemPanelOsoba.ContentVisible = True
        Else
            Me.BLayoutControlOsoba.ContentVisible = True
            Me.BLayoutControlItemPanelOsoba.ContentVisible = False
        End If

        Me.pUPanelOsoba = UPanelOsobaPrijemca

        Me.pBTextEditICO = BTextEditICO

        Me.pBSearchLookUpEditZakazka = BSearchLookUpEditZakazka

        Me.pBLookUpEditXpcMena = Me.BLookUpEditMena

        Me.pbButtonEditKurz = Me.ButtonEditKurz
        Me.pbCheckButtonZadavatVMene = Me.bCheckButtonZadavatVMene

        Me.pLayoutCMZaklad = Me.LayoutCMZaklad
        Me.pLayoutCMCelkom = Me.LayoutCMCelkom

        Me.pBTextEditZaklad = Me.BTextEditZaklad
        Me.pBTextEditCelkom = Me.BTextEditCelkom

        Me.pBTextEditCMZaklad = Me.BTextEditCMZaklad
        Me.pBTextEditCMCelkom = Me.BTextEditCMCelkom

        Me.pBLookUpEditFaktAdresa = BGridLookUpEditFaktAdresa
        Me.pBLookUpEditAdresaDorucenia = BGridLookUpEditXnoAdresaDorucenia

        Me.pBLookUpEditVlBankovyUcet = BLookUpEditVlBankovyUcet

        Me.pBImageComboBoxEditFormaUhrady = BImageComboBoxEditFormaUhrady
        Me.pBLookUpEditUcet = BLookUpEditUcetFA
        ' The same date control is also assigned to pBDateEditDatumKurzu further down, so the
        ' document date and the exchange-rate date share one editor.
        Me.pBDateEditDatum = BDateEditDatUctPln
        Me.pBDateEditDatumSplatnosti = BDateEditDatumSplatnosti

        Me.pBLookUpEditICDPH = BLookUpEditICDPH
        Me.pBTextEditVlICDPH = BTextEditVlICDPH

        Me.pBTextEditCOP = BTextEditCOP

        Me.pbLookUpEditVytvoril = BLookUpEditVytvorilOBJ
        Me.pbLookUpEditVytvorilFA = BLookUpEditVytvorilPF
        Me.pbLookUpEditZodpovedny = BLookUpEditZodpovedny
        Me.pbSearchLookUpPartner = BSearchLookUpPartner

        Me.pbLookUpEditKat1 = BLookUpEditKat1
        Me.pbLookUpEditKat2 = BLookUpEditKat2
        Me.pbLookUpEditKat3 = BLookUpEditKat3
        Me.pbLookUpEditKat4 = BLookUpEditKat4
        Me.pbLookUpEditKat5 = BLookUpEditKat5
        Me.pbLookUpEditKat6 = BLookUpEditKat6

        Me.pbCheckEditDLOBJ = BCheckEditDL
        Me.pbCheckEditFAPF = BCheckEditFA

        Me.pbLayoutZakazka = LayoutZakazka
        Me.pBDateEditDatumKurzu = BDateEditDatUctPln

        Me.BindXpoTextEdit(BDateEditDatExp, "DatumExpedicie")

        ' The transport list is loaded through the form's EditUnitOfWork, so the chosen tDoprava
        ' object belongs to the same session as the edited document.
        Me.BindXpoLookup(BLookUpEditDoprava, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tDoprava)), "Doprava!", New String() {"Nazov"})

        Me.BindXpoTextEdit(BDateEditDatumV, "DatumV")

        Me.BindXpoTextEdit(BTextEditVS_OBJ, "VS_OBJ")

        Me.pBTextEditCisloFA = BTextEditCisloFA
        Me.pBTextEditCisloDL = BTextEditCisloDL

        Me.pBCheckEditDL = BCheckEditDL
        Me.pBCheckEditFA = BCheckEditFA

        Me.pLayoutControlItemKurz = LayoutControlItem9
        Me.pLayoutControlItemZadavatVMene = LayoutControlItem23

        Me.pBTextEditOdberZlava = BTextEditOdberZlava
        Me.pBLayoutControlItemOdberZlava = BLayoutControlItemOdberZlava

        Me.BindXpoCheckEdit(BCheckEditPriznak1, "Priznak1")
        Me.BindXpoCheckEdit(BCheckEditPriznak2, "Priznak2")

        Me.BindXpoTextEdit(BCalcEditZalohaPercento, "ZalohaPercento")
        Me.BindXpoTextEdit(BCalcEditZaloha, "Zaloha")

        If ADE.SpolocneAppDataEcoSun.ZenvoLor Then
            bLayoutControlItemPodmienky.ContentVisible = True
            Me.BindXpoTextEdit(BTextEditDodaciePodmienky, "DodaciePodmienky")
        Else
            bLayoutControlItemPodmienky.ContentVisible = False
        End If


        ' The deposit amount's read-only state is decided once, at initialization, by
        ' DajZalohaReadonly.
        BCalcEditZaloha.Properties.ReadOnly = Me.DajZalohaReadonly()

        Me.BindXpoLookupView(BLookUpEditStav, "Popis", Me.GetView(Of tStavOD)(Nothing, Nothing), "StavOD!", New String() {"Popis", "Meno"}, 0)

        ' Under Daldavan the status dropdown grows to show every status without scrolling. The
        ' null and Count guard keeps DropDownRows from being set to zero.
        If ADE.SpolocneAppDataEcoSun.Daldavan Then
            Dim View As ObneDor.Fw.Data.XpViewSun = BLookUpEditStav.Properties.DataSource
            If View IsNot Nothing AndAlso View.Count > 0 Then
                BLookUpEditStav.Properties.DropDownRows = View.Count
            End If
        End If

        ' Internal-order lock under Jaldebex, for users without the IgnorovatOpravnenia
        ' permission. SkusitZmenit makes the status picker read-only, and together with linked DL
        ' documents it can make the whole form read-only.
        If ADE.SpolocneAppDataEcoSun.Jaldebex AndAlso Me.EditDokladODPFV.Typ?.JeInternaObj() AndAlso
            ADE.AktualnyUzivatel.Pristup("IgnorovatOpravnenia") <> ePristup.Povoleny Then

            Dim SkusitZmenit As Boolean = False

            If Me.EditDokladODPFV?.StavOD?.Popis = "Na odoslanie" AndAlso ADE.AktualnyUzivatel.Pristup("FENREVEL_ZakazOpravyOBJDZmenaStavuODNaOdoslanie") = ePristup.Zakazany Then
                SkusitZmenit = True
            End If

            If Me.EditDokladODPFV?.StavOD?.Popis = "Prevzaté" AndAlso ADE.AktualnyUzivatel.Pristup("FENREVEL_ZakazOpravyOBJDZmenaStavuODPrevzate") = ePristup.Zakazany Then
                SkusitZmenit = True
            End If

            ' RozneSklady is False unless the status is "Na odoslanie". In that case it compares
            ' the type's ProtiSkladOid with the user's warehouse Oid: 5 against 7 gives True. If
            ' the user has no warehouse, the comparison is Nothing, and Not Nothing stays Nothing.
            Dim RozneSklady As Boolean? = If(Me.EditDokladODPFV?.StavOD?.Popis <> "Na odoslanie", False, Not Me.EditDokladODPFV?.Typ.ProtiSkladOid = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis.Sklad?.Oid)

            ' DocnutaFS is True when the document has no status, when it is "Na odoslanie" with a
            ' differing warehouse, or always when it is "Prevzaté". A Nothing from RozneSklady
            ' fails the = True test, so it does not lock.
            Dim DocnutaFS As Boolean? = If(Me.EditDokladODPFV?.StavOD Is Nothing, True, RozneSklady)
            DocnutaFS = If(Me.EditDokladODPFV?.StavOD?.Popis = "Prevzaté", True, DocnutaFS)

            If DocnutaFS = True Then SkusitZmenit = True


            Me.BLookUpEditStav.ReadOnly = SkusitZmenit

            Dim ExistujeFSDL As Boolean
            ' True when any linked FS document is marked DL.
            ExistujeFSDL = (Me.EditDokladODPFV?.DokladyFS.Cast(Of tDokladOPF2FS)()).Where(Function(d) d.DokladFS.DL).Any()

            If ExistujeFSDL Then

                ' With a DL document linked, the form stays editable only if the status is "Na
                ' odoslanie" and nothing set SkusitZmenit. A missing status makes DocnutaFS True,
                ' which sets SkusitZmenit, so the Or yields True and the form becomes read-only.
                If Me.EditDokladODPFV?.StavOD?.Popis <> "Na odoslanie" Or SkusitZmenit = True Then Me.EditMod = ObneDor.Fw.Win.EditMod.Zobrazit
            End If

        End If

        Me.BindImageComboBoxEditEnum(BImageComboBoxEditStavOBJ, GetType(tDokladOPF.eStavObjednavky), "StavOBJ", False)

        Me.BindXpoTextEdit(Me.BTextEditVS, "VS")

        ' Gives the document a callback into this form, so the document can trigger the credit
        ' info display.
        Me.EditDokladODPFV.VypisInfoKreditu = AddressOf VypisInfoKreditu

        Me.pBCalcEditKoeficient1 = BCalcEditKoeficient1
        Me.pBCalcEditKoeficient2 = BCalcEditKoeficient2

        ' Under Obvofen the participant combo lists the own organization's persons, passing
        ' Nothing to get all of them. Checked items map by Oid onto UcastniciOid of the edited
        ' collection.
        If ADE.SpolocneAppDataEcoSun.Obvofen Then

            Dim Ucastnici As XPCollectionSun(Of ObneDor.EcoSun.Data.tOsoba) = VratUcastnikov(Nothing)

            Me.BCheckedComboBoxEditUcastnici.Properties.DataSource = Ucastnici
            Me.BCheckedComboBoxEditUcastnici.Properties.ValueMember = "Oid"
            Me.BCheckedComboBoxEditUcastnici.Properties.DisplayMember = "CeleMenoBezFunkcie"

            Me.BCheckedComboBoxEditUcastnici.DataBindings.Add(New Binding("EditValue", Me.EditCollection, "UcastniciOid", True))

            ' For users with ZakazEditODUc, editing an existing document is limited by the
            ' participants-only permission rule.
            If ADE.Nastavenia.UzivatelOasis.ZakazEditODUc = True AndAlso Me.EditMod = ObneDor.Fw.Win.EditMod.Edit Then
                Me.PouziOpravnenieLenUcastnikov = True
            End If

        End If

        ' These five layout items are shown or hidden together, and their fields are bound only
        ' under Xerox.
        Dim LayoutItemsXerox As ObneDor.Fw.Win.bLayoutControlItem() = {BLayoutControlItemSpecialnaCenaNazov, BLayoutControlItemSpecialnaCena, BLayoutControlItemCenaPrenajmuNazov, BLayoutControlItemCenaPrenajmu, BLayoutControlItemBID}

        If ADE.SpolocneAppDataEcoSun.Xerox Then

            Me.BindXpoTextEdit(BTextEditSpecialnaCenaNazov, "SpecialnaCenaNazov")
            Me.BindXpoTextEdit(BCalcEditSpecialnaCena, "SpecialnaCena")

            Me.BindXpoTextEdit(BTextEditCenaPrenajmuNazov, "PrenajomCenaNazov")
            Me.BindXpoTextEdit(BCalcEditCenaPrenajmu, "PrenajomCena")

            Me.BindXpoTextEdit(BCalcEditBID, "BID")

            LayoutItemsXerox.SetVisibility(True, True)
        Else
            LayoutItemsXerox.SetVisibility(False, False)
        End If

        ' The Packeta field is always bound. Only its visibility depends on the module setting.
        Me.BindXpoTextEdit(BTextEditPacketaVydajneMiesto, "PacketaVydajneMiesto")
        BLayoutControlItemPacketaVydajneMiesto.Visibility = If(Me.ADE.Nastavenia.Global.FenrevelModulyPacketa, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)

        If ADE.Nastavenia.Global.FenrevelModulyRozvozy Then

            BindXpoTextEdit(BTextEditRozvozVarA, "RozvozVarA")
            BindXpoTextEdit(BTextEditLinkaVarA, "LinkaVarA")
            BindXpoTextEdit(BCalcEditPoradieVarA, "PoradieVarA")
            ' The order number is treated as an integer, so the n0 format shows 1234 with a group
            ' separator and no decimals.
            BCalcEditPoradieVarA.SetFormatInteger()
            BCalcEditPoradieVarA.Properties.DisplayFormat.FormatString = "{0:n0}"
            BCalcEditPoradieVarA.Properties.EditFormat.FormatString = "{0:n0}"
            ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.BaseLayoutItem() {layoutRozvozGroup, layoutRozvoz, layoutLinka, layoutPoradie}, True, True)
        Else
            ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.BaseLayoutItem() {layoutRozvozGroup, layoutRozvoz, layoutLinka, layoutPoradie}, False, False)
        End If

        pBTextEditCennikyOrganizacie = BTextEditCennikyOrganizacie
        pBLayoutControlItemCennikyOrganizacie = layCennikyOrganizacie

        Me.BindXpoCheckEdit(BCheckEditPociatocnyStav, "PociatocnyStav")

        ' The three extra dates are bound only when LorleLor is on. Otherwise their layout items
        ' are hidden and left unbound.
        If AplikaciaData.SpolocneAppData.LorleLor = False Then
            BLayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        Else
            BLayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.BindXpoDateEdit(BDateEdit1, "DatumPredlozenieDok")
            Me.BindXpoDateEdit(BDateEdit2, "DatumPrveVykr")
            Me.BindXpoDateEdit(BDateEdit3, "DatumSchvalenieZak")
        End If

        ' The Parameters tab shows when its module is visible and the licence is not Mini. It also
        ' shows whenever Nove24 is False, whatever the other two values are.
        BXtraTabPageParametre.Visibility = (AplikaciaData.DajViditelnost("FenrevelModulyParametre") And Not Licencie.Mini) Or Not Licencie.Nove24

        ' Keeps the status the document had on opening, before any user change to StavOD.
        Me._staryStavOD = Me.EditDokladODPFV.StavOD

        Me.InitPropertiesBase()
        Me.InitPanels()

    End Sub

    ''' <summary>
    ''' Builds a collection by hand from the own organization's persons. With pHS Nothing every
    ''' person is added; otherwise only persons whose HS is that same object, compared by reference
    ''' with Is. Returns an empty collection when there is no own organization.
    ''' </summary>
    Private Function VratUcastnikov(pHS As tHS) As XPCollectionSun(Of tOsoba)

        Dim Ucastnici As New XPCollectionSun(Of tOsoba)(EditUnitOfWork, False)

        If VlastnaOrganizacia Is Nothing Then Return Ucastnici

        For Each osoba As tOsoba In VlastnaOrganizacia.Osoby

            If pHS Is Nothing Or osoba.HS Is pHS Then
                Ucastnici.Add(osoba)
            End If
        Next

        VratUcastnikov = Ucastnici

    End Function

    ''' <summary>
    ''' The inherited closed-year edit lock applies unless the user's IgnorovatZamknuteObdNaOBJ
    ''' setting is on.
    ''' </summary>
    Public Overrides Sub ZakazEditPreUzavretyRok()

        If Not CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis.IgnorovatZamknuteObdNaOBJ Then
            MyBase.ZakazEditPreUzavretyRok()
        End If

    End Sub

    ''' <summary>
    ''' Discount settings are recomputed only when an organization is selected. VypisInfoTypVE runs
    ''' even when the selection is cleared.
    ''' </summary>
    Private Sub BSearchLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditOrganizacia.EditValueChanged

        Dim Org As tOrganizacia = Me.BSearchLookUpEditOrganizacia.EditValueObject

        If Org IsNot Nothing Then
            Me.ZmenNastavenieZakaznickejOdberatelskejZlavy()
        End If

        VypisInfoTypVE()

    End Sub

    ''' <summary>
    ''' Once the user picks any organization other than the preset internal-order one, the preset is
    ''' dropped. The comparison is by reference.
    ''' </summary>
    Private Sub BSearchLookUpEditOrganizacia_EditValueObjectChanged(sender As ObneDor.Fw.Win.bSearchLookUpEditBase, value As ObneDor.Fw.Data.XPObjectObneDor) Handles BSearchLookUpEditOrganizacia.EditValueObjectChanged

        If _PredvolenaOrganizaciaInternejObjednavky IsNot Nothing AndAlso
            _PredvolenaOrganizaciaInternejObjednavky IsNot value Then
            'vymazat predvolenu organizaciu
            ZrusPredvolenuOrganizaciuInternejObjednavky(False, False)
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the margin display and always returns True.
    ''' </summary>
    Private Function VypisPoSumcene() As Boolean

        Me.VypisMarzu()
        Return True

    End Function

    ''' <summary>
    ''' Without an EditObject the fields stay enabled. A user whose VystavitPredfakturu access is
    ''' Zakazany gets the issue date, due date, invoice account and own bank account disabled. This
    ''' method never re-enables them.
    ''' </summary>
    Private Sub NastavPodlaOpravanenia()

        Dim PovolitDatumVystavenia As Boolean = If(Me.EditObject Is Nothing, True, Me.EditObject.Uow.AplikaciaData.AktualnyUzivatel.Pristup("VystavitPredfakturu") <> ePristup.Zakazany)

        If PovolitDatumVystavenia = False Then
            LayoutDatumVystavenia.Enabled = False
            LayoutSplatnost.Enabled = False
            LayoutUcetFA.Enabled = False
            LayoutVlBankovyUcet.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' lenOBJ True hides the issue date, due date and invoice account. The own bank account stays
    ''' visible in both cases.
    ''' </summary>
    Private Sub NastavPoliaPrePFaOBJ(ByVal lenOBJ As Boolean)

        If lenOBJ = True Then
            LayoutDatumVystavenia.ContentVisible = False
            LayoutSplatnost.ContentVisible = False
            LayoutUcetFA.ContentVisible = False
        Else
            LayoutDatumVystavenia.ContentVisible = True
            LayoutSplatnost.ContentVisible = True
            LayoutUcetFA.ContentVisible = True
        End If

        LayoutVlBankovyUcet.ContentVisible = True

    End Sub

    ''' <summary>
    ''' After the base panel setup, the Objd group is forced open.
    ''' </summary>
    Public Overrides Sub InitPanels()

        MyBase.InitPanels()

        If LayoutControlGroupObjd.Expanded = False Then
            LayoutControlGroupObjd.Expanded = True
        End If

    End Sub

    ''' <summary>
    ''' Adds nothing to the base behaviour.
    ''' </summary>
    Public Overrides Sub NastavDualneCheckBoxy()

        MyBase.NastavDualneCheckBoxy()

    End Sub

End Class
End Namespace

' Handles events on the document edit form: it passes editor changes to the edited document led,
' fills placeholder prompts for the intrastat lookups from global settings, and opens dialogs for
' company lookup, customer cards, new delivery establishments and the pre-save handover.
' NastavZlavy recomputes the discount toolbar buttons from the document's three discount
' percentages and the discount helper, and PrepniBlokovanieZliav toggles the block flag before
' refreshing them. Most handlers read led and EditMod, so they assume a document is loaded. A hook
' on the unit of work's commit rejects database writes unless CommitPriSave is set.
Option Compare Text

Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraLayout
Imports DevExpress.XtraRichEdit
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditDoklad
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Vytvaranie obrazoviek prvkov"

#Region "Filtrovanie"

#End Region

#Region "Cochati zmenu - pri presunu"

    '========================================================================================
    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        ' The ByRef flag is reset first so the caller only sees True when the item grid has focus
        ' and AktivujDopisovaniePolozky reports that it started adding an item.
        VyprazdnitBuffer = False
        If puPanelGridPol?.GridView IsNot Nothing AndAlso puPanelGridPol.GridView.IsFocusedView Then
            If AktivujDopisovaniePolozky() = True Then
                VyprazdnitBuffer = True
            End If
        End If
    End Sub

#End Region

#Region "Hranicne funkcie"

#End Region

#Region "Komponenty"


#End Region    'Komponenty

#End Region    'Vytvaranie obrazoviek prvkov

#Region "Udalosti formulara"

#Region "Udalosti na edit formulari"

    Private Sub pBLookUpEditBankovyUcet_EditValueChanged(sender As Object, e As EventArgs) Handles pBLookUpEditBankovyUcet.EditValueChanged
        ' Only fills an empty main account on the organization; an existing HlavnyUcet is never
        ' overwritten by picking another bank account.
        If DataSpolFun.MaHodnotu(pBLookUpEditBankovyUcet) AndAlso led.Organizacia IsNot Nothing AndAlso led.Organizacia.HlavnyUcet Is Nothing Then
            led.Organizacia.HlavnyUcet = pBLookUpEditBankovyUcet.EditValueObject
        End If
    End Sub

    Private Sub BTextEditICO_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles pBTextEditICO.ButtonClick
        ' An empty or missing ICO ends the handler before any lookup dialog is created.
        If pBTextEditICO.EditValue Is Nothing OrElse pBTextEditICO.EditValue.ToString.IsEmpty Then Return
        If Not led?.Organizacia Is Nothing Then
            pBTextEditICO.DoValidate() 'musi byt tu, aby dobre zobrazilo cez bindingsource
            ' The license flag chooses the lookup service: the Finstat form when FinstatVlastny is
            ' set, otherwise the SlovenskoDigital form; both are initialised with the current
            ' organization.
            If ADE.Licencie.FinstatVlastny = True Then
                Dim lf As FinstatForm = New FinstatForm
                lf.Init(led.Organizacia, "")
                ' The Finstat dialog opens only when the form reports access is allowed; otherwise
                ' the form's own message is shown as a warning.
                If lf.FinstatPristupPovoleny = True Then
                    lf.ShowDialog()
                Else
                    Info.Vystraha(lf.FinstatPristupPovolenySprava)
                End If
            Else
                Dim lSlovenskoDigitalForm As SlovenskoDigitalForm = New SlovenskoDigitalForm
                lSlovenskoDigitalForm.Init(led.Organizacia, "")
                lSlovenskoDigitalForm.ShowDialog()
            End If
        End If
    End Sub

    Protected Overrides Sub ReloadObject(obj As XPObjectObneDor)
        ' The threshold is on the item count: a document with 39 items is fully reloaded, while
        ' one with 40 only asks the parent panel to refresh its grid, and nothing happens when
        ' there is no parent panel.
        If led.PolozkyBase.Count < 40 Then
            MyBase.ReloadObject(obj)
        Else    'kvoli rychlosti
            If ParentPanel IsNot Nothing Then
                ParentPanel.RefreshGrid()
            End If
        End If
    End Sub

    Private Sub BLookUpEditXpcDopravaIntrastat_EditValueChanged(sender As Object, e As EventArgs) Handles pBLookUpEditXpcDopravaIntrastat.EditValueChanged
        NastavNullValue_Doprava(led)
    End Sub
    Private Sub NastavNullValue_Doprava(pDoklad As tDoklad)
        If pBLookUpEditXpcDopravaIntrastat IsNot Nothing Then
            ' The prompt shows the name of the globally configured default transport while the
            ' editor is empty; if the configured Oid finds no object, the ?. leaves the prompt as
            ' Nothing.
            pBLookUpEditXpcDopravaIntrastat.Properties.NullValuePrompt = led.Uow.GetObjectByOid(Of tDopravaIntrastat)(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.DopravaIntrastat)?.Nazov
            ' For tDokladPE documents the PE-specific setting replaces the prompt set just above,
            ' so the order of these two assignments matters.
            If TypeOf pDoklad Is tDokladPE Then
                pBLookUpEditXpcDopravaIntrastat.Properties.NullValuePrompt = led.Uow.GetObjectByOid(Of tDopravaIntrastat)(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.DopravaIntrastatPE)?.Nazov
            End If
        End If
    End Sub

    Private Sub BLookUpEditXpcIntraRegion_EditValueChanged(sender As Object, e As EventArgs) Handles pBLookUpEditXpcIntraRegion.EditValueChanged
        NastavNullValue_Region(led)
    End Sub
    Private Sub NastavNullValue_Region(pDoklad As tDoklad)
        If pBLookUpEditXpcIntraRegion IsNot Nothing Then
            ' Same pattern as the transport prompt: the global region default first, then the PE
            ' region default overrides it for tDokladPE documents.
            pBLookUpEditXpcIntraRegion.Properties.NullValuePrompt = led.Uow.GetObjectByOid(Of tKraj)(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.IntrastatRegion)?.Kraj
            If TypeOf pDoklad Is tDokladPE Then
                pBLookUpEditXpcIntraRegion.Properties.NullValuePrompt = led.Uow.GetObjectByOid(Of tKraj)(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.IntrastatRegionPE)?.Kraj
            End If
        End If
    End Sub

    Private Sub BLookUpEditXpcIntraDruh_EditValueChanged(sender As Object, e As EventArgs) Handles pBLookUpEditXpcIntraDruhObchodu.EditValueChanged
        NastavNullValue_DruhObchodu(led)
    End Sub
    Private Sub NastavNullValue_DruhObchodu(pDoklad As tDoklad)
        If pBLookUpEditXpcIntraDruhObchodu IsNot Nothing Then
            ' Trade-type prompt follows the same default-then-PE-override order.
            pBLookUpEditXpcIntraDruhObchodu.Properties.NullValuePrompt = led.Uow.GetObjectByOid(Of tIntrastatDruhObchodu)(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.IntrastatDruhObchodu)?.Nazov
            If TypeOf pDoklad Is tDokladPE Then
                pBLookUpEditXpcIntraDruhObchodu.Properties.NullValuePrompt = led.Uow.GetObjectByOid(Of tIntrastatDruhObchodu)(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.IntrastatDruhObchoduPE)?.Nazov
            End If
        End If
    End Sub

    Private Sub BLookUpEditXpcIntraDodacie_EditValueChanged(sender As Object, e As EventArgs) Handles pBLookUpEditXpcIntraDodacie.EditValueChanged
        NastavNullValue_DodaciePodmienky(led)
    End Sub
    Private Sub NastavNullValue_DodaciePodmienky(pDoklad As tDoklad)
        If pBLookUpEditXpcIntraDodacie IsNot Nothing Then
            ' Delivery-terms prompt follows the same default-then-PE-override order.
            pBLookUpEditXpcIntraDodacie.Properties.NullValuePrompt = led.Uow.GetObjectByOid(Of tIntrastatDodaciePodmienky)(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.IntrastatDodaciePodmienky)?.Nazov
            If TypeOf pDoklad Is tDokladPE Then
                pBLookUpEditXpcIntraDodacie.Properties.NullValuePrompt = led.Uow.GetObjectByOid(Of tIntrastatDodaciePodmienky)(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.IntrastatDodaciePodmienkyPE)?.Nazov
            End If
        End If
    End Sub

    Private Sub NastavValue_KrajinaPovodu()
        If pBLookUpEditXpcKrajinaPovodu IsNot Nothing Then
            ' EditObject must be a tDokladPEVE here, otherwise the CType throws; both
            ' origin-country and EU member-state lookups get the document's member state as their
            ' empty prompt.
            pBLookUpEditXpcKrajinaPovodu.Properties.NullValuePrompt = CType(EditObject, tDokladPEVE).IntrastatClenskyStat
        End If
        If pBLookUpEditXpcClenskyStatEU IsNot Nothing Then
            pBLookUpEditXpcClenskyStatEU.Properties.NullValuePrompt = CType(EditObject, tDokladPEVE).IntrastatClenskyStat
        End If
    End Sub
    Private Sub NastavValue_ClenskyStat()
        If pBTextEditClenskyStat IsNot Nothing Then
            ' Writes the member state into its text field and then refreshes the two dependent
            ' prompts, so a changed delivery address updates all three editors.
            pBTextEditClenskyStat.EditValue = CType(EditObject, tDokladPEVE).IntrastatClenskyStat
        End If
        NastavValue_KrajinaPovodu()
    End Sub
    Private Sub BGridLookUpEditXnoAdresaDorucenia_EditValueChanged(sender As Object, e As EventArgs) Handles pBLookUpEditAdresaDorucenia.EditValueChanged
        NastavValue_ClenskyStat()
    End Sub

    Public Sub NastavOrganizaciaNazov()
        Dim lVykonatZmenuNazvuOrganizacie = True
        If led?.Organizacia Is Nothing Then Exit Sub
        ' Only edit mode checks whether the stored print name differs; new and display modes leave
        ' the local flag as it was and go straight to the name update.
        Select Case EditMod
            Case Is = EditMod.eNew
            Case Is = EditMod.eEdit
                SkontrolujZmenuNazvuOrganizacie(False, lVykonatZmenuNazvuOrganizacie)
            Case Is = EditMod.eDis
        End Select
        If lVykonatZmenuNazvuOrganizacie = True Then led.NastavOrganizaciaNazov(False)
    End Sub

    Public Sub SkontrolujZmenuNazvuOrganizacie(ByVal oznam As Boolean, Optional ByVal vykonaj As Boolean = False)
        ' The check runs only when the organization reference is still the one originally loaded;
        ' after a switch to another organization no message is shown.
        If led.Organizacia Is led.GetOldValue("Organizacia", Nothing) Then
            If Not led Is Nothing AndAlso Not led.OrganizaciaNazov Is Nothing AndAlso
                       Not led.Organizacia Is Nothing AndAlso
                       Not led.OrganizaciaNazov = led.Organizacia.Nazov Then
                ' An empty stored print name produces no message, even when it differs from the
                ' organization's current name.
                If led.OrganizaciaNazov.IsNotEmpty Then
                    ' With oznam True the user just gets an informational message; otherwise a
                    ' Yes/No question about updating the old name to the new one is asked.
                    If oznam = True Then
                        Info.Oznam("Názov organizácie pre tlač bol pri vytváraní dokladu iný ako je teraz!", $"{led.OrganizaciaNazov}"" na: """ & led.Organizacia.Nazov & """")
                    Else
                        If Info.Yn("Názov organizácie pre tlač bol pri vytváraní dokladu iný ako je teraz!", "Aktualizovať pôvodný: """ & led.OrganizaciaNazov & """ na: """ & led.Organizacia.Nazov & """?") Then
                        Else
                            vykonaj = False
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub OknoPoznamkyBenzol(pDoklad As tDoklad)
        ' Requires pDoklad.Organizacia to be set; the note is shown only for tDokladVE documents
        ' whose organization has non-empty note text.
        If Not String.IsNullOrEmpty(pDoklad.Organizacia.PoznamkaText) = True Then
            If TypeOf pDoklad Is tDokladVE Then

                Info.Oznam(pDoklad.Organizacia.PoznamkaText)

            End If
        End If
    End Sub

    Private Sub EditDoklad_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        ' Runs just before save: only with the Benzol application flag and for tDokladFS documents
        ' is the handover dialog shown modally.
        If AplikaciaData.SpolocneAppData.Benzol = True Then
            If TypeOf led Is tDokladFS Then
                Dim lForm = New FormDokladPrevzal(AplikaciaWin, led)
                lForm.ShowDialog()
            End If
        End If
    End Sub

    Private Sub ZobrazVystrahuAkBolImportovany()

        If EditMod = EditMod.eEdit Then

            If EditDokladFS IsNot Nothing Then
                ' A non-empty Zaz_hpr on an FS document marks it as imported and triggers the
                ' warning.
                If EditDokladFS.Zaz_hpr.IsNotEmpty Then
                    Info.Vystraha("Pozor! Opravujete importovaný doklad, čím môže vzniknúť zmena oproti pôvodnému dokladu.")
                End If
            End If

            If EditDokladOPF IsNot Nothing Then
                ' Comparing with Not True means False; when Typ is Nothing the comparison yields
                ' Nothing and the condition fails, so the warning needs a type that exists and is
                ' not a standing order.
                If EditDokladOPF.Zaz_hov.IsNotEmpty AndAlso EditDokladOPF.Typ?.TrvalaObjednavka = Not True Then
                    Info.Vystraha("Pozor! Opravujete importovaný doklad, čím môže vzniknúť zmena oproti pôvodnému dokladu.")
                End If
            End If

        End If

    End Sub

    Public Sub ZakaznickaKartaVybrat()
        ' TryCast gives Nothing when led is not a shop document; the chosen card is only assigned
        ' when the dialog returns OK.
        Dim lFinZakaznickaKarta As ShopPredajZakaznickaKarta = New ShopPredajZakaznickaKarta(AplikaciaWin, Me, TryCast(led, tDokladFenrevelShop))
        If lFinZakaznickaKarta.ShowDialog() = DialogResult.OK Then
            led.ZakaznickaKartaPrirad(lFinZakaznickaKarta.ZakaznickaKarta)
        End If
    End Sub
    Private Sub ZobrazOdberatelskuZlavu(Optional zlava As Decimal = 0)
        Dim lZobrazitZlavu As Boolean = False

        If pBLayoutControlItemOdberZlava IsNot Nothing Then
            ' With the global customer-discount setting off, the layout item is hidden whatever
            ' discount is passed.
            If Not ADE.Nastavenia.GlobalOasis.OdberatelskaZlavaNaDoklad Then
                lZobrazitZlavu = False
            Else
                ' A zero discount shows the field only for standing-order cases; any non-zero
                ' value shows it, for example zlava = 5 makes it visible and writes 5 into the
                ' editor.
                If zlava = 0 Then
                    lZobrazitZlavu = False
                    ' Queries the database on every call for whether any document type is a
                    ' standing order; without one the zero-discount path always hides the field.
                    Dim lTpFindStav = (From t In New XPQuery(Of tDokladTyp)(EditUnitOfWork)
                                       Where t.TrvalaObjednavka).Any
                    If lTpFindStav Then
                        ' Or evaluates both sides; each side guards its own null check with
                        ' AndAlso, so this is either an FS outgoing delivery note or an OPF
                        ' standing order.
                        If (Not EditDokladFS Is Nothing AndAlso EditDokladFS.Tpoh = eTpoh.VE AndAlso EditDokladFS.DL) Or
                        (Not EditDokladOPF Is Nothing AndAlso EditDokladOPF.Tpoh = eTpoh.OD_PFV AndAlso EditDokladOPF.OBJ = True AndAlso EditDokladOPF.Typ?.TrvalaObjednavka) Then
                            lZobrazitZlavu = True
                        End If
                    End If
                Else
                    lZobrazitZlavu = True
                End If
            End If
            pBLayoutControlItemOdberZlava.ContentVisible = lZobrazitZlavu
        End If

        If lZobrazitZlavu Then
            If pBTextEditOdberZlava IsNot Nothing Then
                pBTextEditOdberZlava.EditValue = zlava
            End If
        End If
    End Sub
    Protected Sub NastavZlavy()
        ' The individual discount button is enabled only while no individual percentage is set;
        ' for sales the helper decides, for other shop documents it is always enabled.
        If led.ZlavaIndividPercento = 0 Then
            ' led must be a tDokladFenrevelShop here; otherwise TryCast yields Nothing and the property
            ' access throws.
            If TryCast(led, tDokladFenrevelShop).TpohPredaj Then
                Me.BarButtonIndZlavaNaDoklad.Enabled = oZlavyHelperWinOasis.oZlavyHelperDataOasis.JeIndividualnDokldovaZlava
            Else
                Me.BarButtonIndZlavaNaDoklad.Enabled = True
            End If
        Else
            Me.BarButtonIndZlavaNaDoklad.Enabled = False
        End If
        ' The shortcut text shows the applied percentage when the button is disabled by a set
        ' discount, for example 7.5 becomes 7.50 % with the current culture's separator, and
        ' otherwise falls back to the button Tag.
        If Me.BarButtonIndZlavaNaDoklad.Enabled = True Then
            Me.BarButtonIndZlavaNaDoklad.ShortcutKeyDisplayString = Me.BarButtonIndZlavaNaDoklad.Tag
        Else
            If led.ZlavaIndividPercento <> 0 Then
                Me.BarButtonIndZlavaNaDoklad.ShortcutKeyDisplayString = led.ZlavaIndividPercento.ToString("f2") & " %"
            Else
                Me.BarButtonIndZlavaNaDoklad.ShortcutKeyDisplayString = Me.BarButtonIndZlavaNaDoklad.Tag
            End If
        End If
        ' The turnover discount follows the same rule: enabled only at 0 % and when the helper
        ' finds a turnover discount for this document.
        If led.ZlavaObratPercento = 0 Then
            Me.BarButtonObratZlava.Enabled = oZlavyHelperWinOasis.oZlavyHelperDataOasis.JeObratovaDokladovaZlava(led)
        Else
            Me.BarButtonObratZlava.Enabled = False
        End If
        If Me.BarButtonObratZlava.Enabled = True Then
            Me.BarButtonObratZlava.ShortcutKeyDisplayString = Me.BarButtonObratZlava.Tag
        Else
            If led.ZlavaObratPercento <> 0 Then
                Me.BarButtonObratZlava.ShortcutKeyDisplayString = led.ZlavaObratPercento.ToString("f2") & " %"
            Else
                Me.BarButtonObratZlava.ShortcutKeyDisplayString = Me.BarButtonObratZlava.Tag
            End If
        End If
        ' Sets the customer discount button's Enabled state, which the next block needs to choose
        ' its shortcut text.
        ZmenNastavenieZakaznickejOdberatelskejZlavy()
        If Me.BarButtonZakaznickaZlava.Enabled = True Then
            Me.BarButtonZakaznickaZlava.ShortcutKeyDisplayString = Me.BarButtonZakaznickaZlava.Tag
        Else
            If led.ZlavaPartnerPercento <> 0 Then
                Me.BarButtonZakaznickaZlava.ShortcutKeyDisplayString = led.ZlavaPartnerPercento.ToString("f2") & " %"
            Else
                Me.BarButtonZakaznickaZlava.ShortcutKeyDisplayString = Me.BarButtonZakaznickaZlava.Tag
            End If
        End If
        ' The cancel-all button is enabled as soon as any one of the three percentages is
        ' non-zero.
        If led.ZlavaIndividPercento <> 0 Or led.ZlavaObratPercento <> 0 Or led.ZlavaPartnerPercento <> 0 Then
            Me.BarButtonZrusAllZlavy.Enabled = True
        Else
            Me.BarButtonZrusAllZlavy.Enabled = False
        End If


    End Sub

    Public Sub ZmenNastavenieZakaznickejOdberatelskejZlavy()
        ' And evaluates both operands; the button is enabled only when the global setting is on,
        ' no partner percentage is set yet and the helper finds a customer discount.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.OdberatelskaZlavaNaDoklad And led.ZlavaPartnerPercento = 0 Then
            Me.BarButtonZakaznickaZlava.Enabled = oZlavyHelperWinOasis.oZlavyHelperDataOasis.JeZakaznickaDokldovaZlava(led)
        Else
            Me.BarButtonZakaznickaZlava.Enabled = False
        End If
    End Sub

    Private Sub BarZablokovatZlavy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarZablokovatZlavy.ItemClick
        PrepniBlokovanieZliav()
    End Sub
    Protected Sub PrepniBlokovanieZliav()
        Dim LebDokl As tDoklad = CType(EditObject, tDoklad)
        ' The caption always names the next action; only unblocking recomputes the discount
        ' buttons, while blocking leaves their state to InicializujZlavaBar.
        If LebDokl.BlokovanaZlava Then
            LebDokl.BlokovanaZlava = False
            Me.BarZablokovatZlavy.Caption = "Zablokovať zľavy"
            NastavZlavy()
        Else
            LebDokl.BlokovanaZlava = True
            Me.BarZablokovatZlavy.Caption = "Odblokovať zľavy"
        End If

        ' Both branches refresh the item grid menu and reinitialise the discount bar after the
        ' flag changes.
        puPanelGridPol.ZmenVolbyMenuFunkcie()
        InicializujZlavaBar()
        Exit Sub
    End Sub


    Private Sub BarButtonItemAplikovatScanMnozstvo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAplikovatScanMnozstvo.ItemClick
        If led Is Nothing Then Exit Sub

        ' Scanner quantities are never applied in display mode or when no document is loaded.
        If Me.EditMod = EditMod.eDis Then
            Exit Sub
        End If
        ' Allowed only for tDokladFS, tDokladInventura and tDokladOPF documents; the TryCast test
        ' is true exactly when led is a tDokladOPF.
        If Not TypeOf led Is tDokladFS AndAlso
            Not TypeOf led Is tDokladInventura AndAlso
            Not TypeOf TryCast(led, tDokladOPF) Is tDokladOPF Then Exit Sub

        led.AplikovatMnozstvoZoSkenera(False)
        ' After applying, only the ak_NE state moves to ZmenenyStav; other scan states are kept.
        ' Prepocet then recalculates the document with the new quantities.
        If led.StiahnutyScanStav = tDoklad.eStavStiahnutyScan.ak_NE Then
            led.StiahnutyScanStav = tDoklad.eStavStiahnutyScan.ZmenenyStav
        End If
        led.Prepocet()
    End Sub

    Private Sub BLookUpEditXnoControlls_MenilNaFormulari() Handles pBSearchLookUpEditZakazka.MenilNaFormulari
        led.NacitajPriradeneho(led)
    End Sub
    Private Sub pBLookUpEditAdresaDorucenia_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles pBLookUpEditAdresaDorucenia.BeforeEditFormShowDialog
        If EditForm.EditMod = EditMod.eNew Then
            If Info.Yn("Vytvoriť novú adresu ako prevádzku?") Then
                EditForm.Close()

                ' Remembers the address selected before the establishment editor opens, so the new
                ' address is assigned only when it differs from that one.
                Dim LidAdresa As Guid = If(pBLookUpEditAdresaDorucenia.EditValue, Nothing)
                ' The establishment editor gets its own unit of work with Commit set, and the
                ' parent organization is fetched from that unit of work so the new tPrevadzka
                ' saves independently of this document.
                Dim luowEditForm = New UnitOfWorkEcoSun(AplikaciaData)
                Dim lEditDetailParam As EditDetailParametre = New EditDetailParametre
                lEditDetailParam.TypEditForm = GetType(EditPrevadzkaN)
                lEditDetailParam.EditMod = EditMod.eNew
                lEditDetailParam.AplikaciaWin = AplikaciaWin
                lEditDetailParam.Uow = luowEditForm
                lEditDetailParam.UseMyUow = True
                lEditDetailParam.EditObjectType = GetType(tPrevadzka)
                lEditDetailParam.ParentObject = luowEditForm.GetObjectByOid(Of tOrganizacia)(led?.Organizacia)
                lEditDetailParam.Commit = True
                lEditDetailParam.DetailMember = pBSearchLookUpEditOrganizacia.DetailMember

                Dim lEditPrevadzkaN = New EditPrevadzkaN(lEditDetailParam)
                lEditPrevadzkaN.ShowDialogSun(ParentForm)

                ' After the dialog the organization's collections are refreshed and its
                ' establishments reloaded so the one just created is visible here.
                RefreshChildCollections(pBSearchLookUpEditOrganizacia, True)
                led.Organizacia.Prevadzky.Reload()
                ' The newest establishment by creation log date is taken as the new one; with no
                ' establishments LastOrDefault gives Nothing and the ?. checks skip the
                ' assignment.
                Dim lPrevadzka = CType(led.Organizacia.Prevadzky.Cast(Of Object).OrderBy(Function(p) CType(p, tPrevadzka).LogDatumVytvorenia).LastOrDefault, tPrevadzka)
                ' When Adresy is Nothing the comparison yields Nothing, which If treats as False,
                ' so only an establishment with at least one address is used, and its first
                ' address is selected.
                If lPrevadzka?.Adresy?.Count > 0 Then
                    Dim lAdresa = CType(lPrevadzka.Adresy(0), tAdresa)
                    If LidAdresa <> lAdresa.Oid Then
                        pBLookUpEditAdresaDorucenia.EditValueObject = lAdresa
                    End If
                End If
            End If
        End If

    End Sub
    Private Sub EditUnitOfWork_BeforeCommitTransaction(sender As Object, e As DevExpress.Xpo.SessionManipulationEventArgs) Handles EditUnitOfWork.BeforeCommitTransaction
        ' Any commit on the edit unit of work while CommitPriSave is False throws, which aborts
        ' that database write.
        If CommitPriSave = False Then
            Throw New Exception($"Nastal nepovolený zápis dokladu do databázy. Kontaktujte prosím zákaznícku podporu firmy ObneDor.")
        End If
    End Sub


#End Region 'Udalosti na edit formulari

#End Region 'Udalosti formulara

End Class
End Namespace

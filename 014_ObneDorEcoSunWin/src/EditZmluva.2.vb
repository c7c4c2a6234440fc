' Drives the contract edit form: the organization lookup, the address picked for the contract,
' which tabs and layout items are visible, and panels that are built only when their tab is first
' opened. Choosing an organization refreshes the person list, then overwrites the contract's
' AdresaDorucenia and narrows the address list to that organization. A saved contract gets its
' invoices panel reconnected once after the first save. Under SOLLEREN, saving also refreshes
' grids on an open GridZmluvy, either at once or when their tab is next selected. Option Compare
' Text makes the tab-name checks below case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.SharedModules
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Converters
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraReports.UI
Imports System.IO
Imports DevExpress.LookAndFeel
Imports System.Data.SqlClient
Imports ObneDor.EcoSun.Data.AkcieEsw
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraTab
Imports DevExpress.XtraRichEdit
Imports DevExpress.Data.Filtering
Imports [static] = ObneDor.EcoSun.Data.[static]


Partial Public Class EditZmluva
    Inherits ObneDor.Fw.Win._frmEditDetail


#Region "BooleanVars"

#End Region

#Region "Vars"

#End Region


    ''' <summary>
    ''' Only reflects the contract's current AdresaDorucenia in the editor and leaves the contract
    ''' unchanged, unlike AktualizujZoznamPreAdresuDorucenia. The address list keeps rows whose
    ''' Organizacia, Prevadzka.Organizacia or Osoba.Organizacia matches the organization's Oid. If
    ''' lOrganizacia is Nothing, all three parameters are Nothing. Does nothing when no address
    ''' editor is supplied.
    ''' </summary>
    Public Shared Sub NastavFilterAdries(ByRef lOrganizacia As tOrganizacia, bSearchLookUpAdr As bLookUpEditXno, EditZmluvaBase As tZmluvaBase, AdresyAll As XpViewSun)
        If bSearchLookUpAdr IsNot Nothing Then
            AdresyAll.Criteria = CriteriaOperator.Parse("(Organizacia.Oid = ?) Or (Prevadzka.Organizacia.Oid = ?) Or (Osoba.Organizacia.Oid = ?)", lOrganizacia?.Oid, lOrganizacia?.Oid, lOrganizacia?.Oid)
            bSearchLookUpAdr.EditValue = EditZmluvaBase.AdresaDorucenia?.Oid
            bSearchLookUpAdr.ParentObject = lOrganizacia
        End If
    End Sub

    Private Sub BSearchLookUpEditOrganizacia_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BSearchLookUpEditOrganizacia.EditValueChanged
        ' Both organization handlers run the same two steps. They differ only in the flag passed
        ' to RefreshChildCollections: False here, True in the MenilNaFormulari handler.
        EditNavrhZmluvy.RefreshChildCollections(BSearchLookUpEditOrganizacia, False, Loaded, EditObjectZmluvaBase, lXPViewOsobyOrg, colOsobyOrg)
        AktualizujZoznamPreAdresuDorucenia(Me, BSearchLookUpEditOrganizacia, BLookUpEditAdresaDorucenia, EditObjectZmluvaBase, AdresyAll)
    End Sub

    Private Sub BSearchLookUpEditOrganizacia_MenilNaFolmulari() Handles BSearchLookUpEditOrganizacia.MenilNaFormulari
        EditNavrhZmluvy.RefreshChildCollections(BSearchLookUpEditOrganizacia, True, Loaded, EditObjectZmluvaBase, lXPViewOsobyOrg, colOsobyOrg)
        AktualizujZoznamPreAdresuDorucenia(Me, BSearchLookUpEditOrganizacia, BLookUpEditAdresaDorucenia, EditObjectZmluvaBase, AdresyAll)
    End Sub

    Public Shared Sub AktualizujZoznamPreAdresuDorucenia(editForm As _frmEditDetail, bSearchLookUpOrg As bSearchLookUpEditXno, bSearchLookUpAdr As bLookUpEditXno, EditZmluvaBase As tZmluvaBase, AdresyAll As XpViewSun)

        ' Skipped until the form has loaded, so that binding the saved organization does not
        ' replace the contract's stored address.
        If Not editForm.Loaded Then
            Return
        End If

        Dim lOrganizacia = DirectCast(bSearchLookUpOrg.EditValueObject, tOrganizacia)

        ' With no organization selected, the contract address, editor value and address filter all
        ' stay as they were.
        If lOrganizacia Is Nothing Then Return

        ' PostovaAdresa takes precedence over FakturacnaAdresa. If the organization has no postal
        ' address and no billing address, the contract's AdresaDorucenia is set to Nothing and the
        ' editor is cleared.
        If lOrganizacia.PostovaAdresa IsNot Nothing Then
            EditZmluvaBase.AdresaDorucenia = TryCast(lOrganizacia, tOrganizaciaBase).PostovaAdresa
            bSearchLookUpAdr.EditValue = TryCast(lOrganizacia, tOrganizaciaBase).PostovaAdresa?.Oid
        Else
            EditZmluvaBase.AdresaDorucenia = TryCast(lOrganizacia, tOrganizaciaBase).FakturacnaAdresa
            bSearchLookUpAdr.EditValue = TryCast(lOrganizacia, tOrganizaciaBase).FakturacnaAdresa?.Oid
        End If

        ' Same filter as NastavFilterAdries. It is applied after the editor value is set, so the
        ' list is narrowed to the organization whose address was just chosen.
        AdresyAll.Criteria = CriteriaOperator.Parse("(Organizacia.Oid = ?) Or (Prevadzka.Organizacia.Oid = ?) Or (Osoba.Organizacia.Oid = ?)", lOrganizacia?.Oid, lOrganizacia?.Oid, lOrganizacia?.Oid)

        bSearchLookUpAdr.ParentObject = lOrganizacia

    End Sub

    ''' <summary>
    ''' Builds the content of each tab the first time that tab is initialized. Grid tabs get a panel
    ''' bound by InitAsChildEdit to a child collection of EditObject, with an edit form type where
    ''' rows open in a detail editor. Text tabs bind RTF panels to string properties instead.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is BXtraTabPagePoznamka Then
            Dim upoznamka As New RTFpanel
            page.AddUserControl(upoznamka, Nothing)
            BindXpoRtfPanel(upoznamka, NameOf(tNavrhZmluvyBase.Poznamka))

        ElseIf page Is BXtraTabPagePrilohy Then
            '1920 priloha zmluvy
            Dim panelPrilohy As New uPanelGridFileEcoSun
            page.AddPanel(panelPrilohy, LayNew)
            panelPrilohy.InitAsChildEdit(EditObject, NameOf(tZmluva.Prilohy), Nothing, AplikaciaWin, False, Nothing, True)
        ElseIf page Is BXtraTabPagePolozky Then
            '1179
            Dim panelPolozky As New uPanelGridNavrhyZmluvPolozky
            page.AddPanel(panelPolozky, LayNew)
            panelPolozky.InitAsChildEdit(EditObject, NameOf(tZmluvaBase.Polozky), GetType(EditZmluvaPolozka), AplikaciaWin, True, Nothing, True)

        ElseIf page Is BXtraTabPagePolozkyNavrhu Then
            '1623
            Dim panelPolozkyNavrhu As New uPanelGridNavrhyZmluvPolozky
            page.AddPanel(panelPolozkyNavrhu, LayNew)
            ' Uses the same panel type as the items tab. The DC_Postfix value and the
            ' "PolozkyNavrhu" collection keep the two instances apart.
            panelPolozkyNavrhu.DC_Postfix = "Navrh"
            panelPolozkyNavrhu.InitAsChildEdit(EditObject, "PolozkyNavrhu", GetType(EditNavrhZmluvyPolozka), AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabPageFa Then
            Dim uPanelGridFaktury As New uPanelGridRokVE
            uPanelGridFaktury.RokProperty = NameOf(tZmluva.RokVE)
            uPanelGridFaktury.DC_Postfix = "VEFA"
            uPanelGridFaktury.Name = "UPanelGridVE"
            page.AddPanel(uPanelGridFaktury, LayNew)
            uPanelGridFaktury.InitAsChildEdit(EditObject, "Faktury", Nothing, AplikaciaWin, True, Nothing, True)
            ' Records whether the contract was unsaved when its invoices were first bound.
            ' AfterSave uses this flag to rebind once the contract exists.
            _fakturyNacitanePreNovuZmluvu = EditObjectZmluva.Session.IsNewObject(EditObjectZmluva)
        ElseIf page Is BXtraTabPageZlucene Then
            Dim panelZlucene As New uPanelGridZluceneZmluvy
            page.AddPanel(panelZlucene, LayNew)
            panelZlucene.InitAsChildEdit(EditObject, "ZluceneZmluvy", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabPageTexty Then

            Dim uPanelTexty As New uPanelZmluvaTexty
            page.AddUserControl(uPanelTexty, Nothing)
            BindXpoRtfPanel(uPanelTexty.RtFpanelVrchny, NameOf(tZmluva.TextVrchny))
            BindXpoRtfPanel(uPanelTexty.RtFpanelSpodny, NameOf(tZmluva.TextSpodny))
            ' The upper and lower text panels both use the "Hlavicka" template key. The amendment
            ' texts below do the same.
            uPanelTexty.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            uPanelTexty.RtFpanelSpodny.SablonaKluc = "Hlavicka"

        ElseIf page Is BXtraTabPageDodatky Then

            Dim panelDodatky As New uPanelGridZmluvy
            page.AddPanel(panelDodatky, LayNew)
            panelDodatky.InitAsChildEdit(EditObject, "Dodatky", GetType(EditZmluva), AplikaciaWin, True, Nothing, True)
            ' Amendments can be viewed and edited here, but the panel's option to create new ones
            ' is turned off. The counters tab below works the same way.
            panelDodatky.NovyDisabled = True

        ElseIf page Is BXtraTabPageTextyDodatkov Then

            Dim uPanelTextyDodatky As New uPanelZmluvaTexty
            page.AddUserControl(uPanelTextyDodatky, Nothing)
            BindXpoRtfPanel(uPanelTextyDodatky.RtFpanelVrchny, NameOf(tZmluva.DodatokText))
            BindXpoRtfPanel(uPanelTextyDodatky.RtFpanelSpodny, NameOf(tZmluva.ZaverecnyText))
            uPanelTextyDodatky.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            uPanelTextyDodatky.RtFpanelSpodny.SablonaKluc = "Hlavicka"

        ElseIf page Is BXtraTabPagePredmety Then

            Dim panelPredmety As New uPanelGridNavrhyZmluvPredmety
            page.AddPanel(panelPredmety, LayNew)
            panelPredmety.InitAsChildEdit(EditObject, NameOf(tZmluvaBase.Predmety), GetType(EditZmluvaPredmet), AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabPageKontakty Then
            Dim ppoznamka As New RTFpanel
            page.AddUserControl(ppoznamka, Nothing)
            BindXpoRtfPanel(ppoznamka, NameOf(tZmluva.Kontakty))

        ElseIf page Is BXtraTabPagePocitadla Then
            Dim panelPredmety As New uPanelGrid
            page.AddPanel(panelPredmety, LayNew)
            panelPredmety.NovyDisabled = True
            panelPredmety.DC_Postfix = "Zml"
            panelPredmety.InitAsChildEdit(EditObject, "Pocitadla", GetType(EditPocitadlo), AplikaciaWin, True, Nothing, True)
        End If

    End Sub

    ''' <summary>
    ''' An amendment (DodatokKuZmluve set) shows the amendment texts and the proposal items, but not
    ''' the amendments tab. Under SOLLEREN the proposal items tab is shown for every contract. The merged
    ''' tab follows the checkbox.
    ''' </summary>
    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPageZlucene.Visibility = BCheckEditZlucit.Checked
        BXtraTabPageTextyDodatkov.Visibility = EditObjectZmluva?.DodatokKuZmluve IsNot Nothing
        BXtraTabPagePolozkyNavrhu.Visibility = EditObjectZmluva?.DodatokKuZmluve IsNot Nothing OrElse ADE.SpolocneAppDataEcoSun.SOLLEREN
        BXtraTabPageDodatky.Visibility = EditObjectZmluva?.DodatokKuZmluve Is Nothing
    End Sub

    Private Sub EditZmluva_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without ADE the global settings cannot be read, so none of the visibility rules are
        ' applied.
        If ADE Is Nothing Then Return
        NastavViditelnostZakazky()

        FaktUdajeVisibility()

        ' The inner If turns a missing contract (JeDodatok evaluates to Nothing) into False. The
        ' signed-amendment item is shown only when JeDodatok is True.
        BLayoutControlItemPodpisanyDodatok.Visibility = If(If(EditObjectZmluva?.JeDodatok, False), LayoutVisibility.Always, LayoutVisibility.Never)
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        ' An upgraded saved layout can leave LayoutZakazka outside the billing group. Moving it
        ' back keeps it hidden together with that group by FaktUdajeVisibility.
        If LayoutZakazka.Parent IsNot BLayoutControlGroupFakturacne Then
            LayoutZakazka.RestoreFromCustomization(BLayoutControlGroupFakturacne)
        End If

        ' Visibility is reapplied after the restore, because the restored item otherwise keeps
        ' whatever visibility the layout had.
        If ADE IsNot Nothing Then NastavViditelnostZakazky()
    End Sub

    Private Sub LayoutZakazka_Shown(sender As Object, e As EventArgs) Handles LayoutZakazka.Shown
        ' Only hides the item again. It covers the case where the item becomes shown even though
        ' the Zakazky setting is off.
        If LayoutZakazka.Visibility = LayoutVisibility.Always AndAlso ADE IsNot Nothing Then
            If Not ADE.Nastavenia.Global.Zakazky Then LayoutZakazka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub NastavViditelnostZakazky()
        LayoutZakazka.Visibility = If(ADE.Nastavenia.Global.Zakazky, LayoutVisibility.Always, LayoutVisibility.Never)
    End Sub

    Private Sub FaktUdajeVisibility()
        ' Billing fields are hidden for a contract that has a NadradenaZmluva. They stay visible
        ' for top-level contracts, and also when no contract is bound.
        If EditObjectZmluva?.NadradenaZmluva IsNot Nothing Then
            BLayoutControlGroupFakturacne.Visibility = LayoutVisibility.Never
        Else
            BLayoutControlGroupFakturacne.Visibility = LayoutVisibility.Always
        End If
    End Sub

    Private Sub BCheckEditZlucit_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZlucit.EditValueChanged
        ' Fires on every toggle. InitVisibility only sets the tab when tabs initialize, so this
        ' keeps the tab in step afterwards. Both Visibility and Visible are set.
        BXtraTabPageZlucene.Visibility = BCheckEditZlucit.Checked
        BXtraTabPageZlucene.Visible = BCheckEditZlucit.Checked
    End Sub

    Public Overrides Sub InitPanels()
        MyBase.InitPanels()

        ' Runs after the base panels are set up, so the invoices panel, if its tab is already
        ' built, is reconnected to the current contract.
        ObnovPanelFaktur()
    End Sub

    Private Sub ObnovPanelFaktur()
        Dim panelFa = TryCast(BXtraTabPageFa.Panel, uPanelGridRokVE)
        ' Until the invoices tab has been initialized its Panel is not a uPanelGridRokVE, so there
        ' is nothing to reconnect.
        If panelFa Is Nothing Then Return

        panelFa.ParentObject = EditObjectZmluva
        panelFa.ForceConnectPanelDataSource = True
        ' ForceConnectPanelDataSource is set before connecting so the panel rebinds even if it was
        ' already connected.
        panelFa.ConnectPanelDataSource(panelFa)

        ' After a successful save the contract is no longer new in its session, so this resets the
        ' flag. As a result the reconnect in AfterSave happens only once per new contract.
        _fakturyNacitanePreNovuZmluvu = EditObjectZmluva.Session.IsNewObject(EditObjectZmluva)
    End Sub

    Private Sub EditZmluva_AfterSave() Handles Me.AfterSave
        If EditObjektCommited Then
            ' A panel bound while the contract was still unsaved is reconnected once the commit
            ' has gone through.
            If _fakturyNacitanePreNovuZmluvu Then
                ObnovPanelFaktur()
            End If
        End If

        If AplikaciaData.SpolocneAppData.SOLLEREN Then

            '---
            ' MUSIME REFRESHNUT DETAILY AK UZ BOLI DETAILOM GRIDU ( AKO SA ZISTI UZ NACITANE A ODPOJIL SA OD CACHE)
            '---
            Dim gridZmluvy As GridZmluvy =
                Application _
                    .OpenForms _
                    .OfType(Of GridZmluvy) _
                    .FirstOrDefault()

            ' Only the first open GridZmluvy is updated. Each of the three tabs is looked up by
            ' name and skipped if it has no controls yet. DirectCast expects the first control on
            ' the page to be that panel type.
            If gridZmluvy IsNot Nothing Then
                Dim tabPageNa = gridZmluvy.BXtraTabControl1.TabPages _
                    .OfType(Of XtraTabPage) _
                    .FirstOrDefault(Function(tp) tp.Name = "tabPolozky")

                If tabPageNa IsNot Nothing Then
                    If tabPageNa.Controls.Count <> 0 Then
                        Dim grid As uPanelGridNavrhyZmluvPolozky = DirectCast(tabPageNa.Controls(0), uPanelGridNavrhyZmluvPolozky)
                        If grid IsNot Nothing Then
                            ScheduleGridRefresh(tabPageNa, grid, gridZmluvy.BXtraTabControl1)
                        End If
                    End If
                End If

                Dim tabPageNaNavrhu = gridZmluvy.BXtraTabControl1.TabPages _
                    .OfType(Of XtraTabPage) _
                    .FirstOrDefault(Function(tp) tp.Name = "BXtraTabPagePolozkyNavrhu")

                If tabPageNaNavrhu IsNot Nothing Then
                    If tabPageNaNavrhu.Controls.Count <> 0 Then
                        Dim grid As uPanelGridNavrhyZmluvPolozky = DirectCast(tabPageNaNavrhu.Controls(0), uPanelGridNavrhyZmluvPolozky)
                        If grid IsNot Nothing Then
                            ScheduleGridRefresh(tabPageNaNavrhu, grid, gridZmluvy.BXtraTabControl1)
                        End If
                    End If
                End If

                Dim tabPageNaPredmety = gridZmluvy.BXtraTabControl1.TabPages _
                    .OfType(Of XtraTabPage) _
                    .FirstOrDefault(Function(tp) tp.Name = "tabPredmety")

                If tabPageNaPredmety IsNot Nothing Then
                    If tabPageNaPredmety.Controls.Count <> 0 Then
                        Dim grid As uPanelGridNavrhyZmluvPredmety = DirectCast(tabPageNaPredmety.Controls(0), uPanelGridNavrhyZmluvPredmety)
                        If grid IsNot Nothing Then
                            ScheduleGridRefresh(tabPageNaPredmety, grid, gridZmluvy.BXtraTabControl1)
                        End If
                    End If
                End If
            End If

        End If

    End Sub


    ''' <summary>
    ''' A grid on the selected tab is refreshed straight away. Otherwise the refresh waits until the
    ''' tab is next selected. The refresh is called late-bound, so it works for both panel types
    ''' without a shared base type.
    ''' </summary>
    Private Sub ScheduleGridRefresh(tabPage As XtraTabPage, gridPanel As Object, tabControl As XtraTabControl)
        ' Check if the tab page is already selected
        If tabPage Is tabControl.SelectedTabPage Then
            ' Refresh immediately if already the active tab
            CType(gridPanel, Object).RefreshGrid()
            Return
        End If

        ' Create handler variable first so we can reference it in lambda
        Dim handler As TabPageChangedEventHandler = Nothing
        ' Switching to other tabs leaves the handler attached. It detaches only after it has
        ' refreshed the grid for its own page. Each call adds its own handler, and each one
        ' refreshes once.
        handler = Sub(sender2, e2)
                      If e2.Page Is tabPage Then
                          CType(gridPanel, Object).RefreshGrid()
                          RemoveHandler tabControl.SelectedPageChanged, handler
                      End If
                  End Sub

        ' Subscribe to the SelectedPageChanged event
        AddHandler tabControl.SelectedPageChanged, handler
    End Sub

    Private Sub EditZmluva_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If Not EditObjectZmluva Is Nothing Then
            ' Defaults apply only to new records under SOLLEREN. Shown fires after binding, so these
            ' values overwrite anything set earlier for the new record.
            If EditObjectZmluva.NovyZaznam AndAlso ADE.SpolocneAppDataEcoSun.SOLLEREN Then

                ' In Search mode the Kontakty text is not merged from the template. The two
                ' response-time texts below are still set in every mode.
                If Not Me.EditMod = ObneDor.Fw.Win.EditMod.Search Then
                    ' The template is Kontakty.rtf in the users' "Šablóny" folder. It is merged
                    ' once against EditCollection, and the result replaces the contract's Kontakty
                    ' text.
                    Dim sablona As String = Path.Combine(AplikaciaData.Cesty.UsersDir("Šablóny", True, "", "", False), "Kontakty.rtf")
                    Dim texNahr As String = MailyMerge.Jeden(AplikaciaData, EditCollection, sablona, False, True)
                    EditObjectZmluva.Kontakty = texNahr
                End If

                EditObjectZmluva.CasOdozvy = "priemerne do 8 pracových hodín."
                EditObjectZmluva.CasOpravy = "priemerne do 24 pracovných hodín po tom, čo bude vykonaný zásah."
            End If

        End If

    End Sub

End Class

' Builds a data panel around a DevExpress grid. The designer's default view is swapped for a
' single bGridView, and the built-in print and Snap report entries are registered. The constructor
' prepares the view and the report dictionaries. PoInit runs later and depends on Uow, ObjectType,
' ParentForm and Rezim already being set: it adjusts bar items by permission and mode, restores
' layouts through the parent bXtraForm, raises PoInitPanelu and then marks the view as loaded.
' Column renames are collected by DoplnDoZamenStlpcov in ChangeColumnsDict and applied by
' ZamenaStlpcov. Several helpers insert bar buttons through the shared itemLink field.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.Xpo
Imports DevExpress.XtraNavBar
Imports System.ComponentModel
Imports DevExpress.Utils.Menu
Imports DevExpress.Snap
Imports System.Collections.Concurrent
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.Utils
Imports System.Runtime.InteropServices

Partial Public Class uPanelGrid : Inherits bPanelData : Implements IPanelRozlozenia, IPanelStlpce, IBarColorController
#Region "Constructors"
    Public Sub New()
        MyBase.New

        ' This call is required by the designer.
        InitializeComponent()

        ' Rezim starts undefined; NastavVyberBarItems and other callers change it later, and
        ' PoInit branches on its value in several places.
        Rezim = ePanelRezim.Nedefinovany


        ' This whole block is skipped in design mode, so there the runtime view, the tooltip
        ' controller and all four report dictionaries stay unset.
        If Not Systemove.IsDesignMode Then
            Dim ToolTipController1 As New DevExpress.Utils.ToolTipController
            ' AutoPopDelay is in milliseconds, so 100000 keeps a grid tooltip open for 100
            ' seconds.
            ToolTipController1.AutoPopDelay = 100000
            Me.GridControl.ToolTipController = ToolTipController1
            ' Add any initialization after the InitializeComponent() call.
            BBarAndDockingController1.Panel = Me
            ' The designer view is disposed and the collection cleared before the new view is
            ' added, so MainView, GridView and ViewCollection all point to the one bGridView that
            ' the handlers below attach to.
            GridView.Dispose()
            GridView = Nothing
            PomObj = New OdkladaciObjektPohlad

            Me.GridControl.ViewCollection.Clear()

            Dim lGV As New bGridView(Me.GridControl)
            lGV.Name = "GridView"
            Me.GridControl.ViewCollection.Add(lGV)
            Me.GridControl.MainView = lGV
            GridView = GridControl.MainView
            AddHandler GridView.RowCountChanged, AddressOf RowCountChanged

            ' ColumnSorting is an event of bGridView only, so the handler is attached through a
            ' variable of that type.
            If TypeOf GridView Is bGridView Then
                Dim pom As bGridView = GridView
                AddHandler pom.ColumnSorting, AddressOf OnColumnSorting
            End If

            ' The common dictionaries hold the three built-in reports under fixed keys, while
            ' PrintReports and SnapReports start empty; Dictionary.Add throws if the same key is
            ' added again.
            CommonPrintReports = New Dictionary(Of String, ObjektTlace)
            PrintReports = New Dictionary(Of String, ObjektTlace)

            CommonPrintReports.Add("Opis_prehľadu", New ObjektTlace("OpisGrid", True, True))
            CommonPrintReports.Add("Tlačová_zostava", New ObjektTlace("rpt_Grid", True, True))
            CommonPrintReports.Add("Karta_záznamu", New ObjektTlace("rpt_Zaznam", True, True))

            CommonSNAPReports = New Dictionary(Of String, ObjektTlace)
            SnapReports = New Dictionary(Of String, ObjektTlace)

            CommonSNAPReports.Add("Opis_prehľadu", New ObjektTlace("OpisGrid", True, True))
            CommonSNAPReports.Add("Tlačová_zostava", New ObjektTlace("rpt_Grid", True, True))
            CommonSNAPReports.Add("Karta_záznamu", New ObjektTlace("rpt_Zaznam", True, True))
        End If


    End Sub
#End Region

#Region "Public"
    ''' <summary>
    ''' Puts the tree button at position cislo in the main bar with standard paint style, sets its
    ''' caption from the argument, and also adds it to the popup menu.
    ''' </summary>
    Public Sub NastavTreeBarItems(ByVal stromorganizácie As String, ByVal cislo As Integer)
        itemLink = BarHlavny.ItemLinks.Insert(cislo, BarButtonItemStromObjektu)
        itemLink.UserPaintStyle = BarItemPaintStyle.Standard
        BarButtonItemStromObjektu.Caption = stromorganizácie
        BPopupMenuGrid.InsertItem(Nothing, BarButtonItemStromObjektu)
    End Sub
    ''' <summary>
    ''' An explicitly passed type wins; otherwise SpolFun.GetEditForm resolves one from Uow and
    ''' ObjectType.
    ''' </summary>
    Private Sub SetEditForm(ByVal typEditForm As Type)
        If typEditForm Is Nothing = False Then
            EditForm = typEditForm
        Else
            EditForm = SpolFun.GetEditForm(Uow, Me.ObjectType)
        End If
    End Sub

    ''' <summary>
    ''' Clears any earlier selection and forces Rezim to Vyber unless it is already Vyber or
    ''' VyberMulti, so a multi-select mode is kept. ForceInitialize makes sure the bar manager has
    ''' built its links before the selection button is inserted first.
    ''' </summary>
    Private Sub NastavVyberBarItems()
        Me.VybranyObject = Nothing
        If Rezim <> ePanelRezim.Vyber And Rezim <> ePanelRezim.VyberMulti Then Rezim = ePanelRezim.Vyber
        UkladatBarLayout = False
        If Not Systemove.IsDesignMode Then
            BarManagerGrid.ForceInitialize()
            itemLink = BarHlavny.ItemLinks.Insert(0, BarButtonItemVyber1)
            BarButtonItemVyber1.Enabled = True
            itemLink.UserPaintStyle = BarItemPaintStyle.CaptionGlyph
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Runs after the panel's data context is set. The order matters: permissions and bar items
    ''' come first, then PanelLoaded, layout restore, column setup and data binding, and finally the
    ''' event and the loaded flag.
    ''' </summary>
    Public Overridable Sub PoInit()
        ' The deleted-records button shows only when the stored type resolves and is a
        ' deferred-deletion table; a Nothing type hides it.
        Dim lTyp As Type = DataSpolFun.DajTypUkladanyDoDatabazy(Uow, ObjectType)
        If lTyp IsNot Nothing AndAlso DataSpolFun.JeDeferredDeletionTabulka(Uow, lTyp) Then
            BarButtonItemPrehladVymazanychZaznamov.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemPrehladVymazanychZaznamov.Visibility = BarItemVisibility.Never
        End If
        btnServisneNastrojeOtvoritAZatvoritZaznamy.Visibility = BarItemVisibility.Always
        ' The service-tools submenu is hidden when no links were added to it.
        BarSubItemServisneNastroje.Visibility = If(BarSubItemServisneNastroje.ItemLinks.Count = 0, BarItemVisibility.Never, BarItemVisibility.Always)
        uPanelSortGrid.OrderFieldName = "PoradieRiadku"
        NastavRychleVyhladavanie()
        ' Outside service mode, when JeCiselnikovaTabulka returns Ano for a type other than
        ' XPCollectionSun, the view, pivot, Snap, dashboard and header items are hidden and
        ' JeCiselnik is set.
        If Not Systemove.ServisnyMod AndAlso ObjectType IsNot GetType(XPCollectionSun) AndAlso ObneDor.Fw.Data.AplikaciaData.JeCiselnikovaTabulka(Uow.Dictionary.GetClassInfo(ObjectType)) = TypTabulkyAttribute.Ciselnik.Ano Then
            JeCiselnik = True
            BarEditItemPohlad.Visibility = BarItemVisibility.Never
            BarButtonItemPivot.Visibility = BarItemVisibility.Never
            BarButtonItemPrehladDatSnap.Visibility = BarItemVisibility.Never
            BarButtonItemDash.Visibility = BarItemVisibility.Never
            BarHeaderItem1.Visibility = BarItemVisibility.Never
        End If
        Dim lForm As bXtraForm
        ' Any exception from this insert-and-remove pair is ignored, so initialization continues
        ' either way.
        If oAplikaciaData.SpolocneAppData.Pelvino Then
            Try
                BarHlavny.ItemLinks.Insert(8, BarButtonItemRefresh)
                BarHlavny.ItemLinks.Remove(BarButtonItemRefresh.Links(0))
            Catch ex As Exception
            End Try
        End If
        If Rezim = ePanelRezim.Parent Then SetBarBackgroundColor()
        If oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
            If oAplikaciaData.AktualnyUzivatel.Pristup("PovolitHromadnuZmenu") = ePristup.Zakazany Then BarButtonItemHromadnaZmena.Enabled = False
        End If
        If ParentForm IsNot Nothing Then BarManagerGrid.Form = ParentForm
        ' LenPrehlad disables the new and delete buttons and switches the panel to view-only
        ' through ZapniLenPrezeranie.
        If LenPrehlad Then
            BarButtonItemNovy.Enabled = False
            BarButtonItemVymaz.Enabled = False
            ZapniLenPrezeranie()
        End If
        ' CType throws if ParentForm is a non-bXtraForm control and yields Nothing when there is
        ' no parent. The first grid panel registers itself on the form. If the form's RokVisible
        ' is set, it is copied to the panel; otherwise a true value on the panel is pushed to the
        ' form.
        lForm = CType(ParentForm, bXtraForm)
        If lForm IsNot Nothing Then
            If lForm.GridPanel Is Nothing Then lForm.GridPanel = Me
            If lForm.RokVisible Then
                RokVisible = True
            Else
                If RokVisible Then lForm.RokVisible = RokVisible
            End If
        End If
        Dim lHistoria, lVlastnik As Boolean
        If oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
            lHistoria = oAplikaciaData.AktualnyUzivatel.Pristup("HistoriaZmienZaznamu") = ePristup.Povoleny
            lVlastnik = oAplikaciaData.AktualnyUzivatel.Pristup("ZmenaVlastnikaZaznamu") = ePristup.Povoleny
            BarButtonItemHistoriaZmien.Enabled = lHistoria
            BarButtonItemVlastnik.Enabled = lVlastnik
        End If
        ' PanelLoaded is set before any layout is restored, so code reacting to the restore
        ' already sees the panel as loaded.
        PanelLoaded = True
        If lForm IsNot Nothing Then
            ' There are three layout paths. For a main panel whose form JeGridPanel, a
            ' SpravcaRozlozeniPohlad is bound to the view lookup, shared with the form and the XML
            ' settings restored. A main panel with NechcemNacitavatPohlady only runs NacitajPanel.
            ' A child panel runs NacitajPanel and then the XML restore. Each path reapplies
            ' SetRowStyle.
            If Not jeChildpanel Then
                If Not NechcemNacitavatPohlady Then
                    ' In SkrytyRezim, any user whose login differs from the administrator resource
                    ' cannot switch views.
                    If oAplikaciaData.NastaveniaFw.Global.SkrytyRezim AndAlso oAplikaciaData.AktualnyUzivatel.LoginMeno <> My.Resources.Administrátor Then BarEditItemPohlad.Enabled = False
                    If lForm.JeGridPanel Then
                        Me.SpravcaRozlozeni = New SpravcaRozlozeniPohlad(Me)
                        NazovPracovnehoPrvku = Name
                        Me.SpravcaRozlozeni.NastavLookUpRozlozeni(RepositoryItemLookUpEditPrehlad, BarEditItemPohlad)
                        lForm.PomocnySpravcaRozlozeni = Me.SpravcaRozlozeni
                        lForm.LayNew.SaveRestoreGridViewControlNastavenia(LayFormulara.LayoutAction.Restore, XmlNastavenieFileName, Me, GridView)
                        SetRowStyle()
                    End If
                Else
                    lForm.LayNew.NacitajPanel(Me)
                    SetRowStyle()
                End If
            Else
                lForm.LayNew.NacitajPanel(Me)
                lForm.LayNew.SaveRestoreGridViewControlNastavenia(LayFormulara.LayoutAction.Restore, XmlNastavenieFileName, Me, GridView)
                SetRowStyle()
            End If
            Dim lPrvyKrat As Boolean = CType(ParentForm, bXtraForm).PrvyKratNacitavamRozlozenie
            ' On the first layout load, or when restoring left no visible columns, default columns
            ' are rebuilt so the grid is never empty. This is done only for views derived from
            ' GridView.
            If lPrvyKrat Or GridView.VisibleColumns.Count = 0 Then
                If TypeOf GridView Is DevExpress.XtraGrid.Views.Grid.GridView Then
                    If Rezim <> ePanelRezim.ChildEdit Then
                        If GridView.VisibleColumns.Count = 0 Then RestoreDefaultGridColumns(GridView, False)
                    Else
                        If GridView.VisibleColumns.Count = 0 Then RestoreDefaultGridColumns(GridView, False)
                    End If
                    SetRowStyle()
                End If
            End If
            AddChceckBoxPictureInColumn("Priloha", My.Resources.spinka_grid, My.Resources.PrazdneKoliesko)
            AddChceckBoxPictureInColumn("Sprava", My.Resources.Sprava16x16, My.Resources.PrazdneKoliesko)
            AddChceckBoxPictureInColumn("Kontakty", My.Resources.BO_Contact, My.Resources.PrazdneKoliesko)
            If Not NechcemOznacX Then
                If Not IsNothing(ObjectType) AndAlso (Not jeChildpanel Or ChildpanelOznacovanieVX) Then
                    Dim lClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = Uow.GetClassInfo(ObjectType)
                    ' MaVXkovyStlpce takes the attribute's VXkovy value; -1 hides the whole
                    ' marking submenu. LenX hides the three VOZ, OVZ and OdVZ items, while VX
                    ' leaves every item visible.
                    If lClassInfo.HasAttribute(GetType(VXOznacAttribute)) Then MaVXkovyStlpce = CType(lClassInfo.GetAttributeInfo(GetType(VXOznacAttribute)), VXOznacAttribute).VXkovy
                    If MaVXkovyStlpce <> -1 Then
                        BarSubItemOznacVX.Visibility = BarItemVisibility.Always
                        Select Case MaVXkovyStlpce
                            Case VXOznacAttribute.TypOznacovaniaVX.VX
                            Case VXOznacAttribute.TypOznacovaniaVX.LenX
                                BarButtonItemVOZ.Visibility = BarItemVisibility.Never
                                BarButtonItemOVZ.Visibility = BarItemVisibility.Never
                                BarButtonItemOdVZ.Visibility = BarItemVisibility.Never
                        End Select
                    Else
                        BarSubItemOznacVX.Visibility = BarItemVisibility.Never
                    End If
                End If
            End If
            If RokVisible Then
                BarEditItemRok.Visibility = BarItemVisibility.Always
                ' The year editor shows AppRok from ROT, and its color and super tooltip are
                ' refreshed to match.
                BarEditItemRok.EditValue = oAplikaciaWin.ROT.AppRok
                NastavBarEditItemRokColor()
                SpolFun.NastavSuperToolTipROT(oAplikaciaWin.ROT, BarEditItemRok, False, NedavatMesiacDoTextu)
                ' Child panels compute the year value but keep the editor hidden.
                If jeChildpanel Then BarEditItemRok.Visibility = BarItemVisibility.Never
            End If
            ' Either the newer column helper configures the columns, or the older path formats
            ' them and then applies any pending renames.
            If oAplikaciaData.SpolocneAppData.NoveStlpce Then
                oStlpceHelper.SetGridColumns(False)
            Else
                ZmenFormatStlcov(False)
                If ChangeColumnsDict IsNot Nothing Then ZamenaStlpcov()
            End If
            ' A view-only edit mode on the hosting form, checked on _frmEditDetail for ChildEdit
            ' panels, also makes the grid view-only.
            If Rezim = ePanelRezim.ChildEdit Then
                If TypeOf lForm Is _frmEditDetail AndAlso CType(lForm, _frmEditDetail).EditMod = EditMod.Prezeranie Then ZapniLenPrezeranie()
            Else
                If TypeOf lForm Is bXtraForm AndAlso lForm.FormEditMod = EditMod.Prezeranie Then ZapniLenPrezeranie()
            End If
        End If
        ' A saved auto-filter row is turned off, and the checked filter button represents it
        ' instead. Tag is set before Checked changes, so the tag is already in place when the
        ' check item reacts.
        If GridView.OptionsView.ShowAutoFilterRow Then
            GridView.OptionsView.ShowAutoFilterRow = False
            BarCheckItemFilter.Tag = "init"
            BarCheckItemFilter.Checked = True
        End If
        GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        GridView.OptionsMenu.ShowConditionalFormattingItem = True
        NastavWordWrapStlpcov()
        If SchovavatTooBar Then SchovajToolbar(False)
        SuperToolTipLocalization.SuperToolTipLoadText(BarHlavny)
        ' Unless the older loading setting is on, the grid is bound here and
        ' ForceConnectPanelDataSource records that the binding was forced.
        If Not oAplikaciaData.NastaveniaFw.Global.StaryGridDataSourceLoad Then
            GridControl.DataSource = DataSource
            ForceConnectPanelDataSource = True
        End If
        If oAplikaciaData.NastaveniaFw.Uzivatel.NepamatatFilter Then GridView.ClearColumnsFilter()
        ' In Vyber mode, a separate user setting can also drop the remembered column filters.
        If Rezim = ePanelRezim.Vyber AndAlso oAplikaciaData.NastaveniaFw.Uzivatel.NepamatatFilterVyber Then GridView.ClearColumnsFilter()
        ' Subscribers run once everything is configured but before UzJeNAcitany is set on the
        ' view.
        RaiseEvent PoInitPanelu(Me)
        If TypeOf GridView Is bGridView Then
            CType(GridView, bGridView).UzJeNAcitany = True
        ElseIf TypeOf GridView Is bBandedGridView Then
            CType(GridView, bBandedGridView).UzJeNAcitany = True
        End If
        ' If the form passed a non-empty OidEditObjectu, the row with that Oid is located. A
        ' negative handle means it was not found. ForceInitialize makes the grid build its rows
        ' before the row is scrolled into view and focused.
        If ParentForm IsNot Nothing AndAlso CType(ParentForm, bXtraForm).GridFormParam IsNot Nothing Then
            If Not Guid.Empty.Equals(CType(ParentForm, bXtraForm).GridFormParam.OidEditObjectu) Then
                Dim lRiadok As Integer = GridView.LocateByValue("Oid", CType(ParentForm, bXtraForm).GridFormParam.OidEditObjectu)
                If Not lRiadok < 0 Then
                    GridControl.ForceInitialize()
                    GridView.MakeRowVisible(lRiadok)
                    GridView.FocusedRowHandle = lRiadok
                End If
            End If
            If CType(ParentForm, bXtraForm).GridFormParam.DajLenPrezeranie Then ZapniLenPrezeranie()
        End If
        ' Base functions and export/import submenus appear only when they have links or
        ' ExportImport allows them; the system tools need VyvojarskyMod.
        If BarSubItemFunkcieBase.ItemLinks.Count > 0 Then BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always
        If Not ExportImport Then
            BarSubItemExportDoSuboru.Visibility = BarItemVisibility.Never
            BarSubItemImportZoSuboru.Visibility = BarItemVisibility.Never
        End If
        If Systemove.VyvojarskyMod Then
            BarSubItemSystem.Visibility = BarItemVisibility.Always
            BarButtonItemRawZaznam.Visibility = BarItemVisibility.Always
            BarButtonItemRawTable.Visibility = BarItemVisibility.Always
            BarButtonItemExecuteSqlQuery.Visibility = BarItemVisibility.Always
        Else
            BarSubItemSystem.Visibility = BarItemVisibility.Never
        End If
        SetSelectionStyle()
        ' The separate copy button follows the user setting SamostatnaIkonaKopia.
        If oAplikaciaData IsNot Nothing AndAlso oAplikaciaData.SpolocneAppData.NastaveniaFw.Uzivatel.SamostatnaIkonaKopia Then
            ZapniTlacidloKopia()
        Else
            VypniTlacidloKopia()
        End If
    End Sub

    ''' <summary>
    ''' Returns early if the view button is already among the visible links. With more than four
    ''' links it goes to index 3; otherwise it is appended. It is added to the popup menu either
    ''' way.
    ''' </summary>
    Public Sub dajPrezeranie()
        For Each lLink As BarItemLink In BarHlavny.VisibleLinks
            If lLink.Item Is BarButtonItemPrezeranie Then Return
        Next
        If BarHlavny.ItemLinks.Count > 4 Then
            itemLink = BarHlavny.ItemLinks.Insert(3, BarButtonItemPrezeranie)
        Else
            itemLink = BarHlavny.ItemLinks.Add(BarButtonItemPrezeranie)
        End If
        itemLink.UserPaintStyle = BarItemPaintStyle.Standard
        BPopupMenuGrid.InsertItem(Nothing, BarButtonItemPrezeranie)
    End Sub

    ''' <summary>
    ''' Adds or updates an entry keyed by the old field name. For example, calling it for "A" with
    ''' "B" and then with "C" leaves one entry that targets "C", with the latest caption and flag.
    ''' </summary>
    Public Sub DoplnDoZamenStlpcov(ByVal AkStlpec As String, ByVal NaAkyStlpec As String, ByVal lColumCaption As String, Optional ByVal lAutomatickyPridavat As Boolean = True)
        If ChangeColumnsDict Is Nothing Then ChangeColumnsDict = New Dictionary(Of String, ChangeSunColumn)
        If Not ChangeColumnsDict.ContainsKey(AkStlpec) Then
            ChangeColumnsDict.Add(AkStlpec, New ChangeSunColumn(NaAkyStlpec, lColumCaption, lAutomatickyPridavat))
        Else
            ChangeColumnsDict(AkStlpec).NewFieldName = NaAkyStlpec
            ChangeColumnsDict(AkStlpec).ColumCaption = lColumCaption
            ChangeColumnsDict(AkStlpec).AutomatickyPridavat = lAutomatickyPridavat
        End If
    End Sub

    ''' <summary>
    ''' Nothing means the panel has no own period, and DajObdobiePanelu falls back to
    ''' ROT.ObdobieStr.
    ''' </summary>
    Public Property ObdobiePanelu As String

    Public Function DajObdobiePanelu() As String
        If ObdobiePanelu Is Nothing Then
            Return oAplikaciaData.ROT.ObdobieStr
        Else
            Return ObdobiePanelu
        End If
    End Function

    ''' <summary>
    ''' Requires ChangeColumnsDict to be set. Each entry uses its stored Column if present;
    ''' otherwise it takes the first column whose FieldName equals the key. The caption is replaced
    ''' only when a non-empty one was given. After a rename, a later pass no longer finds the column
    ''' under its old key, so entries without a stored Column take effect only once.
    ''' </summary>
    Public Sub ZamenaStlpcov()
        Dim lColumn As GridColumn = Nothing
        For Each lPolozka As KeyValuePair(Of String, ChangeSunColumn) In ChangeColumnsDict
            If lPolozka.Value.Column Is Nothing Then
                lColumn = GridView.Columns.FirstOrDefault(Function(x) x.FieldName = lPolozka.Key)
            Else
                lColumn = lPolozka.Value.Column
            End If
            If lColumn IsNot Nothing Then
                lColumn.FieldName = lPolozka.Value.NewFieldName
                If Not lPolozka.Value.ColumCaption.IsEmpty() Then lColumn.Caption = lPolozka.Value.ColumCaption
            End If
        Next
    End Sub

    ''' <summary>
    ''' Format strings are applied by field name, and missing columns are skipped. The dictionary is
    ''' then cleared and set to Nothing, so it must be filled again before another call.
    ''' </summary>
    Private Sub doplnFormatStlpcov()
        For Each lPolozka As KeyValuePair(Of String, String) In FormatColumnsDict
            Dim lColumn As GridColumn = GridView.Columns(lPolozka.Key)
            If lColumn IsNot Nothing Then lColumn.DisplayFormat.FormatString = lPolozka.Value
        Next
        FormatColumnsDict.Clear()
        FormatColumnsDict = Nothing
    End Sub

    Public Overridable Sub NastavPoZmeneObdobia()
        NastavBarEditItemRokColor()
    End Sub

    ''' <summary>
    ''' Only Parent panels take over the main form's period, and only when both application data
    ''' objects report the same year; the tooltip is then rebuilt.
    ''' </summary>
    Public Sub ZmenObdobiePanelu()
        If Rezim = ePanelRezim.Parent Then
            If AplikaciaWin.MainForm.AplikaciaData.Rok() = oAplikaciaData.Rok() Then
                oAplikaciaData.ROT.Obdobie = AplikaciaWin.MainForm.AplikaciaData.ROT.Obdobie
                SpolFun.NastavSuperToolTipROT(oAplikaciaWin.ROT, BarEditItemRok, False, NedavatMesiacDoTextu)
            End If
        End If
    End Sub

    Private Sub NastavBarEditItemRokColor()
        SpolFun.SetBarEditItemRokColor(oAplikaciaWin.ROT, RepositoryItemTextEditRok)
    End Sub

    ''' <summary>
    ''' An existing column with this field name is reused, otherwise a new one is added. Each call
    ''' registers another TextEdit repository item, and VisibleIndex 0 puts the narrow column first.
    ''' </summary>
    Private Sub PridajVXkovyStlpce(ByVal lFieldName As String, ByVal Nadpis As String)
        Dim lColumn As GridColumn = GridView.Columns(lFieldName)
        If lColumn Is Nothing Then
            lColumn = New GridColumn
            GridView.Columns.Add(lColumn)
        End If
        If lColumn IsNot Nothing Then
            Dim lTextEdit As RepositoryItemTextEdit = TryCast(GridControl.RepositoryItems.Add("TextEdit"), RepositoryItemTextEdit)
            lColumn.Caption = Nadpis
            lColumn.FieldName = lFieldName
            lColumn.ColumnEdit = lTextEdit
            lColumn.Width = 15
            lColumn.VisibleIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' The close button is inserted first, after ForceInitialize builds the links, and the first
    ''' link of BarItemMenu starts a new group so the two are visually separated.
    ''' </summary>
    Public Sub PridajCloseButton()
        BarManagerGrid.ForceInitialize()
        BarButtonItemKoniec.Visibility = BarItemVisibility.Always
        itemLink = BarHlavny.ItemLinks.Insert(0, BarButtonItemKoniec)
        itemLink.UserPaintStyle = BarItemPaintStyle.CaptionGlyph
        If BarItemMenu.Links.Count > 0 Then BarItemMenu.Links(0).BeginGroup = True
    End Sub
End Class

' Extends the shared grid panel for organization records. It labels the revenue and liability
' columns by year, fills the activity checked-combo editor and sets which toolbar buttons are
' visible, then wires those buttons to exports, imports, dialogs and lookups. Setup runs in two
' stages: PredInit registers captions and the combo editor, while PoInit adjusts bar items, calls
' the base PoInit and only then attaches column editors and the print report. Most actions take
' the focused row as a tOrganizacia. With Option Compare Text, string = and <> comparisons in this
' file ignore case, including the filter match in BuildCriteriaFromDictionary.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports Newtonsoft.Json

Partial Public Class uPanelGridOrganizacia
    Inherits Global.ObneDor.Fw.Win.uPanelGrid


#Region " Smazat"
    ''' <summary>
    ''' Created in PoInit only when the grid has a RatingPriemer column, so it stays Nothing
    ''' otherwise.
    ''' </summary>
    Public WithEvents RepositoryRating As RepositoryItemRatingControl
#End Region


    ''' <summary>
    ''' Pri exporte spravime iny format ako u ostatnych tabuliek...Organizacia ma viac poznamok
    ''' </summary>
    Public Overrides Sub ExportDoSuboru()
        ' The tOrganizacia type is passed so the shared routine can pick the organization-specific
        ' layout. This panel is passed as the source grid.
        SpolFunES.ExportDoSuboru(GetType(tOrganizacia), Me)
    End Sub
    Public Overrides Sub ImportZoSuboru()
        SpolFunES.ImportZoSuboru(GetType(tOrganizacia), Me)
    End Sub

    Public Overrides Sub SetBarBackgroundColor()
        ' Sets the bar colour from the shared constant that belongs to organizations.
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorOrganizacie
    End Sub

#Region " Pomocne funkcie"

    ''' <summary>
    ''' Gives typed access to the EcoSun application data. CType throws InvalidCastException if
    ''' oAplikaciaData is another application-data type.
    ''' </summary>
    Private ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return CType(Me.oAplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Does the same for the window-side application object.
    ''' </summary>
    Private ReadOnly Property AWE() As AplikaciaWinEcoSun
        Get
            Return CType(Me.oAplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Base PredInit runs first, then captions are registered and the combo editor is prepared
    ''' before PoInit needs it.
    ''' </summary>
    Public Overrides Sub PredInit()
        MyBase.PredInit()

        'OASIS 
        DoplnDoZamenStlpcov("TrzbyRocne", "TrzbyRocne", My.Resources.Tržby & Today.Year.ToString)
        ' Captions are computed once, from the current year, when the panel starts. If Today.Year
        ' is Y, the three revenue columns read Y, Y-1 and Y-2. A panel left open across New Year
        ' keeps the old captions.
        DoplnDoZamenStlpcov("TrzbyMinulorocne", "TrzbyMinulorocne", My.Resources.Tržby & (Today.Year - 1).ToString)
        DoplnDoZamenStlpcov("TrzbyPredMinulorocne", "TrzbyPredMinulorocne", My.Resources.Tržby & (Today.Year - 2).ToString)
        ' The liability captions use a format resource with the year as {0}, unlike the revenue
        ' captions, which are built by concatenation.
        DoplnDoZamenStlpcov("ZavazkyRocne", "ZavazkyRocne", String.Format(My.Resources.Pro_uPanelGridOrganizacia_Zavazky0, Today.Year.ToString))
        DoplnDoZamenStlpcov("ZavazkyMinulorocne", "ZavazkyMinulorocne", String.Format(My.Resources.Pro_uPanelGridOrganizacia_Zavazky0, (Today.Year - 1).ToString))
        DoplnDoZamenStlpcov("ZavazkyPredMinulorocne", "ZavazkyPredMinulorocne", String.Format(My.Resources.Pro_uPanelGridOrganizacia_Zavazky0, (Today.Year - 2).ToString))

        ' Adds the checked combo to the grid's repository so PoInit can later assign it as the
        ' ColumnEdit of the Cinnosti column.
        Me.GridView.GridControl.RepositoryItems.AddRange(
        New DevExpress.XtraEditors.Repository.RepositoryItem() {RepositoryCheckedComboBox})
        Me.NaplnRepositoryCinnosti()
        Me.RokVisible = True

    End Sub

    ''' <summary>
    ''' Loads every tCinnostOrganizacie in the panel's unit of work and adds each name as an
    ''' enabled, unchecked item. Each item's value is its name, so the filter popup later shows and
    ''' matches names. Items are only appended, never cleared, so a second call duplicates them.
    ''' </summary>
    Public Sub NaplnRepositoryCinnosti()
        Dim list As New XPCollectionSun(Of tCinnostOrganizacie)(Uow, True)

        For Each rec As tCinnostOrganizacie In list
            Me.RepositoryCheckedComboBox.Items.Add(rec.Nazov, CheckState.Unchecked, True)
        Next
    End Sub

    Public Overrides Sub PoInit()

        ' In the designer nothing below runs, not even the base PoInit.
        If Systemove.IsDesignMode() Then Exit Sub

        ' Binds the handling of invalid records to the Neplatni bar edit item of this panel.
        VyberNeplatni = New VyberNeplatniHelper(Me, Me.BarEditItemNeplatni)
        BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always

        If Not ADE.DajViditelnost("FenrevelModulyWebObchod") Then
            BarButtonItemZaraditWebObchod.Visibility = BarItemVisibility.Never
        End If

        ' In AldeRix mode the same button imports from the other system, which matches the branch
        ' in its click handler. Otherwise the MSSQL button is hidden.
        If oAplikaciaData.SpolocneAppData.AldeRix Then
            BarButtonItemAktualizovatzVFP.Caption = My.Resources.Resources.Pro_uPanelGridOrganizacia_ImportZoSoftipUStarySystem
        Else
            BarButtonItemAktualizovatMSSQL.Visibility = BarItemVisibility.Never
        End If


        If Me.oAplikaciaData.AktualnyUzivatel.Pristup("WebIdentifikacia") = ePristup.Pristup Then
            Me.BarButtonItemWebUdaje.Visibility = BarItemVisibility.Never
        Else
            Me.BarButtonItemWebUdaje.Visibility = BarItemVisibility.Always
        End If


        Me.PovolDragDropNaPaneli = True
        ' Moves the Oasis bar items onto the main bar. The same second argument is passed to
        ' NastavTreeBarItems in the Load handler.
        PridajPolozkyNaHlavnyBar(Me.BarOasis, 5)
        Me.BarButtonItemMail.Visibility = BarItemVisibility.Always
        ' Bulk change is offered in every panel mode except NacitanieOznacenych.
        If Me.Rezim <> ePanelRezim.NacitanieOznacenych Then
            BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always
        End If

        BarButtonPivotOasis.Visibility = BarItemVisibility.Never

        BarButtonImportObratyPohladavky.Visibility = BarItemVisibility.Never

        If Me.oAplikaciaData.SpolocneAppData.Valretor Then
            BarButtonItemZapisDoSF.Visibility = BarItemVisibility.Always
        End If

        ' The SMS button appears only when the global CrmXapiPouzivat setting is on.
        BarButtonItemOdoslatSMS.Visibility = If(ADE.Nastavenia.Global.CrmXapiPouzivat, BarItemVisibility.Always, BarItemVisibility.Never)

        ' The map button is shown when either the Calvoro or the ObneDorDat flag is set.
        BarButtonItemMapaZodpovednyMatSkup.Visibility = If(Me.oAplikaciaData.SpolocneAppData.Calvoro OrElse Me.oAplikaciaData.SpolocneAppData.ObneDorDat, BarItemVisibility.Always, BarItemVisibility.Never)

        MyBase.PoInit()

        ' The report is registered after the base PoInit has run.
        Me.PrintReports.Add("Opis_organizácie", New ObjektTlace("rpt_OpisOrganizacia", True, True))

        ' Each column lookup may return Nothing when the grid has no such column, and that column
        ' is then skipped.
        Dim selCol As DevExpress.XtraGrid.Columns.GridColumn
        selCol = Me.GridView.Columns("RatingPriemer")
        If Not selCol Is Nothing Then
            Me.RepositoryRating = New DevExpress.XtraEditors.Repository.RepositoryItemRatingControl
            selCol.ColumnEdit = RepositoryRating
        End If

        selCol = Me.GridView.Columns("Cinnosti")
        If Not selCol Is Nothing Then
            selCol.ColumnEdit = Me.RepositoryCheckedComboBox
            ' Excel-style filter popup for the activities column. The checked-list variant is
            ' populated by GridView_ShowFilterPopupCheckedListBox.
            selCol.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.Excel
        End If

        ' Without the FinstatVlastny licence the statistics button is hidden and the basic-data
        ' button gets a caption naming the alternative data source.
        If Not Me.ADE.Licencie.FinstatVlastny Then
            Me.BarButtonItemFinstatStatistiky.Visibility = BarItemVisibility.Never
            BarButtonItemFinstatZakladneUdaje.Caption = My.Resources.Resources.Pro_uPanelGridOrganizacia_HromadnaAktualizaciaZakladnychUdajovZoSlovenskoDigital
        End If

    End Sub

    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Not binds tighter than And, so this means Alt is held and Ctrl is not. Alt+W then opens
        ' the web-access dialog, but only while its bar button is enabled.
        If Not e.Control And e.Alt Then
            Select Case e.KeyCode

                Case Keys.W
                    If Me.BarButtonItemWebUdaje.Enabled Then
                        UrobWebId()
                    End If

            End Select
        End If

    End Sub
    ''' <summary>
    ''' Does nothing when no row is focused. The CType throws if the focused object is not a
    ''' tOrganizacia. The dialog title joins the resource prefix, the name, a space and the ICO. The
    ''' dialog is modal and is disposed as soon as it closes.
    ''' </summary>
    Private Sub UrobWebId()


        If Me.FocusedObject IsNot Nothing Then
            Dim ts As tOrganizacia = CType(Me.FocusedObject, tOrganizacia)
            Dim menoObjektu As String = My.Resources.Resources.Organizácia0 & ts.Nazov & " " & ts.ICO
            Dim newForm As New ExternyPristupHeslo(Me.oAplikaciaWin, Me.FocusedObject, menoObjektu)
            newForm.ShowDialog()
            newForm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Opens the bulk-change dialog modally for this panel and disposes it after it closes.
    ''' </summary>
    Public Overrides Sub HromadnaZmena()
        Dim newForm As New HromadnaZmenaData(Me)
        newForm.ShowDialog()
        newForm.Dispose()
    End Sub
    Public Overrides Sub posliEmailom()
        ' Passes the grid view itself, so the shared mail routine works from the rows as the grid
        ' presents them.
        frmMDIEcoSunMain.posliEmailomObject(Me.oAplikaciaWin, Me.GridView)
    End Sub
    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPivotOasis.ItemClick

        ' Works out the element type of the collection bound to the grid, not the type of the
        ' focused row.
        Dim typObjektu As Type = GlobalData.GetCollectionObjectType(Me.GridControl.MainView.DataSource)

        ' The pivot is not offered for rows whose collection type derives directly from
        ' XPObjectObneDor.
        If typObjektu.BaseType Is GetType(XPObjectObneDor) Then Exit Sub
        ' Works only on the focused row, and only when z_r1 holds a link. The pivot form is
        ' modeless and is not disposed here.
        Dim c As Integer = GridView.FocusedRowHandle
        Dim na As tOrganizacia = CType(Me.GridView.GetRow(c), tOrganizacia)

        If Not IsNothing(na) Then
            If Not String.IsNullOrEmpty(na.z_r1) Then
                Dim frm As New PivotOASIS(na, Me.oAplikaciaWin, Me.ADE)
                frm.Show()
            End If
        End If

    End Sub

    Private Sub BarButtonImportObratyPohladavky_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonImportObratyPohladavky.ItemClick

        ' The progress handler is attached only for the duration of the synchronous load. It is
        ' removed afterwards so the import object no longer points back to this panel, and the
        ' splash screen is closed last.
        Dim import As New ImportEkonDataOASIS(Me.ADE, ImportEkonDataOASIS.eAkoStart.zVnutra)
        AddHandler import.PriebehImportu, AddressOf PriebehImportuObratov
        import.NacitajObratPohladavkyOasis()
        RemoveHandler import.PriebehImportu, AddressOf PriebehImportuObratov
        AplikaciaWin.SplashClose(False)


    End Sub

    ''' <summary>
    ''' infoValue doubles as a command code. -6 shows a warning and -5 shows a notice, each with the
    ''' splash state switched before the message box and switched back after it. Any other value,
    ''' including 0 and positive counts, is forwarded to the progress display together with the
    ''' Cancel and Progress2 flags.
    ''' </summary>
    Public Sub PriebehImportuObratov(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)
        Select Case infoValue
            Case -6
                AplikaciaWin.SplashShownHiden(True)
                Info.Vystraha(info1, info2, info3)
                AplikaciaWin.SplashShownHiden(False)
            Case -5
                AplikaciaWin.SplashShownHiden(True)
                Info.Oznam(info1, info2, info3)
                AplikaciaWin.SplashShownHiden(False)
            Case Else
                AplikaciaWin.AktualizujProgress(info1, info2, info3, infoValue, Cancel, Progress2)
        End Select
    End Sub

    Private Sub BarButtonItem1_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        frmMDIEcoSunMain.ZobrazStromObjektu(Me, Me.oAplikaciaWin, Nothing, False)
    End Sub
    Private Sub uPanelGridOrganizacia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode() Then Exit Sub
        ' Builds the tree caption by inserting the organizations label into the Strom_0 format.
        NastavTreeBarItems(String.Format(My.Resources.Strom_0, EcoSun.Data.Konstanty.STR_Organizácie), 5)
    End Sub

    Private Sub BarButtonItemPrevodOrg_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrevodOrg.ItemClick
        ' Exits quietly when the focused handle yields no organization row, for example when the
        ' grid is empty.
        Dim riadkovyIndex As Integer = GridView.FocusedRowHandle
        Dim oObjekt As tOrganizacia = CType(GridView.GetRow(riadkovyIndex), tOrganizacia)
        If IsNothing(oObjekt) Then Exit Sub

        Dim newForm As New PrevodOrganizacie(Me, oObjekt, Me.oAplikaciaWin)

        newForm.ShowDialog()
        newForm.Dispose()

    End Sub

    Private Sub BarButtonFoaf_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles BarButtonFinstat.Disposed
        ' Clears the button's links when it is disposed, which detaches it from any bars still
        ' showing it.
        CType(sender, DevExpress.XtraBars.BarButtonItem).Links.Clear()
    End Sub
    Private Sub BarButtonFoaf_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonFinstat.ItemClick
        ' The CType passes Nothing through when no row is focused.
        SpolFunES.UkazFinstat(CType(Me.FocusedObject, tOrganizacia))
    End Sub

    Private Sub uPanelGridOrganizacia_RefreshChildData() Handles Me.RefreshChildData

        ' Assumes the panel sits on a bXtraForm. Otherwise the cast throws. With the Brarotor
        ' flag, the empty area, the rows and the even rows all turn LightSteelBlue.
        If CType((CType(Me.ParentForm, ObneDor.Fw.Win.bXtraForm).AplikaciaWin.AplikaciaData), ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Brarotor Then
            Me.GridView.Appearance.Empty.BackColor = System.Drawing.Color.LightSteelBlue
            Me.GridView.Appearance.Row.BackColor = System.Drawing.Color.LightSteelBlue
            Me.GridView.Appearance.EvenRow.BackColor = System.Drawing.Color.LightSteelBlue
        End If
    End Sub

    Private Sub BarButtonItemLicencie_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLicencie.ItemClick

        If Me.FocusedObject Is Nothing Then Exit Sub
        ' Opens the licence grid filtered by the Oid of the focused organization.
        MostikyWinEcosun.Instance.MostikEsw.OtvorGridLicencieOrganizacie(Me.oAplikaciaWin, Me.FocusedObject.Oid)

    End Sub

    Private Sub BarButtonItemWebUdaje_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemWebUdaje.ItemClick
        UrobWebId()
    End Sub

    ''' <summary>
    ''' Runs in three steps, ask, connect, then import. It stops at the first refusal or failure and
    ''' shows strChyba as the detail text. The grid is refreshed only when all three steps succeed.
    ''' </summary>
    Private Sub BarButtonItemAktualizovatMSSQL_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktualizovatMSSQL.ItemClick

        Dim strChyba As String = String.Empty
        If Not Info.Yn(My.Resources.Resources.Pro_uPanelGridOrganizacia_ImportovatObchodnychPartnerovZMSSQLSoftipU) Then
            Return
        End If

        Dim import As New AldeRixImportOrganizaciiMSSQL(CType(Me.oAplikaciaWin, AplikaciaWinEcoSun), True)

        If Not import.Pripojenie(strChyba) Then
            Info.Zakaz(My.Resources.Resources.Pro_uPanelGridOrganizacia_ChybaPripojeniaKMSSQL, String.Empty, strChyba)
            Return
        End If

        If Not import.Spust(strChyba) Then
            Info.Zakaz(My.Resources.Resources.Pro_uPanelGridOrganizacia_ChybaAktualizaciePartnerovZMSSQL, String.Empty, strChyba)
            Return
        End If

        Me.RefreshGrid()


    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktualizovatzVFP.ItemClick

        ' The AldeRix flag is read again on each click, so the import that runs matches the
        ' caption set in PoInit.
        If Me.oAplikaciaData.SpolocneAppData.AldeRix Then
            ImportOrganizaciiZoSoftipu()
            Return
        End If

        ImportOrganizaciizVFP()
    End Sub
    Private Sub ImportOrganizaciiZoSoftipu()
        If Not Info.Yn(My.Resources.Resources.Pro_uPanelGridOrganizacia_ImportovatObchodnychPartnerovZoSoftipU) Then
            Return
        End If


        ' After the user confirms, the import runs in full and the grid is then refreshed whatever
        ' the import result.
        Dim import As New AldeRixImportOrganizacii(Me.oAplikaciaWin)
        import.ImportujOrganizacie()
        Me.RefreshGrid()
    End Sub

    ''' <summary>
    ''' Updates only the focused organization, from the VFP folder in the global settings. It needs
    ''' the path, a focused row and a z_r1 link, and each missing one ends with a warning before any
    ''' import work begins.
    ''' </summary>
    Private Sub ImportOrganizaciizVFP()
        Dim cesta As String = CType(Me.oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VfpEcoSunAdresar

        If String.IsNullOrEmpty(cesta) Then
            Info.Vystraha(My.Resources.Resources.Nemam_cestu_na_import_z_VFP_Ec)
            Return
        End If

        Dim aktOrganizacia As tOrganizacia = CType(FocusedObject, tOrganizacia)
        If aktOrganizacia Is Nothing Then
            Info.Vystraha(My.Resources.Resources.Vyberte_organizáciu)
            Return
        End If

        If String.IsNullOrEmpty(aktOrganizacia.z_r1) Then
            Info.Vystraha(My.Resources.Resources.Táto_organizácia_z_nemá_väzbu_, aktOrganizacia.Nazov, aktOrganizacia.z_r1)
            Return
        End If

        ' The formatted organization label is reused in the wait-screen text and in the final
        ' result message.
        Dim akt As String = String.Format(My.Resources.Pro_uPanelGridOrganizacia_Organizacia0, aktOrganizacia.Nazov)


        SpolFun.WaitForStartApp(True, My.Resources.Aktualizujem & akt, "ČP", Nothing, Nothing, False)


        Dim parametre As New ImportVfp.ImportVfpEcosunParametre
        parametre.Cesta = cesta

        Dim import As New ImportVfpEcosun(Me.ADE, parametre)

        ' The call order matters. Inicializuj comes before the import call, and KoniecImportu and
        ' Dispose come after it, both before the wait screen closes.
        import.Inicializuj()

        ' Runs the OasisDododAkt mode restricted to this organization's z_r1 value. The Boolean
        ' result selects the success or failure message below.
        Dim res As Boolean = import.DbfImportDodod(ImportVfpEcosun.ImportModeDdod.OasisDododAkt, aktOrganizacia.z_r1, False)
        import.KoniecImportu()
        import.Dispose()
        import = Nothing

        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        If res Then
            Info.Oznam(My.Resources.Resources.Aktualizovaná & akt)
        Else
            Info.Vystraha(My.Resources.Resources.Neaktualizovaná & akt)
        End If


    End Sub

    ''' <summary>
    ''' Opens a modeless grid of cases in which the focused organization is a participant.
    ''' </summary>
    Private Sub BarButtonItemPripadyAkoUcastnik_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPripadyAkoUcastnik.ItemClick
        Dim Organizacia As tOrganizacia = CType(Me.GridView.GetRow(Me.GridView.FocusedRowHandle), tOrganizacia)
        If Not Organizacia Is Nothing Then
            Dim newForm As New GridPripadAkoUcastnik(Organizacia, Me.oAplikaciaWin)
            newForm.Show()
        End If
    End Sub


    ''' <summary>
    ''' Keeps the item positions collected while the Cinnosti filter popup is being filled.
    ''' </summary>
    Private Property checkItems As List(Of Integer)
        Get
            Return m_checkItems
        End Get
        Set(value As List(Of Integer))
            m_checkItems = value
        End Set
    End Property

    ''' <summary>
    ''' Returns list with index appended when the active filter is a function criterion with a
    ''' constant operand equal to value. Any other filter shape leaves list unchanged. For example,
    ''' if the filter's operands include a certain activity name and that name is the third popup
    ''' item, 3 is added.
    ''' </summary>
    Private Function BuildCriteriaFromDictionary(ByVal value As String, ByVal index As Integer, ByVal list As List(Of Integer)) As List(Of Integer)

        If GridView.ActiveFilterCriteria Is Nothing Then Return list

        Dim c1 As Object = TryCast(GridView.ActiveFilterCriteria, DevExpress.Data.Filtering.FunctionOperator)
        If c1 Is Nothing Then
            Return list
        End If


        ' Only direct OperandValue operands are checked. Nested criteria are not searched.
        For Each op As DevExpress.Data.Filtering.CriteriaOperator In DirectCast(GridView.ActiveFilterCriteria, DevExpress.Data.Filtering.FunctionOperator).Operands
            If (TypeOf op Is DevExpress.Data.Filtering.OperandValue) Then
                If (DirectCast(op, DevExpress.Data.Filtering.OperandValue).Value = value) Then
                    list.Add(index)
                End If
            End If
        Next
        Return list
    End Function
    ''' <summary>
    ''' Acts only for the Cinnosti column and rebuilds the popup from the editor's items instead of
    ''' the default distinct values.
    ''' </summary>
    Private Sub GridView_ShowFilterPopupCheckedListBox(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FilterPopupCheckedListBoxEventArgs)
        If e.Column.FieldName <> "Cinnosti" Then
            Return
        End If


        e.CheckedComboBox.Items.Clear()
        Dim list As List(Of Integer) = New List(Of Integer)()

        For Each currentItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem In Me.RepositoryCheckedComboBox.Items
            ' Display text and filter value are both the activity name.
            e.CheckedComboBox.Items.Add(New DevExpress.XtraGrid.Views.Grid.FilterItem((currentItem.Value).ToString(), currentItem.Value))
            ' Items.Count is read after the Add, so the index recorded is the 1-based position of
            ' the item just added.
            list = BuildCriteriaFromDictionary((currentItem.Value).ToString(), e.CheckedComboBox.Items.Count, list)
        Next

        Me.checkItems = list
    End Sub

End Class

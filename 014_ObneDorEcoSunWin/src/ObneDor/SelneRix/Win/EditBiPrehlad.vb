Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Spreadsheet
Imports ObneDor.Fw.Win
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.Spreadsheet.Charts
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports ObneDor.SelneRix.Data
Imports DevExpress.Sparkline
Imports DevExpress.XtraReports.UI
Imports System.Windows.Forms.ToolTip
Imports DevExpress.XtraCharts
Imports ObneDor
Imports DevExpress.Utils
Imports DevExpress.Xpo
Namespace Global.ObneDor.EcoSun.Win
Partial Public Class EditBiPrehlad
    Inherits ObneDor.Fw.Win._frmEditDetail


#Region "Premenne a objekty"
#End Region

#Region "Init a Load"

    Private Sub InitRocna()
        ' Whether fiscal-year selection applies depends on the report's table class.
        JeRocna = EditObjectBiPrehlad.Uow.AplikaciaDataSelneRix.SpolocneAppData.JeRocna(EditObjectBiPrehlad.Uow.GetClassInfo(EditObjectBiPrehlad.DajTypTabulky))
        If JeRocna Then
            Dim cr As New XPCollectionSun(Of ObneDor.SelneRix.Data.tUctovnyRok)(EditUnitOfWork)
            Dim sorting As New SortingCollection
            ' Years are listed in descending order of Nazov.
            sorting.Add(New DevExpress.Xpo.SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Descending))
            cr.Sorting = sorting
            BindCheckedComboBox(BCheckedComboBoxEditRoky, cr, "Roky", "Nazov", "Roky")
            ' The prompt appears when no year is checked and names AplikaciaData.Rok.
            Me.BCheckedComboBoxEditRoky.Properties.NullValuePrompt = String.Format(My.Resources.BiAktualnyRok, AplikaciaData.Rok)
        End If
    End Sub

    Private Sub EditBiPrehlad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Return
        ' The alternate captions apply only when the RALRAREX or Zaldera flag is set.
        If DirectCast(AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.RALRAREX Or DirectCast(AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Zaldera Then
            Me.BarButtonItemBiPivotTable.Caption = My.Resources.BiGrafickeZobrazenie
            Me.BarButtonItemBiPivotTable.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
            Me.BarButtonItemBiDashboard.Caption = My.Resources.BiUkazovatele
            Me.BarButtonItemBiDashboard.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph

        End If
        ' SQL mode and visibility are set before the parameter panel is initialised.
        NastavEditSQL()
        NastavParametre()

    End Sub

    Private Sub InitParametre()
        If Not EditObjectBiPrehlad.Definicia.Parametre Then Return
        If Me.EditObjectBiPrehlad.Typ = eBiPrehlady.FENREVELRocne Or Me.EditObjectBiPrehlad.Typ = eBiPrehlady.OASJFVpVp Or Me.EditObjectBiPrehlad.Typ = eBiPrehlady.OASJFVpPv Then
            uPanelParametre = New uPanelBiParametreFenrevel2
            CreateLayoutItemPanel(uPanelParametre)
        End If

    End Sub

    Private Function CreateLayoutItemPanel(ByVal ctrl As Control) As DevExpress.XtraLayout.LayoutControlItem
        ' The layout item takes the control's name with the "Lay" prefix. Its label is hidden and
        ' the control fills the item.
        Dim lay As DevExpress.XtraLayout.LayoutControlItem = Me.grpParametre.AddItem(ctrl.Name, ctrl)
        lay.Text = ctrl.Name
        lay.Name = "Lay" & ctrl.Name
        lay.FillControlToClientArea = True
        lay.TextVisible = False
        Return lay
    End Function

    ''' <summary>
    ''' Requires uPanelParametre to have been created by InitParametre. InitParametre creates it
    ''' only for FENREVELRocne, OASJFVpVp and OASJFVpPv.
    ''' </summary>
    Private Sub NastavParametre()
        If EditObjectBiPrehlad.Definicia.Parametre Then
            uPanelParametre.Inicializacia(Me)
        End If
    End Sub

    Private Sub InitFilter()
        Me.FilterEditorControl1.SourceControl = Me.GridControlNahlad
        ' The editor's FilterString is written to the collection's Filter on every change, not
        ' only on validation.
        Me.FilterEditorControl1.DataBindings.Add(New System.Windows.Forms.Binding("FilterString", Me.EditCollection, "Filter", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        ' The grid starts with the filter saved on the object.
        Me.GridViewNahlad.ActiveFilterString = Me.EditObjectBiPrehlad.Filter
    End Sub

    Private Sub InitNahlad()
        ' The collection and its unit of work are created once and reused. Later calls only
        ' rebuild the grid columns.
        If colNahlad Is Nothing Then
            Dim uow As New UnitOfWorkSelneRix(Me.AplikaciaData)
            colNahlad = New XPServerCollectionSourceSun(uow, Me.EditObjectBiPrehlad.DajTypTabulky)
            ' The preview collection starts with an always-false fixed filter, so binding the grid
            ' runs no query and shows no rows. Rows are loaded only after btnNahlad_Click clears
            ' this filter.
            colNahlad.FixedFilterCriteria = CriteriaOperator.Parse("false")
        End If
        ' Columns are cleared before being re-added, so repeated calls do not duplicate them.
        Me.GridViewNahlad.Columns.Clear()

        For Each s As tStlpec In Me.EditObjectBiPrehlad.Stlpce
            NacitanieStlpcov.AddColumn(Me.GridViewNahlad, s, False, True, False, False, Me.EditObjectBiPrehlad.DajClassInfoTabulky.FindMember(s.Stlpec), Nothing)
        Next
        Me.GridViewNahlad.BestFitColumns()
        Me.GridControlNahlad.DataSource = colNahlad
    End Sub

    Private Sub PredEditForm_PredEditFormCreate(ByVal EditMod As EditMod, ByRef nespusti As Boolean) Handles UPanelGridStlpce1.PredEditForm
        If EditMod = 0 Then Me.OtvorStromStlpcov()
        ' nespusti is set for every EditMod, not just 0. The preview columns are rebuilt
        ' afterwards even if the dialog was cancelled.
        nespusti = True
        InitNahlad()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

#End Region

#Region "Spracovanie udalosti"

    Private Sub OtvorStromStlpcov()
        DoInitNahlad = False
        oStlpceHelper.CommitUow = False
        If oStlpceHelper.DefinovanieStlpcovForm(True, Nothing) = DialogResult.OK Then
            ' The column list is copied back only on OK. Cancelling keeps the previous columns.
            EditObjectBiPrehlad.ZoznamStlpcov = oStlpceHelper.ZoznamStlpcov
        End If
        DoInitNahlad = True

    End Sub
    ''' <summary>
    ''' The filter editor and the grid push their criteria to each other. The object is marked as
    ''' manually changed only after load, so the initial filter setup does not count as a user edit.
    ''' </summary>
    Private Sub FilterEditorControl1_FilterChanged(sender As Object, e As DevExpress.XtraEditors.FilterChangedEventArgs) Handles FilterEditorControl1.FilterChanged
        Me.GridViewNahlad.ActiveFilterCriteria = Me.FilterEditorControl1.FilterCriteria
        If Me.Loaded Then Me.EditObjectBiPrehlad.MaZmenyManualne = True
    End Sub

    ''' <summary>
    ''' This is the grid-to-editor half of the filter sync. The same after-load rule applies.
    ''' </summary>
    Private Sub GridViewNahlad_ColumnFilterChanged(sender As Object, e As EventArgs) Handles GridViewNahlad.ColumnFilterChanged
        Me.FilterEditorControl1.FilterCriteria = Me.GridViewNahlad.ActiveFilterCriteria
        If Me.Loaded Then Me.EditObjectBiPrehlad.MaZmenyManualne = True
    End Sub

    Private Sub btnNahlad_Click(sender As Object, e As EventArgs) Handles btnNahlad.Click
        ' Clearing the fixed filter is what lets the preview fetch rows. Reassigning the data
        ' source makes the grid pick up the change.
        colNahlad.FixedFilterCriteria = Nothing
        Me.GridControlNahlad.DataSource = Me.colNahlad
    End Sub

    Private Sub BTextEditExcelSubor_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTextEditExcelSubor.ButtonClick
        Dim SaveFileDialog1 As New System.Windows.Forms.SaveFileDialog
        SaveFileDialog1.Filter = My.Resources.BiExcelFilterSuborov
        SaveFileDialog1.Title = My.Resources.BiVybratExcelSubor
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.DefaultExt = "xlsx"
        ' The suggested file name comes from Postfix, and the dialog starts in the BI directory.
        ' Only the chosen path is stored. Nothing is written here, and cancelling keeps the
        ' previous value.
        SaveFileDialog1.FileName = EditObjectBiPrehlad.Postfix
        SaveFileDialog1.InitialDirectory = AplikaciaData.Cesty.BIDir
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            Me.BTextEditExcelSubor.EditValue = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub BTextEditCsvSubor_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditCSVsubor.ButtonClick
        Dim SaveFileDialog1 As New System.Windows.Forms.SaveFileDialog
        SaveFileDialog1.Filter = My.Resources.BiCsvFilterSuborov
        SaveFileDialog1.Title = My.Resources.BiVybratCsvSubor
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.DefaultExt = "csv"
        SaveFileDialog1.FileName = EditObjectBiPrehlad.Postfix
        SaveFileDialog1.InitialDirectory = AplikaciaData.Cesty.BIDir
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            Me.BButtonEditCSVsubor.EditValue = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub BTextEditXmlSubor_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditXMLsubor.ButtonClick
        Dim SaveFileDialog1 As New System.Windows.Forms.SaveFileDialog
        SaveFileDialog1.Filter = My.Resources.BiXmlFilterSuborov
        SaveFileDialog1.Title = My.Resources.BiVybratXmlSubor
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.DefaultExt = "xml"
        SaveFileDialog1.FileName = EditObjectBiPrehlad.Postfix
        SaveFileDialog1.InitialDirectory = AplikaciaData.Cesty.BIDir
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            Me.BButtonEditXMLsubor.EditValue = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub colStlpce_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles colStlpce.ListChanged
        Dim Update As Boolean
        Update = False
        ' Any list change, not only a deletion, marks the collection as changed.
        EditObjectBiPrehlad.ZmenenaCollection = True
        If e.ListChangedType = ListChangedType.ItemDeleted Then
            If Update And DoInitNahlad Then InitNahlad()
        End If
    End Sub

    Private Sub BarButtonItemBiExcelKT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBiExcelKT.ItemClick
        oBiHelperWin.SpustiExcelPivot(eBiExcelFunkcia.DefaultPodlaVlastDef, False, "")
    End Sub

    Private Sub BarButtonItemExcelAktualizujBezPrehladu_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExcelAktualizujBezPrehladu.ItemClick
        oBiHelperWin.SpustiExcelPivot(eBiExcelFunkcia.AktualizujBezPrehladu, False, "")
    End Sub

    Private Sub BarButtonItemExcelDefault_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExcelDefault.ItemClick
        oBiHelperWin.SpustiExcelPivot(eBiExcelFunkcia.OtvorVExceli, False, "")
    End Sub

    Private Sub BarButtonItemBiPivotTable_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBiPivotTable.ItemClick
        oBiHelperWin.ZobrazPivot()
    End Sub

    Private Sub BarButtonItemBiDashboard_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBiDashboard.ItemClick
        oBiHelperWin.ZobrazDashboard()
    End Sub

    Private Sub BarButtonItemBiRawData_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBiRawData.ItemClick
        oBiHelperWin.ZobrazSQLRawData()
    End Sub

    Private Sub BarButtonItemBiCSV_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBiCSV.ItemClick
        oBiHelperWin.VytvorCSV(True)
    End Sub

    Private Sub BarButtonItemBiSQL_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBiSQL.ItemClick
        oBiHelperWin.ZobrazSQLSelect()
    End Sub

    Private Sub BarButtonItemRPT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRPT.ItemClick
        oBiHelperWin.VytlacRpt()
    End Sub

    Private Sub BarButtonItemExcelDx_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExcelDx.ItemClick
        oBiHelperWin.VyrobSimpleXls()
    End Sub

    Private Sub BarButtonItemBi2Xml_ItemClick_1(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBi2Xml.ItemClick
        oBiHelperWin.VytvorXML(True)
    End Sub

    Private Sub BSimpleButtonObnovitSQL_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObnovitSQL.Click
        ' This refresh uses DajSQLCommand, while seeding an empty expression uses
        ' DajSQLCommandInternal.
        Me.BMemoEditSQL.Text = EditObjectBiPrehlad.DajSQLCommand(False)
    End Sub

    Private Sub NastavEditSQL()
        ' In SQL mode the memo is bound to SQLvyraz. An empty expression is seeded with the
        ' generated command, so the user edits a working query instead of a blank one.
        If EditSQL Then
            BMemoEditSQL.DataBindings.Clear()
            BindXpoTextEdit(Me.BMemoEditSQL, "SQLvyraz")
            If Me.EditObjectBiPrehlad.SQLvyraz.IsEmpty Then Me.BMemoEditSQL.Text = EditObjectBiPrehlad.DajSQLCommandInternal(False)
            Me.BMemoEditSQL.ReadOnly = False
            Me.BarButtonItemBiSQL.Enabled = False
            Me.grpStlpce.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.grpFilter.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.grpNahlad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlItem5.ContentVisible = False
            Me.BCheckedComboBoxEditRoky.Enabled = False
        Else
            Me.BMemoEditSQL.DataBindings.Clear()
            ' Leaving SQL mode clears SQLvyraz on the object, so hand-written SQL is discarded,
            ' not kept for later.
            Me.EditObjectBiPrehlad.SQLvyraz = String.Empty
            Me.BMemoEditSQL.Text = String.Empty
            Me.BMemoEditSQL.ReadOnly = True
            Me.BarButtonItemBiSQL.Enabled = True
            Me.grpStlpce.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.grpFilter.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.grpNahlad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.LayoutControlItem5.ContentVisible = True
            Me.BCheckedComboBoxEditRoky.Enabled = True
        End If
        ' The parameter group is only ever hidden here, never shown.
        If Not EditObjectBiPrehlad.Definicia.Parametre Then
            Me.grpParametre.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' This block runs after the SQL-mode block and overrides it. For PlanYerazdrCrHpCzk, the
        ' SQL button and column, filter and preview groups stay off whatever the SQL mode is.
        ' Otherwise the year selector is decided only by JeRocna, whatever the SQL branch set
        ' above.
        If Me.EditObjectBiPrehlad.Typ = eBiPrehlady.PlanYerazdrCrHpCzk Then
            Me.BarButtonItemBiPivotTable.Enabled = False
            Me.BarButtonItemBiRawData.Enabled = False
            Me.BarButtonItemBiSQL.Enabled = False
            Me.BCheckEditView.Enabled = False
            Me.grpStlpce.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.grpFilter.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.grpNahlad.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.grpSQL.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.grpZdruzene.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.laySQLview.ContentVisible = False
            Me.LayoutControlItem5.ContentVisible = False
            Me.BCheckedComboBoxEditRoky.Enabled = False
        Else
            If JeRocna Then
                Me.LayoutControlItem5.ContentVisible = True
                Me.BCheckedComboBoxEditRoky.Enabled = True

            Else
                Me.LayoutControlItem5.ContentVisible = False
                Me.BCheckedComboBoxEditRoky.Enabled = False

            End If
            Me.grpZdruzene.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Public Delegate Sub DelegCheckedChanged()
    Private Sub BCheckEditEditSQL_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditEditSQL.CheckedChanged

        If Me.Loaded Then
            ' NastavEditSQL is deferred until this CheckedChanged handler has returned. During
            ' load it is not queued here, because the Load handler calls it directly.
            Me.BeginInvoke(New DelegCheckedChanged(AddressOf NastavEditSQL))
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExcelParametre.ItemClick
        Me.oBiHelperWin.SpustiExcelPivot(eBiExcelFunkcia.OtvorPreParametre, False, "")
    End Sub

    Private Sub BarButtonItemUlozitDoSDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUlozitDoSDF.ItemClick
        ' Only failure is reported. A successful save gives no message.
        If Info.Yn(My.Resources.BiUlozitStlpceSdfOtazka) Then
            Using oXP As New SpravaDefaultDatabazy(AplikaciaData)
                Dim vysledok As Boolean = oXP.UlozDoSDF(Me.oStlpceHelper.TypNacitavanehoObjektu.ToString, Me.oStlpceHelper.oPanel.StlpcePostFix, Me.oStlpceHelper.oPanel.Oid)
                If vysledok Then
                Else
                    Info.Oznam(My.Resources.BiUlozenieSdfZlyhalo)
                End If
            End Using
        End If
    End Sub
#End Region
#Region "Spustenie, nahlad"

    Private Sub BarButtonReportToPdf_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonReportToPdf.ItemClick
        oBiHelperWin.VytlacRptPdf()
    End Sub

    Private Sub InitLicencie()
        ' The licence count check runs only when Licencie.Nove24 is set.
        If Licencie.Nove24 Then AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(ObneDor.SelneRix.Data.tBiPrehlad), "AppBILimit", Me, "AppBIDemo", 1, Nothing)
    End Sub


#End Region


End Class
End Namespace

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelGridKomisPredaj
    Inherits ObneDor.Fw.Win.uPanelGrid

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridKomisPredaj))
        Me.BarFilter = New DevExpress.XtraBars.Bar()
        Me.BarEditItemDodavatel = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckedComboBoxEditDodavatel = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.BarEditItemObdobie = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxObdobie = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemInternePohyby = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEditIP = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemComboBoxPohyb = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarExport = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemExportXLS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDateIntervalFilter = New DevExpress.XtraBars.Bar()
        Me.BarEditItemDatumOd = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEditOd = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarEditItemDatumDo = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEditDo = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEditDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxPohyb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEditOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEditOd.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEditDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEditDo.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarFilter, Me.BarExport, Me.BarDateIntervalFilter})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemDodavatel, Me.BarButtonItemExportXLS, Me.BarEditItemObdobie, Me.BarEditItemDatumOd, Me.BarEditItemDatumDo, Me.BarEditItemInternePohyby})
        Me.BarManagerGrid.MaxItemId = 113
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckedComboBoxEditDodavatel, Me.RepositoryItemComboBoxObdobie, Me.RepositoryItemDateEditOd, Me.RepositoryItemDateEditDo, Me.RepositoryItemComboBoxPohyb, Me.RepositoryItemCheckEditIP})
        '
        'BarHlavny
        '
        Me.BarHlavny.DockRow = 0
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawBorder = False
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarStatic
        '
        Me.BarStatic.OptionsBar.AllowQuickCustomization = False
        Me.BarStatic.OptionsBar.DrawBorder = False
        Me.BarStatic.OptionsBar.DrawDragBorder = False
        Me.BarStatic.OptionsBar.UseWholeRow = True
        '
        'GridControl
        '
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridControl.EmbeddedNavigator.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GridControl.EmbeddedNavigator.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.Center
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Me.GridControl.Location = New System.Drawing.Point(0, 125)
        Me.GridControl.Size = New System.Drawing.Size(948, 263)
        '
        'BarButtonItemPohladyUlozitAktualny
        '
        Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPohladyUlozitAktualny.ImageOptions.Image"), System.Drawing.Image)
        '
        'Bar2
        '
        Me.Bar2.DockRow = 1
        '
        'BarSubItemTlac
        '
        Me.BarSubItemTlac.ImageOptions.Image = CType(resources.GetObject("BarSubItemTlac.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemVyber1
        '
        Me.BarButtonItemVyber1.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVyber1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVyber1.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarButtonItemVyber1.ItemAppearance.Normal.Options.UseFont = True
        '
        'BarSubItemZaznam
        '
        Me.BarSubItemZaznam.ImageOptions.Image = CType(resources.GetObject("BarSubItemZaznam.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemTabulka
        '
        Me.BarSubItemTabulka.ImageOptions.Image = CType(resources.GetObject("BarSubItemTabulka.ImageOptions.Image"), System.Drawing.Image)
        '
        'GridView
        '
        Me.GridView.OptionsHint.ShowCellHints = False
        Me.GridView.OptionsHint.ShowFooterHints = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'BarSubItemDalsie
        '
        Me.BarSubItemDalsie.ImageOptions.Image = CType(resources.GetObject("BarSubItemDalsie.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemVymaz
        '
        Me.BarButtonItemVymaz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVymaz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemRefresh
        '
        Me.BarButtonItemRefresh.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRefresh.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarCheckItemFilter
        '
        Me.BarCheckItemFilter.ImageOptions.Image = CType(resources.GetObject("BarCheckItemFilter.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemFind
        '
        Me.BarButtonItemFind.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFind.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOprava
        '
        Me.BarButtonItemOprava.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOprava.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemPivot
        '
        Me.BarButtonItemPivot.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPivot.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemExportExcel
        '
        Me.BarButtonItemExportExcel.ImageOptions.Image = CType(resources.GetObject("BarButtonItemExportExcel.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemHromadnaZmena
        '
        Me.BarButtonItemHromadnaZmena.ImageOptions.Image = CType(resources.GetObject("BarButtonItemHromadnaZmena.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemMail
        '
        Me.BarButtonItemMail.ImageOptions.Image = CType(resources.GetObject("BarButtonItemMail.ImageOptions.Image"), System.Drawing.Image)
        '
        'barButtonItemCriteriaSetting
        '
        Me.barButtonItemCriteriaSetting.ImageOptions.Image = CType(resources.GetObject("barButtonItemCriteriaSetting.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemVlastnik
        '
        Me.BarButtonItemVlastnik.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVlastnik.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemPrehladDatSnap
        '
        Me.BarButtonItemPrehladDatSnap.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrehladDatSnap.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemDash
        '
        Me.BarButtonItemDash.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDash.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDash.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDash.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarButtonItemKategorie
        '
        Me.BarButtonItemKategorie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemKategorie.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemNastavenia
        '
        Me.BarButtonItemNastavenia.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNastavenia.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNastavenia.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemNastavenia.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'barEditItemSposob1
        '
        Me.barEditItemSposob1.ImageOptions.Image = CType(resources.GetObject("barEditItemSposob1.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFunkcieBase
        '
        Me.BarSubItemFunkcieBase.ImageOptions.Image = CType(resources.GetObject("BarSubItemFunkcieBase.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemFunkcieBase.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemFunkcieBase.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarCheckItemQuickSearch
        '
        Me.BarCheckItemQuickSearch.ImageOptions.Image = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckItemQuickSearch.ImageOptions.LargeImage = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarSubItemServisneNastroje
        '
        Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarFilter
        '
        Me.BarFilter.BarName = "Custom 6"
        Me.BarFilter.DockCol = 0
        Me.BarFilter.DockRow = 2
        Me.BarFilter.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarFilter.FloatLocation = New System.Drawing.Point(65, 209)
        Me.BarFilter.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarEditItemDodavatel, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarEditItemObdobie, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.Width), DevExpress.XtraBars.BarLinkUserDefines), Me.BarEditItemInternePohyby, "", False, True, True, 20, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarFilter.Text = "Custom 6"
        '
        'BarEditItemDodavatel
        '
        Me.BarEditItemDodavatel.Caption = "Dodávateľ"
        Me.BarEditItemDodavatel.CaptionAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BarEditItemDodavatel.Edit = Me.RepositoryItemCheckedComboBoxEditDodavatel
        Me.BarEditItemDodavatel.Id = 105
        Me.BarEditItemDodavatel.Name = "BarEditItemDodavatel"
        Me.BarEditItemDodavatel.Size = New System.Drawing.Size(250, 0)
        '
        'RepositoryItemCheckedComboBoxEditDodavatel
        '
        Me.RepositoryItemCheckedComboBoxEditDodavatel.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEditDodavatel.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEditDodavatel.Name = "RepositoryItemCheckedComboBoxEditDodavatel"
        Me.RepositoryItemCheckedComboBoxEditDodavatel.SeparatorChar = ";"c
        '
        'BarEditItemObdobie
        '
        Me.BarEditItemObdobie.Caption = "Obdobie"
        Me.BarEditItemObdobie.Edit = Me.RepositoryItemComboBoxObdobie
        Me.BarEditItemObdobie.Id = 107
        Me.BarEditItemObdobie.Name = "BarEditItemObdobie"
        Me.BarEditItemObdobie.Size = New System.Drawing.Size(150, 0)
        '
        'RepositoryItemComboBoxObdobie
        '
        Me.RepositoryItemComboBoxObdobie.AutoHeight = False
        Me.RepositoryItemComboBoxObdobie.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxObdobie.Name = "RepositoryItemComboBoxObdobie"
        '
        'BarEditItemInternePohyby
        '
        Me.BarEditItemInternePohyby.Caption = "Zahrnúť interné pohyby"
        Me.BarEditItemInternePohyby.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BarEditItemInternePohyby.Edit = Me.RepositoryItemCheckEditIP
        Me.BarEditItemInternePohyby.EditValue = "False"
        Me.BarEditItemInternePohyby.Id = 112
        Me.BarEditItemInternePohyby.Name = "BarEditItemInternePohyby"
        '
        'RepositoryItemCheckEditIP
        '
        Me.RepositoryItemCheckEditIP.AutoHeight = False
        Me.RepositoryItemCheckEditIP.Name = "RepositoryItemCheckEditIP"
        Me.RepositoryItemCheckEditIP.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'RepositoryItemComboBoxPohyb
        '
        Me.RepositoryItemComboBoxPohyb.AutoHeight = False
        Me.RepositoryItemComboBoxPohyb.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxPohyb.Name = "RepositoryItemComboBoxPohyb"
        '
        'BarExport
        '
        Me.BarExport.BarName = "Custom 7"
        Me.BarExport.DockCol = 1
        Me.BarExport.DockRow = 2
        Me.BarExport.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarExport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemExportXLS, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarExport.Offset = 441
        Me.BarExport.Text = "Custom 7"
        Me.BarExport.Visible = False
        '
        'BarButtonItemExportXLS
        '
        Me.BarButtonItemExportXLS.Caption = "Export do XLS"
        Me.BarButtonItemExportXLS.Id = 106
        Me.BarButtonItemExportXLS.ImageOptions.Image = CType(resources.GetObject("BarButtonItemExportXLS.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemExportXLS.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemExportXLS.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemExportXLS.Name = "BarButtonItemExportXLS"
        '
        'BarDateIntervalFilter
        '
        Me.BarDateIntervalFilter.BarName = "Custom 8"
        Me.BarDateIntervalFilter.DockCol = 0
        Me.BarDateIntervalFilter.DockRow = 3
        Me.BarDateIntervalFilter.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarDateIntervalFilter.FloatLocation = New System.Drawing.Point(604, 209)
        Me.BarDateIntervalFilter.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarEditItemDatumOd, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarEditItemDatumDo, DevExpress.XtraBars.BarItemPaintStyle.Caption)})
        Me.BarDateIntervalFilter.Offset = 279
        Me.BarDateIntervalFilter.Text = "Custom 8"
        Me.BarDateIntervalFilter.Visible = False
        '
        'BarEditItemDatumOd
        '
        Me.BarEditItemDatumOd.Caption = "Od"
        Me.BarEditItemDatumOd.Edit = Me.RepositoryItemDateEditOd
        Me.BarEditItemDatumOd.Id = 108
        Me.BarEditItemDatumOd.Name = "BarEditItemDatumOd"
        Me.BarEditItemDatumOd.Size = New System.Drawing.Size(120, 0)
        '
        'RepositoryItemDateEditOd
        '
        Me.RepositoryItemDateEditOd.AutoHeight = False
        Me.RepositoryItemDateEditOd.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEditOd.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEditOd.Name = "RepositoryItemDateEditOd"
        '
        'BarEditItemDatumDo
        '
        Me.BarEditItemDatumDo.Caption = "Do"
        Me.BarEditItemDatumDo.Edit = Me.RepositoryItemDateEditDo
        Me.BarEditItemDatumDo.Id = 109
        Me.BarEditItemDatumDo.Name = "BarEditItemDatumDo"
        Me.BarEditItemDatumDo.Size = New System.Drawing.Size(120, 0)
        '
        'RepositoryItemDateEditDo
        '
        Me.RepositoryItemDateEditDo.AutoHeight = False
        Me.RepositoryItemDateEditDo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEditDo.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEditDo.Name = "RepositoryItemDateEditDo"
        '
        'uPanelGridKomisPredaj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uPanelGridKomisPredaj"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEditDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxPohyb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEditOd.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEditOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEditDo.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEditDo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarFilter As DevExpress.XtraBars.Bar
    Friend WithEvents BarEditItemDodavatel As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckedComboBoxEditDodavatel As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents BarExport As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemExportXLS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemObdobie As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxObdobie As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarDateIntervalFilter As DevExpress.XtraBars.Bar
    Friend WithEvents BarEditItemDatumOd As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEditOd As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarEditItemDatumDo As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEditDo As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemComboBoxPohyb As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarEditItemInternePohyby As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEditIP As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
End Class
End Namespace

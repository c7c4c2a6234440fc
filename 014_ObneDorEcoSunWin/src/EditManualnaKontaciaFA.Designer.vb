<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditManualnaKontaciaFA
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            UvolniData()
            If (components IsNot Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        bLayout = New ObneDor.Fw.Win.bLayoutControl()
        Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        BarManagerAkcie = New ObneDor.Fw.Win.bBarManager(components)
        BarAkcie = New DevExpress.XtraBars.Bar()
        bToolbarKontacia = New DevExpress.XtraBars.StandaloneBarDockControl()
        layAkcie = New ObneDor.Fw.Win.bLayoutControlItem()
        spodnyPriestor = New DevExpress.XtraLayout.EmptySpaceItem()
        bStav = New ObneDor.Fw.Win.bLabelControl()
        bDovod = New ObneDor.Fw.Win.bTextEdit()
        bRozdiely = New ObneDor.Fw.Win.bMemoEdit()
        bGrid = New ObneDor.Fw.Win.bGridControl()
        bView = New ObneDor.Fw.Win.bGridView()
        BarZapnut = New DevExpress.XtraBars.BarButtonItem()
        bUlozit = New ObneDor.Fw.Win.bSimpleButton()
        BarVypnut = New DevExpress.XtraBars.BarButtonItem()
        BarPovodne = New DevExpress.XtraBars.BarButtonItem()
        BarPridat = New DevExpress.XtraBars.BarButtonItem()
        BarOdstranit = New DevExpress.XtraBars.BarButtonItem()
        bZavriet = New ObneDor.Fw.Win.bSimpleButton()
        repoUcty = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        repoHS = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        repoZakazky = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        repoZakazkyView = New DevExpress.XtraGrid.Views.Grid.GridView()
        colTyp = New DevExpress.XtraGrid.Columns.GridColumn()
        colUcetOid = New DevExpress.XtraGrid.Columns.GridColumn()
        colHSOid = New DevExpress.XtraGrid.Columns.GridColumn()
        colZakazkaOid = New DevExpress.XtraGrid.Columns.GridColumn()
        colMaDat = New DevExpress.XtraGrid.Columns.GridColumn()
        colDal = New DevExpress.XtraGrid.Columns.GridColumn()
        colMaDatCM = New DevExpress.XtraGrid.Columns.GridColumn()
        colDalCM = New DevExpress.XtraGrid.Columns.GridColumn()
        colPoznamka = New DevExpress.XtraGrid.Columns.GridColumn()
        layStav = New ObneDor.Fw.Win.bLayoutControlItem()
        layDovod = New ObneDor.Fw.Win.bLayoutControlItem()
        layGrid = New ObneDor.Fw.Win.bLayoutControlItem()
        layRozdiely = New ObneDor.Fw.Win.bLayoutControlItem()
        layUlozit = New ObneDor.Fw.Win.bLayoutControlItem()
        layZavriet = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(BarManagerAkcie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(layAkcie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(spodnyPriestor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bDovod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(bRozdiely.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(repoUcty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(repoHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(repoZakazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(repoZakazkyView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(layStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(layDovod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(layGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(layRozdiely, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(layUlozit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(layZavriet, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        '
        'bLayout
        '
        bLayout.SuspendLayout()
        bLayout.Dock = DockStyle.Fill
        bLayout.Name = "bLayout"
        bLayout.Root = Root
        '
        'Root
        '
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Root.GroupBordersVisible = False
        Root.Name = "Root"
        Root.Size = New Size(1100, 660)
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {layStav, layDovod, layAkcie, layGrid, layRozdiely, spodnyPriestor, layUlozit, layZavriet})
        '
        'BarManagerAkcie
        '
        BarManagerAkcie.AllowCustomization = False
        BarManagerAkcie.AllowQuickCustomization = False
        BarManagerAkcie.AllowShowToolbarsPopup = False
        BarManagerAkcie.Bars.AddRange(New DevExpress.XtraBars.Bar() {BarAkcie})
        BarManagerAkcie.DockControls.Add(bToolbarKontacia)
        BarManagerAkcie.Form = Me
        BarManagerAkcie.Items.AddRange(New DevExpress.XtraBars.BarItem() {BarZapnut, BarVypnut, BarPovodne, BarPridat, BarOdstranit})
        BarManagerAkcie.MaxItemId = 5
        BarManagerAkcie.UseF10KeyForMenu = False
        '
        'BarAkcie
        '
        BarAkcie.BarName = "Akcie kontácie"
        BarAkcie.DockCol = 0
        BarAkcie.DockRow = 0
        BarAkcie.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        BarAkcie.StandaloneBarDockControl = bToolbarKontacia
        BarAkcie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(BarZapnut), New DevExpress.XtraBars.LinkPersistInfo(BarVypnut), New DevExpress.XtraBars.LinkPersistInfo(BarPovodne, True), New DevExpress.XtraBars.LinkPersistInfo(BarPridat, True), New DevExpress.XtraBars.LinkPersistInfo(BarOdstranit)})
        BarAkcie.OptionsBar.AllowQuickCustomization = False
        BarAkcie.OptionsBar.DisableClose = True
        BarAkcie.OptionsBar.DisableCustomization = True
        BarAkcie.OptionsBar.DrawBorder = False
        BarAkcie.OptionsBar.DrawDragBorder = False
        BarAkcie.OptionsBar.UseWholeRow = True
        BarAkcie.Text = "Akcie kontácie"
        '
        'bToolbarKontacia
        '
        bLayout.Controls.Add(bToolbarKontacia)
        bToolbarKontacia.Name = "bToolbarKontacia"
        bToolbarKontacia.CausesValidation = False
        bToolbarKontacia.Manager = BarManagerAkcie
        bToolbarKontacia.TabStop = False
        '
        'layAkcie
        '
        layAkcie.Name = "layAkcie"
        layAkcie.Control = bToolbarKontacia
        layAkcie.Text = "Akcie kontácie"
        layAkcie.TextVisible = False
        layAkcie.Location = New Point(0, 56)
        layAkcie.Size = New Size(1080, 32)
        layAkcie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        layAkcie.MinSize = New Size(70, 32)
        layAkcie.MaxSize = New Size(0, 32)
        '
        'spodnyPriestor
        '
        spodnyPriestor.Name = "spodnyPriestor"
        spodnyPriestor.Text = ""
        spodnyPriestor.TextVisible = False
        spodnyPriestor.Location = New Point(0, 606)
        spodnyPriestor.Size = New Size(760, 34)
        '
        'bStav
        '
        bLayout.Controls.Add(bStav)
        bStav.Name = "bStav"
        layStav.Name = "layStav"
        layStav.Control = bStav
        layStav.Text = ""
        layStav.TextVisible = False
        layStav.Location = New Point(0, 0)
        layStav.Size = New Size(1080, 28)
        layStav.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        layStav.MinSize = New Size(70, 28)
        layStav.MaxSize = New Size(0, 28)
        '
        'bDovod
        '
        bLayout.Controls.Add(bDovod)
        bDovod.Name = "bDovod"
        layDovod.Name = "layDovod"
        layDovod.Control = bDovod
        layDovod.Text = "Dôvod zmeny"
        layDovod.TextVisible = True
        layDovod.Location = New Point(0, 28)
        layDovod.Size = New Size(1080, 28)
        layDovod.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        layDovod.MinSize = New Size(70, 28)
        layDovod.MaxSize = New Size(0, 28)
        '
        'bRozdiely
        '
        bLayout.Controls.Add(bRozdiely)
        bRozdiely.Name = "bRozdiely"
        layRozdiely.Name = "layRozdiely"
        layRozdiely.Control = bRozdiely
        layRozdiely.Text = ""
        layRozdiely.TextVisible = False
        layRozdiely.Location = New Point(0, 446)
        layRozdiely.Size = New Size(1080, 160)
        '
        'bGrid
        '
        bLayout.Controls.Add(bGrid)
        bGrid.Name = "bGrid"
        layGrid.Name = "layGrid"
        layGrid.Control = bGrid
        layGrid.Text = ""
        layGrid.TextVisible = False
        layGrid.Location = New Point(0, 88)
        layGrid.Size = New Size(1080, 358)
        '
        'BarZapnut
        '
        BarZapnut.Name = "BarZapnut"
        BarZapnut.Caption = "Zapnúť manuálnu"
        BarZapnut.Id = 0
        BarZapnut.ImageOptions.Image = My.Resources.Resources.Action_Grant
        BarZapnut.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bUlozit
        '
        bLayout.Controls.Add(bUlozit)
        bUlozit.Name = "bUlozit"
        layUlozit.Name = "layUlozit"
        layUlozit.Control = bUlozit
        layUlozit.Text = ""
        layUlozit.TextVisible = False
        layUlozit.Location = New Point(760, 606)
        layUlozit.Size = New Size(160, 34)
        layUlozit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        layUlozit.MinSize = New Size(160, 34)
        layUlozit.MaxSize = New Size(160, 34)
        '
        'BarVypnut
        '
        BarVypnut.Name = "BarVypnut"
        BarVypnut.Caption = "Vypnúť manuálnu"
        BarVypnut.Id = 1
        BarVypnut.ImageOptions.Image = My.Resources.Resources.Action_Deny
        BarVypnut.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarPovodne
        '
        BarPovodne.Name = "BarPovodne"
        BarPovodne.Caption = "Obnoviť pôvodné"
        BarPovodne.Id = 2
        BarPovodne.ImageOptions.Image = My.Resources.Resources.reset_16x16
        BarPovodne.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarPridat
        '
        BarPridat.Name = "BarPridat"
        BarPridat.Caption = "Pridať riadok"
        BarPridat.Id = 3
        BarPridat.ImageOptions.Image = My.Resources.Resources.MenuBar_New
        BarPridat.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarOdstranit
        '
        BarOdstranit.Name = "BarOdstranit"
        BarOdstranit.Caption = "Odobrať riadok"
        BarOdstranit.Id = 4
        BarOdstranit.ImageOptions.Image = My.Resources.Resources.MenuBar_Delete
        BarOdstranit.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bZavriet
        '
        bLayout.Controls.Add(bZavriet)
        bZavriet.Name = "bZavriet"
        bZavriet.CausesValidation = False
        layZavriet.Name = "layZavriet"
        layZavriet.Control = bZavriet
        layZavriet.Text = ""
        layZavriet.TextVisible = False
        layZavriet.Location = New Point(920, 606)
        layZavriet.Size = New Size(160, 34)
        layZavriet.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        layZavriet.MinSize = New Size(160, 34)
        layZavriet.MaxSize = New Size(160, 34)
        '
        'bUlozit
        '
        bUlozit.ImageOptions.Image = My.Resources.Resources.Action_Save
        bUlozit.Text = "Uložiť"
        '
        'bZavriet
        '
        bZavriet.ImageOptions.Image = My.Resources.Resources.Action_Close
        bZavriet.Text = "Zavrieť"
        '
        'bStav
        '
        bStav.Text = "Kontácia FA"
        '
        'bDovod
        '
        bDovod.Properties.MaxLength = 500
        '
        'bRozdiely
        '
        bRozdiely.Properties.ReadOnly = True
        '
        'bGrid
        '
        bGrid.MainView = bView
        bGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {bView})
        bGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {repoUcty, repoHS, repoZakazky})
        '
        'bView
        '
        bView.GridControl = bGrid
        bView.Name = "bView"
        bView.IsDataTableDatasource = True
        bView.OptionsView.ColumnAutoWidth = True
        colPoznamka.Width = 240
        bView.OptionsView.ShowGroupPanel = False
        bView.OptionsView.ShowFooter = True
        bView.OptionsBehavior.AutoPopulateColumns = False
        bView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colTyp, colUcetOid, colHSOid, colZakazkaOid, colMaDat, colDal, colMaDatCM, colDalCM, colPoznamka})
        '
        'colTyp
        '
        colTyp.Name = "colTyp"
        colTyp.FieldName = "Typ"
        colTyp.Caption = "Typ riadka"
        colTyp.Visible = True
        colTyp.VisibleIndex = 0
        colTyp.OptionsColumn.AllowEdit = False
        '
        'colUcetOid
        '
        colUcetOid.Name = "colUcetOid"
        colUcetOid.FieldName = "UcetOid"
        colUcetOid.Caption = "Účet"
        colUcetOid.Visible = True
        colUcetOid.VisibleIndex = 1
        colUcetOid.OptionsColumn.AllowEdit = True
        colUcetOid.ColumnEdit = repoUcty
        '
        'colHSOid
        '
        colHSOid.Name = "colHSOid"
        colHSOid.FieldName = "HSOid"
        colHSOid.Caption = "HS"
        colHSOid.Visible = True
        colHSOid.VisibleIndex = 2
        colHSOid.OptionsColumn.AllowEdit = True
        colHSOid.ColumnEdit = repoHS
        '
        'colZakazkaOid
        '
        colZakazkaOid.Name = "colZakazkaOid"
        colZakazkaOid.FieldName = "ZakazkaOid"
        colZakazkaOid.Caption = "Zákazka"
        colZakazkaOid.Visible = True
        colZakazkaOid.VisibleIndex = 3
        colZakazkaOid.OptionsColumn.AllowEdit = True
        colZakazkaOid.ColumnEdit = repoZakazky
        '
        'colMaDat
        '
        colMaDat.Name = "colMaDat"
        colMaDat.FieldName = "MaDat"
        colMaDat.Caption = "MD"
        colMaDat.Visible = True
        colMaDat.VisibleIndex = 4
        colMaDat.OptionsColumn.AllowEdit = True
        colMaDat.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colMaDat.DisplayFormat.FormatString = "n2"
        colMaDat.Summary.Add(DevExpress.Data.SummaryItemType.Sum, "MaDat", "{0:n2}")
        '
        'colDal
        '
        colDal.Name = "colDal"
        colDal.FieldName = "Dal"
        colDal.Caption = "D"
        colDal.Visible = True
        colDal.VisibleIndex = 5
        colDal.OptionsColumn.AllowEdit = True
        colDal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colDal.DisplayFormat.FormatString = "n2"
        colDal.Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Dal", "{0:n2}")
        '
        'colMaDatCM
        '
        colMaDatCM.Name = "colMaDatCM"
        colMaDatCM.FieldName = "MaDatCM"
        colMaDatCM.Caption = "MD CM"
        colMaDatCM.Visible = True
        colMaDatCM.VisibleIndex = 6
        colMaDatCM.OptionsColumn.AllowEdit = True
        colMaDatCM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colMaDatCM.DisplayFormat.FormatString = "n2"
        colMaDatCM.Summary.Add(DevExpress.Data.SummaryItemType.Sum, "MaDatCM", "{0:n2}")
        '
        'colDalCM
        '
        colDalCM.Name = "colDalCM"
        colDalCM.FieldName = "DalCM"
        colDalCM.Caption = "D CM"
        colDalCM.Visible = True
        colDalCM.VisibleIndex = 7
        colDalCM.OptionsColumn.AllowEdit = True
        colDalCM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colDalCM.DisplayFormat.FormatString = "n2"
        colDalCM.Summary.Add(DevExpress.Data.SummaryItemType.Sum, "DalCM", "{0:n2}")
        '
        'colPoznamka
        '
        colPoznamka.Name = "colPoznamka"
        colPoznamka.FieldName = "Poznamka"
        colPoznamka.Caption = "Poznámka"
        colPoznamka.Visible = True
        colPoznamka.VisibleIndex = 8
        colPoznamka.OptionsColumn.AllowEdit = True
        '
        'repoUcty
        '
        repoUcty.Name = "repoUcty"
        repoUcty.ValueMember = "Oid"
        repoUcty.DisplayMember = "Ucet"
        repoUcty.NullText = ""
        repoUcty.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Ucet", "Ucet") With {.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending})
        repoUcty.SortColumnIndex = 0
        repoUcty.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear))
        '
        'repoHS
        '
        repoHS.Name = "repoHS"
        repoHS.ValueMember = "Oid"
        repoHS.DisplayMember = "Cislo"
        repoHS.NullText = ""
        repoHS.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Cislo", "Cislo") With {.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending})
        repoHS.SortColumnIndex = 0
        repoHS.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear))
        '
        'repoZakazky
        '
        repoZakazky.Name = "repoZakazky"
        repoZakazky.ValueMember = "Oid"
        repoZakazky.DisplayMember = "Popis"
        repoZakazky.NullText = ""
        repoZakazky.PopupFormSize = New Size(750, 350)
        repoZakazky.PopupView = repoZakazkyView
        '
        'repoZakazkyView
        '
        repoZakazkyView.Name = "repoZakazkyView"
        repoZakazkyView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        repoZakazkyView.OptionsBehavior.AutoPopulateColumns = False
        repoZakazkyView.OptionsSelection.EnableAppearanceFocusedCell = False
        repoZakazkyView.OptionsView.ShowGroupPanel = False
        repoZakazky.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear))
        '
        'EditManualnaKontaciaFA
        '
        Controls.Add(bLayout)
        ClientSize = New Size(1100, 660)
        MinimumSize = New Size(940, 600)
        Name = "EditManualnaKontaciaFA"
        Text = "Manuálna kontácia FA"
        StartPosition = FormStartPosition.CenterParent
        CType(layStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layDovod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layRozdiely, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layUlozit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layZavriet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(repoUcty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(repoHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(repoZakazkyView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(repoZakazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bDovod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bRozdiely.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(spodnyPriestor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layAkcie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarManagerAkcie, System.ComponentModel.ISupportInitialize).EndInit()
        bLayout.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Friend WithEvents bLayout As ObneDor.Fw.Win.bLayoutControl
    Friend Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BarManagerAkcie As ObneDor.Fw.Win.bBarManager
    Friend BarAkcie As DevExpress.XtraBars.Bar
    Friend bToolbarKontacia As DevExpress.XtraBars.StandaloneBarDockControl
    Friend layAkcie As ObneDor.Fw.Win.bLayoutControlItem
    Friend spodnyPriestor As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents bStav As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents bDovod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents bRozdiely As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents bGrid As ObneDor.Fw.Win.bGridControl
    Friend WithEvents bView As ObneDor.Fw.Win.bGridView
    Friend WithEvents BarZapnut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bUlozit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BarVypnut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPovodne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPridat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarOdstranit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bZavriet As ObneDor.Fw.Win.bSimpleButton

    Friend repoUcty As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend repoHS As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend repoZakazky As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend repoZakazkyView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend colTyp As DevExpress.XtraGrid.Columns.GridColumn
    Friend colUcetOid As DevExpress.XtraGrid.Columns.GridColumn
    Friend colHSOid As DevExpress.XtraGrid.Columns.GridColumn
    Friend colZakazkaOid As DevExpress.XtraGrid.Columns.GridColumn
    Friend colMaDat As DevExpress.XtraGrid.Columns.GridColumn
    Friend colDal As DevExpress.XtraGrid.Columns.GridColumn
    Friend colMaDatCM As DevExpress.XtraGrid.Columns.GridColumn
    Friend colDalCM As DevExpress.XtraGrid.Columns.GridColumn
    Friend colPoznamka As DevExpress.XtraGrid.Columns.GridColumn

    Friend layStav As ObneDor.Fw.Win.bLayoutControlItem
    Friend layDovod As ObneDor.Fw.Win.bLayoutControlItem
    Friend layGrid As ObneDor.Fw.Win.bLayoutControlItem
    Friend layRozdiely As ObneDor.Fw.Win.bLayoutControlItem
    Friend layUlozit As ObneDor.Fw.Win.bLayoutControlItem
    Friend layZavriet As ObneDor.Fw.Win.bLayoutControlItem
End Class

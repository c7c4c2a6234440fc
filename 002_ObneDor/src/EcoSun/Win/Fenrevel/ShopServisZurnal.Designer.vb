Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShopServisZurnal
    Inherits ObneDor.Fw.Win.bXtraForm

    'Formulár overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje sa Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Poznámka: nasledujúca procedúra je vyžadovaná Windows Form Designerom
    'Možno ju upraviť pomocou Windows Form Designera.  
    'Neupravovať ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Dim GridViewMoveHistory2 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopServisZurnal))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BGridControlPredaj = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewPredaj = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnPredajDatumCas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BGridControlZurnal = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewZurnal = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnDatumCas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCislo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCisloDU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSumar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDph1Spolu = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDph1Bez = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDph1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDph2Spolu = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDph2Bez = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDph2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDph3Spolu = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDph3Bez = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDph3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDph0Spolu = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnEFoxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BSimpleButtonZatvorit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemZatvorit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GridColumnPredajCislo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPredajCisloDU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPredajCelkom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPredajStav = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPredajEFoxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BSimpleButtonUzatvoritData = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItemUzatvoritData = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BGridControlPredaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewPredaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridControlZurnal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewZurnal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZatvorit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUzatvoritData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonUzatvoritData)
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlPredaj)
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlZurnal)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZatvorit)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(714, 587, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(1279, 517)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BGridControlPredaj
        '
        Me.BGridControlPredaj.Location = New System.Drawing.Point(12, 345)
        Me.BGridControlPredaj.MainView = Me.BGridViewPredaj
        Me.BGridControlPredaj.Name = "BGridControlPredaj"
        Me.BGridControlPredaj.ShowOnlyPredefinedDetails = True
        Me.BGridControlPredaj.Size = New System.Drawing.Size(1255, 134)
        Me.BGridControlPredaj.TabIndex = 4
        Me.BGridControlPredaj.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewPredaj})
        '
        'BGridViewPredaj
        '
        Me.BGridViewPredaj.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewPredaj.CallingControl = Nothing
        Me.BGridViewPredaj.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnPredajDatumCas, Me.GridColumnPredajCislo, Me.GridColumnPredajCisloDU, Me.GridColumnPredajCelkom, Me.GridColumnPredajStav, Me.GridColumnPredajEFoxID})
        Me.BGridViewPredaj.GridControl = Me.BGridControlPredaj
        Me.BGridViewPredaj.MoveHistory = GridViewMoveHistory1
        Me.BGridViewPredaj.Name = "BGridViewPredaj"
        Me.BGridViewPredaj.Nastavovac = False
        Me.BGridViewPredaj.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewPredaj.OptionsBehavior.Editable = False
        Me.BGridViewPredaj.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded
        Me.BGridViewPredaj.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridViewPredaj.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.BGridViewPredaj.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewPredaj.OptionsSelection.MultiSelect = True
        Me.BGridViewPredaj.OptionsView.ColumnAutoWidth = False
        Me.BGridViewPredaj.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewPredaj.OptionsView.ShowGroupPanel = False
        Me.BGridViewPredaj.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewPredaj.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewPredaj.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.[Default]
        '
        'GridColumnPredajDatumCas
        '
        Me.GridColumnPredajDatumCas.Caption = "Dátum, čas"
        Me.GridColumnPredajDatumCas.DisplayFormat.FormatString = "g"
        Me.GridColumnPredajDatumCas.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnPredajDatumCas.FieldName = "DatumUzatvorenia"
        Me.GridColumnPredajDatumCas.Name = "GridColumnPredajDatumCas"
        Me.GridColumnPredajDatumCas.Visible = True
        Me.GridColumnPredajDatumCas.VisibleIndex = 0
        Me.GridColumnPredajDatumCas.Width = 100
        '
        'BGridControlZurnal
        '
        Me.BGridControlZurnal.Location = New System.Drawing.Point(12, 12)
        Me.BGridControlZurnal.MainView = Me.BGridViewZurnal
        Me.BGridControlZurnal.Name = "BGridControlZurnal"
        Me.BGridControlZurnal.ShowOnlyPredefinedDetails = True
        Me.BGridControlZurnal.Size = New System.Drawing.Size(1255, 324)
        Me.BGridControlZurnal.TabIndex = 0
        Me.BGridControlZurnal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewZurnal})
        '
        'BGridViewZurnal
        '
        Me.BGridViewZurnal.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewZurnal.CallingControl = Nothing
        Me.BGridViewZurnal.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnDatumCas, Me.GridColumnCislo, Me.GridColumnCisloDU, Me.GridColumnSumar, Me.GridColumnDph1Spolu, Me.GridColumnDph1Bez, Me.GridColumnDph1, Me.GridColumnDph2Spolu, Me.GridColumnDph2Bez, Me.GridColumnDph2, Me.GridColumnDph3Spolu, Me.GridColumnDph3Bez, Me.GridColumnDph3, Me.GridColumnDph0Spolu, Me.GridColumnEFoxID})
        Me.BGridViewZurnal.GridControl = Me.BGridControlZurnal
        Me.BGridViewZurnal.MoveHistory = GridViewMoveHistory2
        Me.BGridViewZurnal.Name = "BGridViewZurnal"
        Me.BGridViewZurnal.Nastavovac = False
        Me.BGridViewZurnal.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewZurnal.OptionsBehavior.Editable = False
        Me.BGridViewZurnal.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded
        Me.BGridViewZurnal.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridViewZurnal.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.BGridViewZurnal.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewZurnal.OptionsSelection.MultiSelect = True
        Me.BGridViewZurnal.OptionsView.ColumnAutoWidth = False
        Me.BGridViewZurnal.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewZurnal.OptionsView.ShowFooter = True
        Me.BGridViewZurnal.OptionsView.ShowGroupPanel = False
        Me.BGridViewZurnal.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewZurnal.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewZurnal.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.[Default]
        '
        'GridColumnDatumCas
        '
        Me.GridColumnDatumCas.Caption = "Dátum, čas"
        Me.GridColumnDatumCas.DisplayFormat.FormatString = "g"
        Me.GridColumnDatumCas.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnDatumCas.FieldName = "DatumCas"
        Me.GridColumnDatumCas.Name = "GridColumnDatumCas"
        Me.GridColumnDatumCas.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "DatumCas", "Počet={0}")})
        Me.GridColumnDatumCas.Visible = True
        Me.GridColumnDatumCas.VisibleIndex = 0
        Me.GridColumnDatumCas.Width = 100
        '
        'GridColumnCislo
        '
        Me.GridColumnCislo.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnCislo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnCislo.Caption = "Číslo"
        Me.GridColumnCislo.DisplayFormat.FormatString = "n0"
        Me.GridColumnCislo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnCislo.FieldName = "Cislo"
        Me.GridColumnCislo.Name = "GridColumnCislo"
        Me.GridColumnCislo.Visible = True
        Me.GridColumnCislo.VisibleIndex = 1
        Me.GridColumnCislo.Width = 65
        '
        'GridColumnCisloDU
        '
        Me.GridColumnCisloDU.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnCisloDU.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnCisloDU.Caption = "Uzávierka"
        Me.GridColumnCisloDU.DisplayFormat.FormatString = "n0"
        Me.GridColumnCisloDU.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnCisloDU.FieldName = "CisloDU"
        Me.GridColumnCisloDU.Name = "GridColumnCisloDU"
        Me.GridColumnCisloDU.Visible = True
        Me.GridColumnCisloDU.VisibleIndex = 2
        Me.GridColumnCisloDU.Width = 65
        '
        'GridColumnSumar
        '
        Me.GridColumnSumar.AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnSumar.AppearanceCell.Options.UseFont = True
        Me.GridColumnSumar.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnSumar.AppearanceHeader.Options.UseFont = True
        Me.GridColumnSumar.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnSumar.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnSumar.Caption = "Celkom"
        Me.GridColumnSumar.DisplayFormat.FormatString = "n2"
        Me.GridColumnSumar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSumar.FieldName = "Sumar"
        Me.GridColumnSumar.Name = "GridColumnSumar"
        Me.GridColumnSumar.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Sumar", "Σ={0:n2}")})
        Me.GridColumnSumar.Visible = True
        Me.GridColumnSumar.VisibleIndex = 3
        '
        'GridColumnDph1Spolu
        '
        Me.GridColumnDph1Spolu.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnDph1Spolu.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnDph1Spolu.Caption = "Celkom DPH1"
        Me.GridColumnDph1Spolu.DisplayFormat.FormatString = "n2"
        Me.GridColumnDph1Spolu.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDph1Spolu.FieldName = "Dph1Spolu"
        Me.GridColumnDph1Spolu.Name = "GridColumnDph1Spolu"
        Me.GridColumnDph1Spolu.Visible = True
        Me.GridColumnDph1Spolu.VisibleIndex = 4
        '
        'GridColumnDph1Bez
        '
        Me.GridColumnDph1Bez.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnDph1Bez.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnDph1Bez.Caption = "Bez DPH1"
        Me.GridColumnDph1Bez.DisplayFormat.FormatString = "n2"
        Me.GridColumnDph1Bez.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDph1Bez.FieldName = "Dph1Bez"
        Me.GridColumnDph1Bez.Name = "GridColumnDph1Bez"
        Me.GridColumnDph1Bez.Visible = True
        Me.GridColumnDph1Bez.VisibleIndex = 5
        '
        'GridColumnDph1
        '
        Me.GridColumnDph1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnDph1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnDph1.Caption = "DPH1"
        Me.GridColumnDph1.DisplayFormat.FormatString = "n2"
        Me.GridColumnDph1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDph1.FieldName = "Dph1"
        Me.GridColumnDph1.Name = "GridColumnDph1"
        Me.GridColumnDph1.Visible = True
        Me.GridColumnDph1.VisibleIndex = 6
        '
        'GridColumnDph2Spolu
        '
        Me.GridColumnDph2Spolu.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnDph2Spolu.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnDph2Spolu.Caption = "Celkom DPH2"
        Me.GridColumnDph2Spolu.DisplayFormat.FormatString = "n2"
        Me.GridColumnDph2Spolu.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDph2Spolu.FieldName = "Dph2Spolu"
        Me.GridColumnDph2Spolu.Name = "GridColumnDph2Spolu"
        Me.GridColumnDph2Spolu.Visible = True
        Me.GridColumnDph2Spolu.VisibleIndex = 7
        '
        'GridColumnDph2Bez
        '
        Me.GridColumnDph2Bez.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnDph2Bez.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnDph2Bez.Caption = "Bez DPH2"
        Me.GridColumnDph2Bez.DisplayFormat.FormatString = "n2"
        Me.GridColumnDph2Bez.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDph2Bez.FieldName = "Dph2Bez"
        Me.GridColumnDph2Bez.Name = "GridColumnDph2Bez"
        Me.GridColumnDph2Bez.Visible = True
        Me.GridColumnDph2Bez.VisibleIndex = 8
        '
        'GridColumnDph2
        '
        Me.GridColumnDph2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnDph2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnDph2.Caption = "DPH2"
        Me.GridColumnDph2.DisplayFormat.FormatString = "n2"
        Me.GridColumnDph2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDph2.FieldName = "Dph2"
        Me.GridColumnDph2.Name = "GridColumnDph2"
        Me.GridColumnDph2.Visible = True
        Me.GridColumnDph2.VisibleIndex = 9
        '
        'GridColumnDph3Spolu
        '
        Me.GridColumnDph3Spolu.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnDph3Spolu.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnDph3Spolu.Caption = "Celkom DPH3"
        Me.GridColumnDph3Spolu.DisplayFormat.FormatString = "n2"
        Me.GridColumnDph3Spolu.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDph3Spolu.FieldName = "Dph3Spolu"
        Me.GridColumnDph3Spolu.Name = "GridColumnDph3Spolu"
        Me.GridColumnDph3Spolu.Visible = True
        Me.GridColumnDph3Spolu.VisibleIndex = 10
        '
        'GridColumnDph3Bez
        '
        Me.GridColumnDph3Bez.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnDph3Bez.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnDph3Bez.Caption = "Bez DPH3"
        Me.GridColumnDph3Bez.DisplayFormat.FormatString = "n2"
        Me.GridColumnDph3Bez.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDph3Bez.FieldName = "Dph3Bez"
        Me.GridColumnDph3Bez.Name = "GridColumnDph3Bez"
        Me.GridColumnDph3Bez.Visible = True
        Me.GridColumnDph3Bez.VisibleIndex = 11
        '
        'GridColumnDph3
        '
        Me.GridColumnDph3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnDph3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnDph3.Caption = "DPH3"
        Me.GridColumnDph3.DisplayFormat.FormatString = "n2"
        Me.GridColumnDph3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDph3.FieldName = "Dph3"
        Me.GridColumnDph3.Name = "GridColumnDph3"
        Me.GridColumnDph3.Visible = True
        Me.GridColumnDph3.VisibleIndex = 12
        '
        'GridColumnDph0Spolu
        '
        Me.GridColumnDph0Spolu.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnDph0Spolu.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnDph0Spolu.Caption = "DPH 0%"
        Me.GridColumnDph0Spolu.DisplayFormat.FormatString = "n2"
        Me.GridColumnDph0Spolu.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDph0Spolu.FieldName = "Dph0Spolu"
        Me.GridColumnDph0Spolu.Name = "GridColumnDph0Spolu"
        Me.GridColumnDph0Spolu.Visible = True
        Me.GridColumnDph0Spolu.VisibleIndex = 13
        '
        'GridColumnEFoxID
        '
        Me.GridColumnEFoxID.Caption = "EFox ID"
        Me.GridColumnEFoxID.FieldName = "ID"
        Me.GridColumnEFoxID.Name = "GridColumnEFoxID"
        Me.GridColumnEFoxID.Visible = True
        Me.GridColumnEFoxID.VisibleIndex = 14
        Me.GridColumnEFoxID.Width = 150
        '
        'BSimpleButtonZatvorit
        '
        Me.BSimpleButtonZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZatvorit.EnterIndex = 0
        Me.BSimpleButtonZatvorit.EnterMoveNextControl = False
        Me.BSimpleButtonZatvorit.EnterStop = False
        Me.BSimpleButtonZatvorit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZatvorit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZatvorit.Location = New System.Drawing.Point(1124, 483)
        Me.BSimpleButtonZatvorit.Name = "BSimpleButtonZatvorit"
        Me.BSimpleButtonZatvorit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZatvorit.Size = New System.Drawing.Size(143, 22)
        Me.BSimpleButtonZatvorit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZatvorit.TabIndex = 2
        Me.BSimpleButtonZatvorit.Text = "Zatvoriť"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemZatvorit, Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.SplitterItem1, Me.BLayoutControlItem2, Me.BLayoutControlItemUzatvoritData})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(1279, 517)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItemZatvorit
        '
        Me.BLayoutControlItemZatvorit.Control = Me.BSimpleButtonZatvorit
        Me.BLayoutControlItemZatvorit.Location = New System.Drawing.Point(1112, 471)
        Me.BLayoutControlItemZatvorit.Name = "BLayoutControlItemZatvorit"
        Me.BLayoutControlItemZatvorit.Size = New System.Drawing.Size(147, 26)
        Me.BLayoutControlItemZatvorit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZatvorit.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BGridControlZurnal
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(1259, 328)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(147, 471)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(965, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 328)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(1259, 5)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BGridControlPredaj
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 333)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(1259, 138)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'GridColumnPredajCislo
        '
        Me.GridColumnPredajCislo.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPredajCislo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPredajCislo.Caption = "Číslo"
        Me.GridColumnPredajCislo.DisplayFormat.FormatString = "n0"
        Me.GridColumnPredajCislo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPredajCislo.FieldName = "CisloDokladu"
        Me.GridColumnPredajCislo.Name = "GridColumnPredajCislo"
        Me.GridColumnPredajCislo.Visible = True
        Me.GridColumnPredajCislo.VisibleIndex = 1
        Me.GridColumnPredajCislo.Width = 65
        '
        'GridColumnPredajCisloDU
        '
        Me.GridColumnPredajCisloDU.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPredajCisloDU.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPredajCisloDU.Caption = "Uzávierka"
        Me.GridColumnPredajCisloDU.DisplayFormat.FormatString = "n0"
        Me.GridColumnPredajCisloDU.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPredajCisloDU.FieldName = "CisloUzavierky"
        Me.GridColumnPredajCisloDU.Name = "GridColumnPredajCisloDU"
        Me.GridColumnPredajCisloDU.Visible = True
        Me.GridColumnPredajCisloDU.VisibleIndex = 2
        Me.GridColumnPredajCisloDU.Width = 65
        '
        'GridColumnPredajCelkom
        '
        Me.GridColumnPredajCelkom.AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnPredajCelkom.AppearanceCell.Options.UseFont = True
        Me.GridColumnPredajCelkom.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnPredajCelkom.AppearanceHeader.Options.UseFont = True
        Me.GridColumnPredajCelkom.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPredajCelkom.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPredajCelkom.Caption = "Celkom"
        Me.GridColumnPredajCelkom.DisplayFormat.FormatString = "n2"
        Me.GridColumnPredajCelkom.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPredajCelkom.FieldName = "Celkom"
        Me.GridColumnPredajCelkom.Name = "GridColumnPredajCelkom"
        Me.GridColumnPredajCelkom.Visible = True
        Me.GridColumnPredajCelkom.VisibleIndex = 3
        '
        'GridColumnPredajStav
        '
        Me.GridColumnPredajStav.Caption = "Stav"
        Me.GridColumnPredajStav.FieldName = "Stav"
        Me.GridColumnPredajStav.Name = "GridColumnPredajStav"
        Me.GridColumnPredajStav.Visible = True
        Me.GridColumnPredajStav.VisibleIndex = 4
        Me.GridColumnPredajStav.Width = 50
        '
        'GridColumnPredajEFoxID
        '
        Me.GridColumnPredajEFoxID.Caption = "EFox ID"
        Me.GridColumnPredajEFoxID.FieldName = "EfoxID"
        Me.GridColumnPredajEFoxID.Name = "GridColumnPredajEFoxID"
        Me.GridColumnPredajEFoxID.Visible = True
        Me.GridColumnPredajEFoxID.VisibleIndex = 5
        Me.GridColumnPredajEFoxID.Width = 150
        '
        'BSimpleButtonUzatvoritData
        '
        Me.BSimpleButtonUzatvoritData.EnterIndex = 0
        Me.BSimpleButtonUzatvoritData.EnterMoveNextControl = False
        Me.BSimpleButtonUzatvoritData.EnterStop = False
        Me.BSimpleButtonUzatvoritData.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonUzatvoritData.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonUzatvoritData.Location = New System.Drawing.Point(12, 483)
        Me.BSimpleButtonUzatvoritData.Name = "BSimpleButtonUzatvoritData"
        Me.BSimpleButtonUzatvoritData.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUzatvoritData.Size = New System.Drawing.Size(143, 22)
        Me.BSimpleButtonUzatvoritData.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonUzatvoritData.TabIndex = 5
        Me.BSimpleButtonUzatvoritData.Text = "Uzatvoriť dáta"
        '
        'BLayoutControlItemUzatvoritData
        '
        Me.BLayoutControlItemUzatvoritData.Control = Me.BSimpleButtonUzatvoritData
        Me.BLayoutControlItemUzatvoritData.Location = New System.Drawing.Point(0, 471)
        Me.BLayoutControlItemUzatvoritData.Name = "BLayoutControlItemUzatvoritData"
        Me.BLayoutControlItemUzatvoritData.Size = New System.Drawing.Size(147, 26)
        Me.BLayoutControlItemUzatvoritData.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemUzatvoritData.TextVisible = False
        '
        'ShopServisZurnal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZatvorit
        Me.ClientSize = New System.Drawing.Size(1279, 517)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ShopServisZurnal"
        Me.Text = "Binárny žurnál"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BGridControlPredaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewPredaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridControlZurnal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewZurnal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZatvorit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUzatvoritData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As bLayoutControlGroup
    Friend WithEvents BSimpleButtonZatvorit As bSimpleButton
    Friend WithEvents BLayoutControlItemZatvorit As bLayoutControlItem
    Friend WithEvents BGridControlZurnal As bGridControl
    Friend WithEvents BGridViewZurnal As bGridView
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents GridColumnDatumCas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCislo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCisloDU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSumar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDph1Spolu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDph1Bez As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDph1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDph2Spolu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDph2Bez As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDph2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDph3Spolu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDph3Bez As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDph3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDph0Spolu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnEFoxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem1 As EmptySpaceItem
    Friend WithEvents BGridControlPredaj As bGridControl
    Friend WithEvents BGridViewPredaj As bGridView
    Friend WithEvents SplitterItem1 As SplitterItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumnPredajDatumCas As GridColumn
    Friend WithEvents GridColumnPredajCislo As GridColumn
    Friend WithEvents GridColumnPredajCisloDU As GridColumn
    Friend WithEvents GridColumnPredajCelkom As GridColumn
    Friend WithEvents GridColumnPredajStav As GridColumn
    Friend WithEvents GridColumnPredajEFoxID As GridColumn
    Friend WithEvents BSimpleButtonUzatvoritData As bSimpleButton
    Friend WithEvents BLayoutControlItemUzatvoritData As bLayoutControlItem
End Class
End Namespace

Namespace EcoSun.Win.Fenrevel
    Partial Class uPanelKartaPEVE
        Inherits ObneDor.Fw.Win.uPanelEmpty

        'Požadované pre Windows Form Designer
        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
            Me.BSimpleButtonPriemCeny = New ObneDor.Fw.Win.bSimpleButton()
            Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
            Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.GridColumnMesiac = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.GridColumnPrijem = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.GridColumnHodnotaPocetP = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.GridColumnNakCenyP = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.GridColumnVydaj = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.GridColumnHodnotaPocetV = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.GridColumnNakCenyV = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.GridColumnEmpty = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.BComboBoxEditSklad = New ObneDor.Fw.Win.bComboBoxEdit()
            Me.BLookUpEditObdobie = New ObneDor.Fw.Win.bLookUpEdit()
            Me.BTextEditPoslednyPrijem = New ObneDor.Fw.Win.bTextEdit()
            Me.BTextEditPoslednyVydaj = New ObneDor.Fw.Win.bTextEdit()
            Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.LayoutControlItemVyberSkladu = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemVyberObdobia = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.BLayoutControlItemPriemCeny = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.GridColumnHodnota = New DevExpress.XtraGrid.Columns.GridColumn()
            CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.BLayoutControl1.SuspendLayout()
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditPoslednyPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditPoslednyVydaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemVyberSkladu, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemVyberObdobia, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemPriemCeny, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'BLayoutControl1
            '
            Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPriemCeny)
            Me.BLayoutControl1.Controls.Add(Me.GridControl1)
            Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditSklad)
            Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdobie)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditPoslednyPrijem)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditPoslednyVydaj)
            Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.BLayoutControl1.LayoutVersion = "2"
            Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
            Me.BLayoutControl1.Name = "BLayoutControl1"
            Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
            Me.BLayoutControl1.Root = Me.LayoutControlGroup1
            Me.BLayoutControl1.Size = New System.Drawing.Size(858, 470)
            Me.BLayoutControl1.TabIndex = 0
            Me.BLayoutControl1.Text = "BLayoutControl1"
            '
            'BSimpleButtonPriemCeny
            '
            Me.BSimpleButtonPriemCeny.EnterIndex = 0
            Me.BSimpleButtonPriemCeny.EnterMoveNextControl = False
            Me.BSimpleButtonPriemCeny.EnterStop = False
            Me.BSimpleButtonPriemCeny.Location = New System.Drawing.Point(767, 2)
            Me.BSimpleButtonPriemCeny.Name = "BSimpleButtonPriemCeny"
            Me.BSimpleButtonPriemCeny.PaintDisabledAsEnabled = False
            Me.BSimpleButtonPriemCeny.Size = New System.Drawing.Size(89, 22)
            Me.BSimpleButtonPriemCeny.StyleController = Me.BLayoutControl1
            Me.BSimpleButtonPriemCeny.TabIndex = 18
            Me.BSimpleButtonPriemCeny.Text = "Tlač"
            '
            'GridControl1
            '
            Me.GridControl1.Location = New System.Drawing.Point(2, 28)
            Me.GridControl1.MainView = Me.GridView1
            Me.GridControl1.Name = "GridControl1"
            Me.GridControl1.Size = New System.Drawing.Size(854, 416)
            Me.GridControl1.TabIndex = 17
            Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
            '
            'GridView1
            '
            Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnMesiac, Me.GridColumnPrijem, Me.GridColumnHodnotaPocetP, Me.GridColumnNakCenyP, Me.GridColumnVydaj, Me.GridColumnHodnotaPocetV, Me.GridColumnNakCenyV, Me.GridColumnEmpty})
            Me.GridView1.GridControl = Me.GridControl1
            Me.GridView1.Name = "GridView1"
            Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
            Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
            Me.GridView1.OptionsBehavior.Editable = False
            Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
            Me.GridView1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
            Me.GridView1.OptionsView.ShowFooter = True
            Me.GridView1.OptionsView.ShowGroupedColumns = True
            Me.GridView1.OptionsView.ShowGroupPanel = False
            '
            'GridColumnMesiac
            '
            Me.GridColumnMesiac.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
            Me.GridColumnMesiac.AppearanceHeader.Options.UseFont = True
            Me.GridColumnMesiac.AppearanceHeader.Options.UseTextOptions = True
            Me.GridColumnMesiac.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.GridColumnMesiac.Caption = COLUMN_1_NAME
            Me.GridColumnMesiac.DisplayFormat.FormatString = "D2"
            Me.GridColumnMesiac.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.GridColumnMesiac.FieldName = COLUMN_1_NAME
            Me.GridColumnMesiac.Name = "GridColumnMesiac"
            Me.GridColumnMesiac.OptionsColumn.AllowMove = False
            Me.GridColumnMesiac.OptionsColumn.FixedWidth = True
            Me.GridColumnMesiac.Visible = True
            Me.GridColumnMesiac.VisibleIndex = 0
            Me.GridColumnMesiac.Width = 52
            '
            'GridColumnPrijem
            '
            Me.GridColumnPrijem.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
            Me.GridColumnPrijem.AppearanceHeader.Options.UseFont = True
            Me.GridColumnPrijem.AppearanceHeader.Options.UseTextOptions = True
            Me.GridColumnPrijem.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.GridColumnPrijem.Caption = "Príjem v"
            Me.GridColumnPrijem.DisplayFormat.FormatString = "N4"
            Me.GridColumnPrijem.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.GridColumnPrijem.FieldName = COLUMN_2_NAME
            Me.GridColumnPrijem.Name = "GridColumnPrijem"
            Me.GridColumnPrijem.OptionsColumn.AllowMove = False
            Me.GridColumnPrijem.OptionsColumn.AllowSize = False
            Me.GridColumnPrijem.OptionsColumn.FixedWidth = True
            Me.GridColumnPrijem.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, COLUMN_2_NAME, "{0:N2}")})
            Me.GridColumnPrijem.Visible = True
            Me.GridColumnPrijem.VisibleIndex = 1
            Me.GridColumnPrijem.Width = 80
            '
            'GridColumnHodnotaPocetP
            '
            Me.GridColumnHodnotaPocetP.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
            Me.GridColumnHodnotaPocetP.AppearanceHeader.Options.UseFont = True
            Me.GridColumnHodnotaPocetP.AppearanceHeader.Options.UseTextOptions = True
            Me.GridColumnHodnotaPocetP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.GridColumnHodnotaPocetP.Caption = "Hodnota/počet"
            Me.GridColumnHodnotaPocetP.DisplayFormat.FormatString = "N4"
            Me.GridColumnHodnotaPocetP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.GridColumnHodnotaPocetP.FieldName = COLUMN_3_NAME
            Me.GridColumnHodnotaPocetP.Name = "GridColumnHodnotaPocetP"
            Me.GridColumnHodnotaPocetP.OptionsColumn.AllowMove = False
            Me.GridColumnHodnotaPocetP.OptionsColumn.AllowSize = False
            Me.GridColumnHodnotaPocetP.OptionsColumn.FixedWidth = True
            Me.GridColumnHodnotaPocetP.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, COLUMN_3_NAME, "{0:N2}")})
            Me.GridColumnHodnotaPocetP.Visible = True
            Me.GridColumnHodnotaPocetP.VisibleIndex = 2
            Me.GridColumnHodnotaPocetP.Width = 113
            '
            'GridColumnNakCenyP
            '
            Me.GridColumnNakCenyP.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
            Me.GridColumnNakCenyP.AppearanceHeader.Options.UseFont = True
            Me.GridColumnNakCenyP.AppearanceHeader.Options.UseTextOptions = True
            Me.GridColumnNakCenyP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.GridColumnNakCenyP.Caption = "Hodnota v NC bez ON"
            Me.GridColumnNakCenyP.DisplayFormat.FormatString = "N4"
            Me.GridColumnNakCenyP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.GridColumnNakCenyP.FieldName = COLUMN_4_NAME
            Me.GridColumnNakCenyP.Name = "GridColumnNakCenyP"
            Me.GridColumnNakCenyP.OptionsColumn.AllowMove = False
            Me.GridColumnNakCenyP.OptionsColumn.AllowSize = False
            Me.GridColumnNakCenyP.OptionsColumn.FixedWidth = True
            Me.GridColumnNakCenyP.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, COLUMN_4_NAME, "{0:N2}")})
            Me.GridColumnNakCenyP.Visible = True
            Me.GridColumnNakCenyP.VisibleIndex = 3
            Me.GridColumnNakCenyP.Width = 142
            '
            'GridColumnVydaj
            '
            Me.GridColumnVydaj.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
            Me.GridColumnVydaj.AppearanceHeader.Options.UseFont = True
            Me.GridColumnVydaj.AppearanceHeader.Options.UseTextOptions = True
            Me.GridColumnVydaj.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.GridColumnVydaj.Caption = "Výdaj v"
            Me.GridColumnVydaj.DisplayFormat.FormatString = "N4"
            Me.GridColumnVydaj.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.GridColumnVydaj.FieldName = COLUMN_5_NAME
            Me.GridColumnVydaj.Name = "GridColumnVydaj"
            Me.GridColumnVydaj.OptionsColumn.AllowMove = False
            Me.GridColumnVydaj.OptionsColumn.AllowSize = False
            Me.GridColumnVydaj.OptionsColumn.FixedWidth = True
            Me.GridColumnVydaj.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, COLUMN_5_NAME, "{0:N2}")})
            Me.GridColumnVydaj.Visible = True
            Me.GridColumnVydaj.VisibleIndex = 4
            Me.GridColumnVydaj.Width = 73
            '
            'GridColumnHodnotaPocetV
            '
            Me.GridColumnHodnotaPocetV.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
            Me.GridColumnHodnotaPocetV.AppearanceHeader.Options.UseFont = True
            Me.GridColumnHodnotaPocetV.AppearanceHeader.Options.UseTextOptions = True
            Me.GridColumnHodnotaPocetV.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.GridColumnHodnotaPocetV.Caption = "Hodnota/počet"
            Me.GridColumnHodnotaPocetV.DisplayFormat.FormatString = "N4"
            Me.GridColumnHodnotaPocetV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.GridColumnHodnotaPocetV.FieldName = COLUMN_6_NAME
            Me.GridColumnHodnotaPocetV.Name = "GridColumnHodnotaPocetV"
            Me.GridColumnHodnotaPocetV.OptionsColumn.AllowMove = False
            Me.GridColumnHodnotaPocetV.OptionsColumn.AllowSize = False
            Me.GridColumnHodnotaPocetV.OptionsColumn.FixedWidth = True
            Me.GridColumnHodnotaPocetV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, COLUMN_6_NAME, "{0:N2}")})
            Me.GridColumnHodnotaPocetV.Visible = True
            Me.GridColumnHodnotaPocetV.VisibleIndex = 5
            Me.GridColumnHodnotaPocetV.Width = 111
            '
            'GridColumnNakCenyV
            '
            Me.GridColumnNakCenyV.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
            Me.GridColumnNakCenyV.AppearanceHeader.Options.UseFont = True
            Me.GridColumnNakCenyV.AppearanceHeader.Options.UseTextOptions = True
            Me.GridColumnNakCenyV.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.GridColumnNakCenyV.Caption = "Hodnota v predaj. cenách"
            Me.GridColumnNakCenyV.DisplayFormat.FormatString = "N4"
            Me.GridColumnNakCenyV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.GridColumnNakCenyV.FieldName = COLUMN_7_NAME
            Me.GridColumnNakCenyV.Name = "GridColumnNakCenyV"
            Me.GridColumnNakCenyV.OptionsColumn.AllowMove = False
            Me.GridColumnNakCenyV.OptionsColumn.AllowSize = False
            Me.GridColumnNakCenyV.OptionsColumn.FixedWidth = True
            Me.GridColumnNakCenyV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, COLUMN_7_NAME, "{0:N2}")})
            Me.GridColumnNakCenyV.Visible = True
            Me.GridColumnNakCenyV.VisibleIndex = 6
            Me.GridColumnNakCenyV.Width = 168
            '
            'GridColumnEmpty
            '
            Me.GridColumnEmpty.Caption = "..."
            Me.GridColumnEmpty.Name = "GridColumnEmpty"
            Me.GridColumnEmpty.OptionsColumn.AllowMove = False
            Me.GridColumnEmpty.OptionsColumn.AllowSize = False
            Me.GridColumnEmpty.Visible = True
            Me.GridColumnEmpty.VisibleIndex = 7
            Me.GridColumnEmpty.Width = 97
            '
            'BComboBoxEditSklad
            '
            Me.BComboBoxEditSklad.EnterIndex = 0
            Me.BComboBoxEditSklad.EnterStop = False
            Me.BComboBoxEditSklad.HodnotaAutomatickyPamatat = False
            Me.BComboBoxEditSklad.Location = New System.Drawing.Point(77, 2)
            Me.BComboBoxEditSklad.Name = "BComboBoxEditSklad"
            Me.BComboBoxEditSklad.NoUpAndDown = False
            Me.BComboBoxEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BComboBoxEditSklad.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            Me.BComboBoxEditSklad.Size = New System.Drawing.Size(152, 20)
            Me.BComboBoxEditSklad.StyleController = Me.BLayoutControl1
            Me.BComboBoxEditSklad.TabIndex = 4
            '
            'BLookUpEditObdobie
            '
            Me.BLookUpEditObdobie.DajLenPrezeranie = False
            Me.BLookUpEditObdobie.EditValueObject = Nothing
            Me.BLookUpEditObdobie.EnterIndex = 0
            Me.BLookUpEditObdobie.EnterStop = False
            Me.BLookUpEditObdobie.HodnotaAutomatickyPamatat = False
            Me.BLookUpEditObdobie.Location = New System.Drawing.Point(317, 2)
            Me.BLookUpEditObdobie.Name = "BLookUpEditObdobie"
            Me.BLookUpEditObdobie.NoCriteriaAutoHodnota = False
            Me.BLookUpEditObdobie.NoUpAndDown = True
            Me.BLookUpEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BLookUpEditObdobie.Size = New System.Drawing.Size(107, 20)
            Me.BLookUpEditObdobie.StyleController = Me.BLayoutControl1
            Me.BLookUpEditObdobie.TabIndex = 16
            Me.BLookUpEditObdobie.VypniTriBodkyTlacitka = False
            '
            'BTextEditPoslednyPrijem
            '
            Me.BTextEditPoslednyPrijem.EnterIndex = 0
            Me.BTextEditPoslednyPrijem.EnterStop = False
            Me.BTextEditPoslednyPrijem.HodnotaAutomatickyPamatat = False
            Me.BTextEditPoslednyPrijem.Location = New System.Drawing.Point(134, 448)
            Me.BTextEditPoslednyPrijem.Name = "BTextEditPoslednyPrijem"
            Me.BTextEditPoslednyPrijem.NoUpAndDown = True
            Me.BTextEditPoslednyPrijem.Properties.AllowFocused = False
            Me.BTextEditPoslednyPrijem.Properties.Appearance.Options.UseTextOptions = True
            Me.BTextEditPoslednyPrijem.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditPoslednyPrijem.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
            Me.BTextEditPoslednyPrijem.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Me.BTextEditPoslednyPrijem.Properties.EditFormat.FormatString = "d"
            Me.BTextEditPoslednyPrijem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Me.BTextEditPoslednyPrijem.Properties.ReadOnly = True
            Me.BTextEditPoslednyPrijem.ReadOnlyKeepNormalColors = True
            Me.BTextEditPoslednyPrijem.Size = New System.Drawing.Size(110, 20)
            Me.BTextEditPoslednyPrijem.StyleController = Me.BLayoutControl1
            Me.BTextEditPoslednyPrijem.TabIndex = 17
            '
            'BTextEditPoslednyVydaj
            '
            Me.BTextEditPoslednyVydaj.EnterIndex = 0
            Me.BTextEditPoslednyVydaj.EnterStop = False
            Me.BTextEditPoslednyVydaj.HodnotaAutomatickyPamatat = False
            Me.BTextEditPoslednyVydaj.Location = New System.Drawing.Point(408, 448)
            Me.BTextEditPoslednyVydaj.Name = "BTextEditPoslednyVydaj"
            Me.BTextEditPoslednyVydaj.NoUpAndDown = True
            Me.BTextEditPoslednyVydaj.Properties.AllowFocused = False
            Me.BTextEditPoslednyVydaj.Properties.Appearance.Options.UseTextOptions = True
            Me.BTextEditPoslednyVydaj.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditPoslednyVydaj.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
            Me.BTextEditPoslednyVydaj.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Me.BTextEditPoslednyVydaj.Properties.EditFormat.FormatString = "d"
            Me.BTextEditPoslednyVydaj.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Me.BTextEditPoslednyVydaj.Properties.ReadOnly = True
            Me.BTextEditPoslednyVydaj.ReadOnlyKeepNormalColors = True
            Me.BTextEditPoslednyVydaj.Size = New System.Drawing.Size(110, 20)
            Me.BTextEditPoslednyVydaj.StyleController = Me.BLayoutControl1
            Me.BTextEditPoslednyVydaj.TabIndex = 17
            '
            'LayoutControlGroup1
            '
            Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
            Me.LayoutControlGroup1.GroupBordersVisible = False
            Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemVyberSkladu, Me.LayoutControlItemVyberObdobia, Me.EmptySpaceItem2, Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.BLayoutControlItemPriemCeny, Me.BEmptySpaceItem1, Me.LayoutControlItem3, Me.BEmptySpaceItem2, Me.LayoutControlItem2})
            Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
            Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
            Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
            Me.LayoutControlGroup1.Size = New System.Drawing.Size(858, 470)
            Me.LayoutControlGroup1.TextVisible = False
            '
            'LayoutControlItemVyberSkladu
            '
            Me.LayoutControlItemVyberSkladu.Control = Me.BComboBoxEditSklad
            Me.LayoutControlItemVyberSkladu.CustomizationFormText = "Výber skladu"
            Me.LayoutControlItemVyberSkladu.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlItemVyberSkladu.MaxSize = New System.Drawing.Size(231, 0)
            Me.LayoutControlItemVyberSkladu.MinSize = New System.Drawing.Size(231, 24)
            Me.LayoutControlItemVyberSkladu.Name = "LayoutControlItemVyberSkladu"
            Me.LayoutControlItemVyberSkladu.Size = New System.Drawing.Size(231, 26)
            Me.LayoutControlItemVyberSkladu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItemVyberSkladu.Text = "Výber skladu"
            Me.LayoutControlItemVyberSkladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.LayoutControlItemVyberSkladu.TextSize = New System.Drawing.Size(61, 13)
            Me.LayoutControlItemVyberSkladu.TextToControlDistance = 14
            '
            'LayoutControlItemVyberObdobia
            '
            Me.LayoutControlItemVyberObdobia.Control = Me.BLookUpEditObdobie
            Me.LayoutControlItemVyberObdobia.CustomizationFormText = "Výber obdobia"
            Me.LayoutControlItemVyberObdobia.Location = New System.Drawing.Point(241, 0)
            Me.LayoutControlItemVyberObdobia.MaxSize = New System.Drawing.Size(185, 24)
            Me.LayoutControlItemVyberObdobia.MinSize = New System.Drawing.Size(185, 24)
            Me.LayoutControlItemVyberObdobia.Name = "LayoutControlItemVyberObdobia"
            Me.LayoutControlItemVyberObdobia.Size = New System.Drawing.Size(185, 26)
            Me.LayoutControlItemVyberObdobia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItemVyberObdobia.Text = "Výber obdobia"
            Me.LayoutControlItemVyberObdobia.TextSize = New System.Drawing.Size(69, 13)
            '
            'EmptySpaceItem2
            '
            Me.EmptySpaceItem2.AllowHotTrack = False
            Me.EmptySpaceItem2.Location = New System.Drawing.Point(426, 0)
            Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 24)
            Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
            Me.EmptySpaceItem2.Size = New System.Drawing.Size(339, 26)
            Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
            '
            'LayoutControlItem1
            '
            Me.LayoutControlItem1.Control = Me.GridControl1
            Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 26)
            Me.LayoutControlItem1.Name = "LayoutControlItem1"
            Me.LayoutControlItem1.Size = New System.Drawing.Size(858, 420)
            Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem1.TextVisible = False
            '
            'EmptySpaceItem3
            '
            Me.EmptySpaceItem3.AllowHotTrack = False
            Me.EmptySpaceItem3.Location = New System.Drawing.Point(231, 0)
            Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
            Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
            Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
            Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 26)
            Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
            '
            'BLayoutControlItemPriemCeny
            '
            Me.BLayoutControlItemPriemCeny.Control = Me.BSimpleButtonPriemCeny
            Me.BLayoutControlItemPriemCeny.Location = New System.Drawing.Point(765, 0)
            Me.BLayoutControlItemPriemCeny.Name = "BLayoutControlItemPriemCeny"
            Me.BLayoutControlItemPriemCeny.Size = New System.Drawing.Size(93, 26)
            Me.BLayoutControlItemPriemCeny.TextSize = New System.Drawing.Size(0, 0)
            Me.BLayoutControlItemPriemCeny.TextVisible = False
            '
            'BEmptySpaceItem1
            '
            Me.BEmptySpaceItem1.AllowHotTrack = False
            Me.BEmptySpaceItem1.Location = New System.Drawing.Point(520, 446)
            Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
            Me.BEmptySpaceItem1.Size = New System.Drawing.Size(338, 24)
            Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
            '
            'LayoutControlItem3
            '
            Me.LayoutControlItem3.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
            Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
            Me.LayoutControlItem3.Control = Me.BTextEditPoslednyVydaj
            Me.LayoutControlItem3.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
            Me.LayoutControlItem3.CustomizationFormText = "Posledný výdaj"
            Me.LayoutControlItem3.Location = New System.Drawing.Point(274, 446)
            Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(246, 24)
            Me.LayoutControlItem3.MinSize = New System.Drawing.Size(246, 24)
            Me.LayoutControlItem3.Name = "LayoutControlItem3"
            Me.LayoutControlItem3.Size = New System.Drawing.Size(246, 24)
            Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItem3.Text = "Posledný výdaj"
            Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
            Me.LayoutControlItem3.TextSize = New System.Drawing.Size(127, 20)
            Me.LayoutControlItem3.TextToControlDistance = 5
            '
            'BEmptySpaceItem2
            '
            Me.BEmptySpaceItem2.AllowHotTrack = False
            Me.BEmptySpaceItem2.Location = New System.Drawing.Point(246, 446)
            Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(28, 24)
            Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(28, 24)
            Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
            Me.BEmptySpaceItem2.Size = New System.Drawing.Size(28, 24)
            Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
            '
            'LayoutControlItem2
            '
            Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            Me.LayoutControlItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
            Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
            Me.LayoutControlItem2.Control = Me.BTextEditPoslednyPrijem
            Me.LayoutControlItem2.CustomizationFormText = "Posledný príjem"
            Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 446)
            Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(246, 24)
            Me.LayoutControlItem2.MinSize = New System.Drawing.Size(246, 24)
            Me.LayoutControlItem2.Name = "LayoutControlItem2"
            Me.LayoutControlItem2.Size = New System.Drawing.Size(246, 24)
            Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItem2.Text = "Posledný príjem"
            Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
            Me.LayoutControlItem2.TextSize = New System.Drawing.Size(127, 20)
            Me.LayoutControlItem2.TextToControlDistance = 5
            '
            'GridColumnHodnota
            '
            Me.GridColumnHodnota.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
            Me.GridColumnHodnota.AppearanceHeader.Options.UseFont = True
            Me.GridColumnHodnota.AppearanceHeader.Options.UseTextOptions = True
            Me.GridColumnHodnota.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.GridColumnHodnota.Caption = "Hodnota"
            Me.GridColumnHodnota.DisplayFormat.FormatString = "N5"
            Me.GridColumnHodnota.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Me.GridColumnHodnota.FieldName = "Hodnota"
            Me.GridColumnHodnota.Name = "GridColumnHodnota"
            Me.GridColumnHodnota.OptionsColumn.AllowMove = False
            Me.GridColumnHodnota.OptionsColumn.AllowSize = False
            Me.GridColumnHodnota.OptionsColumn.FixedWidth = True
            Me.GridColumnHodnota.Visible = True
            Me.GridColumnHodnota.VisibleIndex = 3
            Me.GridColumnHodnota.Width = 132
            '
            'uPanelKartaPEVE
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.Controls.Add(Me.BLayoutControl1)
            Me.Name = "uPanelKartaPEVE"
            Me.Size = New System.Drawing.Size(858, 470)
            CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.BLayoutControl1.ResumeLayout(False)
            CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditPoslednyPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditPoslednyVydaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemVyberSkladu, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemVyberObdobia, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemPriemCeny, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
    End Class
End Namespace

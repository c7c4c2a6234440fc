Namespace EcoSun.Win.Fenrevel
Partial Class uPanelKartaPrehladPohyby
    Inherits Fw.Win.uPanelEmpty

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BSimpleButtonPriemCeny = New Fw.Win.bSimpleButton()
        Me.BTextEditPoslednyPrijem = New Fw.Win.bTextEdit()
        Me.BLookUpEditRok = New Fw.Win.bLookUpEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BLabelControl3 = New Fw.Win.bLabelControl()
        Me.BTextEditPotrObj = New Fw.Win.bTextEdit()
        Me.BTextEditKontr = New Fw.Win.bTextEdit()
        Me.BLabelControl2 = New Fw.Win.bLabelControl()
        Me.BLabelControl1 = New Fw.Win.bLabelControl()
        Me.BTextEditDispMno = New Fw.Win.bTextEdit()
        Me.BComboBoxEditSklad = New Fw.Win.bComboBoxEdit()
        Me.BTextEditPoslednyVydaj = New Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupAll = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupTable = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupInfo = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemDisp = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKs1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKont = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKs2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPotrObj = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKs3 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroupFilter = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemVyberSkladu = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVyberObdobia = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPoslednyPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPotrObj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKontr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDispMno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoslednyVydaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDisp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKs1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKont, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKs2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPotrObj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKs3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyberSkladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyberObdobia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPriemCeny)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoslednyPrijem)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditRok)
        Me.BLayoutControl1.Controls.Add(Me.GridControl1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPotrObj)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKontr)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDispMno)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditSklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoslednyVydaj)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(947, 219, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(823, 397)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonPriemCeny
        '
        Me.BSimpleButtonPriemCeny.EnterIndex = 0
        Me.BSimpleButtonPriemCeny.EnterMoveNextControl = False
        Me.BSimpleButtonPriemCeny.EnterStop = False
        Me.BSimpleButtonPriemCeny.Location = New System.Drawing.Point(735, 2)
        Me.BSimpleButtonPriemCeny.Name = "BSimpleButtonPriemCeny"
        Me.BSimpleButtonPriemCeny.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPriemCeny.Size = New System.Drawing.Size(87, 22)
        Me.BSimpleButtonPriemCeny.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPriemCeny.TabIndex = 19
        Me.BSimpleButtonPriemCeny.Text = "Tlač"
        '
        'BTextEditPoslednyPrijem
        '
        Me.BTextEditPoslednyPrijem.EnterIndex = 0
        Me.BTextEditPoslednyPrijem.EnterStop = False
        Me.BTextEditPoslednyPrijem.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoslednyPrijem.Location = New System.Drawing.Point(133, 375)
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
        Me.BTextEditPoslednyPrijem.Size = New System.Drawing.Size(112, 20)
        Me.BTextEditPoslednyPrijem.StyleController = Me.BLayoutControl1
        Me.BTextEditPoslednyPrijem.TabIndex = 17
        '
        'BLookUpEditRok
        '
        Me.BLookUpEditRok.DajLenPrezeranie = False
        Me.BLookUpEditRok.EditValueObject = Nothing
        Me.BLookUpEditRok.EnterIndex = 0
        Me.BLookUpEditRok.EnterStop = False
        Me.BLookUpEditRok.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditRok.Location = New System.Drawing.Point(316, 2)
        Me.BLookUpEditRok.Name = "BLookUpEditRok"
        Me.BLookUpEditRok.NoCriteriaAutoHodnota = False
        Me.BLookUpEditRok.NoUpAndDown = True
        Me.BLookUpEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditRok.Size = New System.Drawing.Size(109, 20)
        Me.BLookUpEditRok.StyleController = Me.BLayoutControl1
        Me.BLookUpEditRok.TabIndex = 16
        Me.BLookUpEditRok.VypniTriBodkyTlacitka = False
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(1, 28)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(821, 319)
        Me.GridControl1.TabIndex = 15
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.SummariesIgnoreNullValues = True
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupedColumns = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumn1.AppearanceHeader.Options.UseFont = True
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn1.Caption = COLUMN_1_NAME
        Me.GridColumn1.DisplayFormat.FormatString = "D2"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn1.FieldName = COLUMN_1_NAME
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowMove = False
        Me.GridColumn1.OptionsColumn.AllowSize = False
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 67
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumn2.AppearanceHeader.Options.UseFont = True
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn2.Caption = "Príjem"
        Me.GridColumn2.DisplayFormat.FormatString = "N4"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn2.FieldName = COLUMN_2_NAME
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowMove = False
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, COLUMN_2_NAME, "{0:N4}")})
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 132
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumn3.AppearanceHeader.Options.UseFont = True
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn3.Caption = "Výdaj"
        Me.GridColumn3.DisplayFormat.FormatString = "N4"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = COLUMN_3_NAME
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowMove = False
        Me.GridColumn3.OptionsColumn.AllowSize = False
        Me.GridColumn3.OptionsColumn.FixedWidth = True
        Me.GridColumn3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, COLUMN_3_NAME, "{0:N4}")})
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 147
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumn4.AppearanceHeader.Options.UseFont = True
        Me.GridColumn4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn4.Caption = COLUMN_4_NAME
        Me.GridColumn4.DisplayFormat.FormatString = "N4"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = COLUMN_4_NAME
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowMove = False
        Me.GridColumn4.OptionsColumn.AllowSize = False
        Me.GridColumn4.OptionsColumn.FixedWidth = True
        Me.GridColumn4.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, COLUMN_4_NAME, "{0:N4}")})
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 166
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "..."
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.AllowMove = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 240
        '
        'BLabelControl3
        '
        Me.BLabelControl3.Appearance.Options.UseTextOptions = True
        Me.BLabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BLabelControl3.FontAutoSize = False
        Me.BLabelControl3.Location = New System.Drawing.Point(768, 354)
        Me.BLabelControl3.Name = "BLabelControl3"
        Me.BLabelControl3.Size = New System.Drawing.Size(43, 13)
        Me.BLabelControl3.StyleController = Me.BLayoutControl1
        Me.BLabelControl3.TabIndex = 13
        Me.BLabelControl3.Text = "ks"
        '
        'BTextEditPotrObj
        '
        Me.BTextEditPotrObj.EnterIndex = 0
        Me.BTextEditPotrObj.EnterStop = False
        Me.BTextEditPotrObj.HodnotaAutomatickyPamatat = False
        Me.BTextEditPotrObj.Location = New System.Drawing.Point(666, 351)
        Me.BTextEditPotrObj.Name = "BTextEditPotrObj"
        Me.BTextEditPotrObj.NoUpAndDown = True
        Me.BTextEditPotrObj.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPotrObj.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPotrObj.Properties.DisplayFormat.FormatString = "N3"
        Me.BTextEditPotrObj.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditPotrObj.Properties.ReadOnly = True
        Me.BTextEditPotrObj.ReadOnlyKeepNormalColors = True
        Me.BTextEditPotrObj.Size = New System.Drawing.Size(99, 20)
        Me.BTextEditPotrObj.StyleController = Me.BLayoutControl1
        Me.BTextEditPotrObj.TabIndex = 12
        Me.BTextEditPotrObj.TabStop = False
        '
        'BTextEditKontr
        '
        Me.BTextEditKontr.EnterIndex = 0
        Me.BTextEditKontr.EnterStop = False
        Me.BTextEditKontr.HodnotaAutomatickyPamatat = False
        Me.BTextEditKontr.Location = New System.Drawing.Point(410, 351)
        Me.BTextEditKontr.Name = "BTextEditKontr"
        Me.BTextEditKontr.NoUpAndDown = True
        Me.BTextEditKontr.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditKontr.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditKontr.Properties.DisplayFormat.FormatString = "N3"
        Me.BTextEditKontr.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditKontr.Properties.ReadOnly = True
        Me.BTextEditKontr.ReadOnlyKeepNormalColors = True
        Me.BTextEditKontr.Size = New System.Drawing.Size(111, 20)
        Me.BTextEditKontr.StyleController = Me.BLayoutControl1
        Me.BTextEditKontr.TabIndex = 11
        Me.BTextEditKontr.TabStop = False
        '
        'BLabelControl2
        '
        Me.BLabelControl2.Appearance.Options.UseTextOptions = True
        Me.BLabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLabelControl2.FontAutoSize = False
        Me.BLabelControl2.Location = New System.Drawing.Point(524, 354)
        Me.BLabelControl2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.BLabelControl2.Name = "BLabelControl2"
        Me.BLabelControl2.Size = New System.Drawing.Size(19, 17)
        Me.BLabelControl2.StyleController = Me.BLayoutControl1
        Me.BLabelControl2.TabIndex = 10
        Me.BLabelControl2.Text = "ks"
        '
        'BLabelControl1
        '
        Me.BLabelControl1.Appearance.Options.UseTextOptions = True
        Me.BLabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Location = New System.Drawing.Point(248, 354)
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.Size = New System.Drawing.Size(19, 17)
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        Me.BLabelControl1.TabIndex = 9
        Me.BLabelControl1.Text = "ks"
        '
        'BTextEditDispMno
        '
        Me.BTextEditDispMno.EnterIndex = 0
        Me.BTextEditDispMno.EnterStop = False
        Me.BTextEditDispMno.HodnotaAutomatickyPamatat = False
        Me.BTextEditDispMno.Location = New System.Drawing.Point(133, 351)
        Me.BTextEditDispMno.Name = "BTextEditDispMno"
        Me.BTextEditDispMno.NoUpAndDown = True
        Me.BTextEditDispMno.Properties.AllowFocused = False
        Me.BTextEditDispMno.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditDispMno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDispMno.Properties.DisplayFormat.FormatString = "N3"
        Me.BTextEditDispMno.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditDispMno.Properties.ReadOnly = True
        Me.BTextEditDispMno.ReadOnlyKeepNormalColors = True
        Me.BTextEditDispMno.Size = New System.Drawing.Size(112, 20)
        Me.BTextEditDispMno.StyleController = Me.BLayoutControl1
        Me.BTextEditDispMno.TabIndex = 6
        Me.BTextEditDispMno.TabStop = False
        '
        'BComboBoxEditSklad
        '
        Me.BComboBoxEditSklad.EnterIndex = 0
        Me.BComboBoxEditSklad.EnterStop = False
        Me.BComboBoxEditSklad.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditSklad.Location = New System.Drawing.Point(76, 2)
        Me.BComboBoxEditSklad.Name = "BComboBoxEditSklad"
        Me.BComboBoxEditSklad.NoUpAndDown = False
        Me.BComboBoxEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditSklad.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditSklad.Size = New System.Drawing.Size(154, 20)
        Me.BComboBoxEditSklad.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditSklad.TabIndex = 4
        '
        'BTextEditPoslednyVydaj
        '
        Me.BTextEditPoslednyVydaj.EnterIndex = 0
        Me.BTextEditPoslednyVydaj.EnterStop = False
        Me.BTextEditPoslednyVydaj.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoslednyVydaj.Location = New System.Drawing.Point(410, 375)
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
        Me.BTextEditPoslednyVydaj.Size = New System.Drawing.Size(111, 20)
        Me.BTextEditPoslednyVydaj.StyleController = Me.BLayoutControl1
        Me.BTextEditPoslednyVydaj.TabIndex = 17
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupAll})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(823, 397)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupAll
        '
        Me.LayoutControlGroupAll.GroupBordersVisible = False
        Me.LayoutControlGroupAll.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupTable, Me.LayoutControlGroupFilter})
        Me.LayoutControlGroupAll.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupAll.Name = "LayoutControlGroupAll"
        Me.LayoutControlGroupAll.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupAll.Size = New System.Drawing.Size(823, 397)
        Me.LayoutControlGroupAll.TextVisible = False
        '
        'LayoutControlGroupTable
        '
        Me.LayoutControlGroupTable.GroupBordersVisible = False
        Me.LayoutControlGroupTable.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlGroupInfo})
        Me.LayoutControlGroupTable.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlGroupTable.Name = "LayoutControlGroupTable"
        Me.LayoutControlGroupTable.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupTable.Size = New System.Drawing.Size(823, 371)
        Me.LayoutControlGroupTable.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(823, 323)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroupInfo
        '
        Me.LayoutControlGroupInfo.GroupBordersVisible = False
        Me.LayoutControlGroupInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDisp, Me.LayoutControlItemKs1, Me.LayoutControlItemKont, Me.LayoutControlItemKs2, Me.LayoutControlItemPotrObj, Me.LayoutControlItemKs3, Me.EmptySpaceItem2, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem6, Me.EmptySpaceItem7})
        Me.LayoutControlGroupInfo.Location = New System.Drawing.Point(0, 323)
        Me.LayoutControlGroupInfo.Name = "LayoutControlGroupInfo"
        Me.LayoutControlGroupInfo.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupInfo.Size = New System.Drawing.Size(823, 48)
        '
        'LayoutControlItemDisp
        '
        Me.LayoutControlItemDisp.AllowHtmlStringInCaption = True
        Me.LayoutControlItemDisp.Control = Me.BTextEditDispMno
        Me.LayoutControlItemDisp.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDisp.MaxSize = New System.Drawing.Size(246, 24)
        Me.LayoutControlItemDisp.MinSize = New System.Drawing.Size(246, 24)
        Me.LayoutControlItemDisp.Name = "LayoutControlItemDisp"
        Me.LayoutControlItemDisp.Size = New System.Drawing.Size(246, 24)
        Me.LayoutControlItemDisp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDisp.Text = "<b>Disponibilné množstvo</b>"
        Me.LayoutControlItemDisp.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemDisp.TextSize = New System.Drawing.Size(127, 13)
        Me.LayoutControlItemDisp.TextToControlDistance = 5
        '
        'LayoutControlItemKs1
        '
        Me.LayoutControlItemKs1.Control = Me.BLabelControl1
        Me.LayoutControlItemKs1.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutControlItemKs1.Location = New System.Drawing.Point(246, 0)
        Me.LayoutControlItemKs1.MaxSize = New System.Drawing.Size(31, 24)
        Me.LayoutControlItemKs1.MinSize = New System.Drawing.Size(31, 24)
        Me.LayoutControlItemKs1.Name = "LayoutControlItemKs1"
        Me.LayoutControlItemKs1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 5, 2)
        Me.LayoutControlItemKs1.Size = New System.Drawing.Size(31, 24)
        Me.LayoutControlItemKs1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemKs1.Text = "ks"
        Me.LayoutControlItemKs1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemKs1.TextVisible = False
        '
        'LayoutControlItemKont
        '
        Me.LayoutControlItemKont.AllowHtmlStringInCaption = True
        Me.LayoutControlItemKont.Control = Me.BTextEditKontr
        Me.LayoutControlItemKont.Location = New System.Drawing.Point(277, 0)
        Me.LayoutControlItemKont.MaxSize = New System.Drawing.Size(245, 24)
        Me.LayoutControlItemKont.MinSize = New System.Drawing.Size(245, 24)
        Me.LayoutControlItemKont.Name = "LayoutControlItemKont"
        Me.LayoutControlItemKont.Size = New System.Drawing.Size(245, 24)
        Me.LayoutControlItemKont.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemKont.Text = "<b>Kontrahované</b>"
        Me.LayoutControlItemKont.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemKont.TextSize = New System.Drawing.Size(127, 13)
        Me.LayoutControlItemKont.TextToControlDistance = 5
        '
        'LayoutControlItemKs2
        '
        Me.LayoutControlItemKs2.Control = Me.BLabelControl2
        Me.LayoutControlItemKs2.Location = New System.Drawing.Point(522, 0)
        Me.LayoutControlItemKs2.MaxSize = New System.Drawing.Size(31, 24)
        Me.LayoutControlItemKs2.MinSize = New System.Drawing.Size(31, 24)
        Me.LayoutControlItemKs2.Name = "LayoutControlItemKs2"
        Me.LayoutControlItemKs2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 5, 2)
        Me.LayoutControlItemKs2.Size = New System.Drawing.Size(31, 24)
        Me.LayoutControlItemKs2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemKs2.Text = "ks"
        Me.LayoutControlItemKs2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemKs2.TextVisible = False
        '
        'LayoutControlItemPotrObj
        '
        Me.LayoutControlItemPotrObj.AllowHtmlStringInCaption = True
        Me.LayoutControlItemPotrObj.Control = Me.BTextEditPotrObj
        Me.LayoutControlItemPotrObj.Location = New System.Drawing.Point(553, 0)
        Me.LayoutControlItemPotrObj.MaxSize = New System.Drawing.Size(213, 24)
        Me.LayoutControlItemPotrObj.MinSize = New System.Drawing.Size(213, 24)
        Me.LayoutControlItemPotrObj.Name = "LayoutControlItemPotrObj"
        Me.LayoutControlItemPotrObj.Size = New System.Drawing.Size(213, 24)
        Me.LayoutControlItemPotrObj.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPotrObj.Text = "<b>Potrebné objednať</b>"
        Me.LayoutControlItemPotrObj.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItemKs3
        '
        Me.LayoutControlItemKs3.Control = Me.BLabelControl3
        Me.LayoutControlItemKs3.Location = New System.Drawing.Point(766, 0)
        Me.LayoutControlItemKs3.Name = "LayoutControlItemKs3"
        Me.LayoutControlItemKs3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItemKs3.Size = New System.Drawing.Size(47, 48)
        Me.LayoutControlItemKs3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemKs3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(813, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.BTextEditPoslednyPrijem
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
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
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.BTextEditPoslednyVydaj
        Me.LayoutControlItem3.CustomizationFormText = "Posledný výdaj"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(277, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem3.Text = "Posledný výdaj"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(127, 20)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(246, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(31, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(553, 24)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(213, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(522, 24)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(31, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupFilter
        '
        Me.LayoutControlGroupFilter.GroupBordersVisible = False
        Me.LayoutControlGroupFilter.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemVyberSkladu, Me.EmptySpaceItem3, Me.LayoutControlItemVyberObdobia, Me.EmptySpaceItem5, Me.BLayoutControlItem1})
        Me.LayoutControlGroupFilter.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupFilter.Name = "LayoutControlGroupFilter"
        Me.LayoutControlGroupFilter.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupFilter.Size = New System.Drawing.Size(823, 26)
        Me.LayoutControlGroupFilter.TextVisible = False
        '
        'LayoutControlItemVyberSkladu
        '
        Me.LayoutControlItemVyberSkladu.Control = Me.BComboBoxEditSklad
        Me.LayoutControlItemVyberSkladu.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemVyberSkladu.MaxSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItemVyberSkladu.MinSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItemVyberSkladu.Name = "LayoutControlItemVyberSkladu"
        Me.LayoutControlItemVyberSkladu.Size = New System.Drawing.Size(231, 26)
        Me.LayoutControlItemVyberSkladu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemVyberSkladu.Text = "Výber skladu"
        Me.LayoutControlItemVyberSkladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemVyberSkladu.TextSize = New System.Drawing.Size(61, 13)
        Me.LayoutControlItemVyberSkladu.TextToControlDistance = 14
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(426, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(308, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemVyberObdobia
        '
        Me.LayoutControlItemVyberObdobia.Control = Me.BLookUpEditRok
        Me.LayoutControlItemVyberObdobia.Location = New System.Drawing.Point(241, 0)
        Me.LayoutControlItemVyberObdobia.MaxSize = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemVyberObdobia.MinSize = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemVyberObdobia.Name = "LayoutControlItemVyberObdobia"
        Me.LayoutControlItemVyberObdobia.Size = New System.Drawing.Size(185, 26)
        Me.LayoutControlItemVyberObdobia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemVyberObdobia.Text = "Výber obdobia"
        Me.LayoutControlItemVyberObdobia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemVyberObdobia.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItemVyberObdobia.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(231, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonPriemCeny
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(734, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(89, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'uPanelKartaPrehladPohyby
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelKartaPrehladPohyby"
        Me.Size = New System.Drawing.Size(823, 397)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPoslednyPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPotrObj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKontr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDispMno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoslednyVydaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDisp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKs1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKont, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKs2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPotrObj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKs3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyberSkladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyberObdobia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace

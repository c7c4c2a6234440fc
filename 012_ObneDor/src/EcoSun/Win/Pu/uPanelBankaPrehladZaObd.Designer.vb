Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelBankaPrehladZaObd
    Inherits ObneDor.Fw.Win.uPanelEmpty

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPocStav = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPrepocet = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditObdobie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPrijem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnVydaj = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnZostatok = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPrijem2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnVydaj2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnZostatok2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pbLookUpEditXpcBanka = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditMena = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPocStavEur = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupTable = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layPocstavEur = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroupFilter = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemVyberObdobia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPocStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLookUpEditXpcBanka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocStavEur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPocstavEur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyberObdobia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocStav)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrepocet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdobie)
        Me.BLayoutControl1.Controls.Add(Me.GridControl1)
        Me.BLayoutControl1.Controls.Add(Me.pbLookUpEditXpcBanka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocStavEur)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(449, 388, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(756, 414)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditPocStav
        '
        Me.BTextEditPocStav.EnterIndex = 0
        Me.BTextEditPocStav.EnterStop = False
        Me.BTextEditPocStav.HodnotaAutomatickyPamatat = False
        Me.BTextEditPocStav.Location = New System.Drawing.Point(205, 38)
        Me.BTextEditPocStav.Name = "BTextEditPocStav"
        Me.BTextEditPocStav.NemenitDisabledColor = False
        Me.BTextEditPocStav.NezobrazovatKalkulacku = True
        Me.BTextEditPocStav.NezobrazovatNulu = False
        Me.BTextEditPocStav.Properties.ReadOnly = True
        Me.BTextEditPocStav.Size = New System.Drawing.Size(90, 20)
        Me.BTextEditPocStav.StyleController = Me.BLayoutControl1
        Me.BTextEditPocStav.TabIndex = 169
        Me.BTextEditPocStav.TabStop = False
        Me.BTextEditPocStav.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.Location = New System.Drawing.Point(643, 12)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.Size = New System.Drawing.Size(101, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        Me.BSimpleButton2.TabIndex = 168
        Me.BSimpleButton2.Text = "Tlač"
        '
        'BSimpleButtonPrepocet
        '
        Me.BSimpleButtonPrepocet.EnterIndex = 0
        Me.BSimpleButtonPrepocet.EnterMoveNextControl = False
        Me.BSimpleButtonPrepocet.EnterStop = False
        Me.BSimpleButtonPrepocet.Location = New System.Drawing.Point(537, 12)
        Me.BSimpleButtonPrepocet.Name = "BSimpleButtonPrepocet"
        Me.BSimpleButtonPrepocet.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrepocet.Size = New System.Drawing.Size(102, 22)
        Me.BSimpleButtonPrepocet.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPrepocet.TabIndex = 167
        Me.BSimpleButtonPrepocet.Text = "Prepočítať"
        '
        'BLookUpEditObdobie
        '
        Me.BLookUpEditObdobie.DajLenPrezeranie = False
        Me.BLookUpEditObdobie.EditValueObject = Nothing
        Me.BLookUpEditObdobie.EnterIndex = 0
        Me.BLookUpEditObdobie.EnterStop = False
        Me.BLookUpEditObdobie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditObdobie.Location = New System.Drawing.Point(383, 12)
        Me.BLookUpEditObdobie.Name = "BLookUpEditObdobie"
        Me.BLookUpEditObdobie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdobie.NoUpAndDown = True
        Me.BLookUpEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditObdobie.Size = New System.Drawing.Size(77, 20)
        Me.BLookUpEditObdobie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObdobie.TabIndex = 16
        Me.BLookUpEditObdobie.VypniTriBodkyTlacitka = False
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(12, 70)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(732, 332)
        Me.GridControl1.TabIndex = 15
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumnPrijem, Me.GridColumnVydaj, Me.GridColumnZostatok, Me.GridColumnPrijem2, Me.GridColumnVydaj2, Me.GridColumnZostatok2, Me.GridColumn5})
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
        Me.GridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GridColumn1.AppearanceHeader.Options.UseFont = True
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn1.Caption = COLUMN_1_NAME
        Me.GridColumn1.FieldName = COLUMN_1_NAME
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowMove = False
        Me.GridColumn1.OptionsColumn.AllowSize = False
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 50
        '
        'GridColumnPrijem
        '
        Me.GridColumnPrijem.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GridColumnPrijem.AppearanceHeader.Options.UseFont = True
        Me.GridColumnPrijem.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPrijem.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPrijem.Caption = "Príjem"
        Me.GridColumnPrijem.DisplayFormat.FormatString = "{0:#,##0.00;;\}"
        Me.GridColumnPrijem.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumnPrijem.FieldName = COLUMN_2_NAME
        Me.GridColumnPrijem.Name = "GridColumnPrijem"
        Me.GridColumnPrijem.OptionsColumn.AllowEdit = False
        Me.GridColumnPrijem.OptionsColumn.AllowMove = False
        Me.GridColumnPrijem.OptionsColumn.AllowSize = False
        Me.GridColumnPrijem.OptionsColumn.FixedWidth = True
        Me.GridColumnPrijem.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, COLUMN_2_NAME, "{0:N2}")})
        Me.GridColumnPrijem.Visible = True
        Me.GridColumnPrijem.VisibleIndex = 1
        Me.GridColumnPrijem.Width = 100
        '
        'GridColumnVydaj
        '
        Me.GridColumnVydaj.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GridColumnVydaj.AppearanceHeader.Options.UseFont = True
        Me.GridColumnVydaj.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnVydaj.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnVydaj.Caption = "Výdaj"
        Me.GridColumnVydaj.DisplayFormat.FormatString = "{0:#,##0.00;;\}"
        Me.GridColumnVydaj.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumnVydaj.FieldName = COLUMN_3_NAME
        Me.GridColumnVydaj.Name = "GridColumnVydaj"
        Me.GridColumnVydaj.OptionsColumn.AllowEdit = False
        Me.GridColumnVydaj.OptionsColumn.AllowMove = False
        Me.GridColumnVydaj.OptionsColumn.AllowSize = False
        Me.GridColumnVydaj.OptionsColumn.FixedWidth = True
        Me.GridColumnVydaj.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, COLUMN_3_NAME, "{0:N2}")})
        Me.GridColumnVydaj.Visible = True
        Me.GridColumnVydaj.VisibleIndex = 2
        Me.GridColumnVydaj.Width = 100
        '
        'GridColumnZostatok
        '
        Me.GridColumnZostatok.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GridColumnZostatok.AppearanceHeader.Options.UseFont = True
        Me.GridColumnZostatok.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnZostatok.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnZostatok.Caption = COLUMN_4_NAME
        Me.GridColumnZostatok.DisplayFormat.FormatString = "{0:#,##0.00;;\}"
        Me.GridColumnZostatok.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumnZostatok.FieldName = COLUMN_4_NAME
        Me.GridColumnZostatok.Name = "GridColumnZostatok"
        Me.GridColumnZostatok.OptionsColumn.AllowEdit = False
        Me.GridColumnZostatok.OptionsColumn.AllowMove = False
        Me.GridColumnZostatok.OptionsColumn.AllowSize = False
        Me.GridColumnZostatok.OptionsColumn.FixedWidth = True
        Me.GridColumnZostatok.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, COLUMN_4_NAME, "{0:N2}")})
        Me.GridColumnZostatok.Visible = True
        Me.GridColumnZostatok.VisibleIndex = 3
        Me.GridColumnZostatok.Width = 100
        '
        'GridColumnPrijem2
        '
        Me.GridColumnPrijem2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPrijem2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPrijem2.Caption = "Príjem EUR"
        Me.GridColumnPrijem2.DisplayFormat.FormatString = "{0:#,##0.00;;\}"
        Me.GridColumnPrijem2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumnPrijem2.FieldName = COLUMN_5_NAME
        Me.GridColumnPrijem2.Name = "GridColumnPrijem2"
        Me.GridColumnPrijem2.OptionsColumn.AllowEdit = False
        Me.GridColumnPrijem2.OptionsColumn.AllowMove = False
        Me.GridColumnPrijem2.OptionsColumn.AllowSize = False
        Me.GridColumnPrijem2.OptionsColumn.FixedWidth = True
        Me.GridColumnPrijem2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, COLUMN_5_NAME, "{0:N2}")})
        Me.GridColumnPrijem2.Visible = True
        Me.GridColumnPrijem2.VisibleIndex = 4
        Me.GridColumnPrijem2.Width = 100
        '
        'GridColumnVydaj2
        '
        Me.GridColumnVydaj2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnVydaj2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnVydaj2.Caption = "Výdaj EUR"
        Me.GridColumnVydaj2.DisplayFormat.FormatString = "{0:#,##0.00;;\}"
        Me.GridColumnVydaj2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumnVydaj2.FieldName = COLUMN_6_NAME
        Me.GridColumnVydaj2.Name = "GridColumnVydaj2"
        Me.GridColumnVydaj2.OptionsColumn.AllowEdit = False
        Me.GridColumnVydaj2.OptionsColumn.AllowMove = False
        Me.GridColumnVydaj2.OptionsColumn.AllowSize = False
        Me.GridColumnVydaj2.OptionsColumn.FixedWidth = True
        Me.GridColumnVydaj2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, COLUMN_6_NAME, "{0:N2}")})
        Me.GridColumnVydaj2.Visible = True
        Me.GridColumnVydaj2.VisibleIndex = 5
        Me.GridColumnVydaj2.Width = 100
        '
        'GridColumnZostatok2
        '
        Me.GridColumnZostatok2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnZostatok2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnZostatok2.Caption = "Zostatok EUR"
        Me.GridColumnZostatok2.DisplayFormat.FormatString = "{0:#,##0.00;;\}"
        Me.GridColumnZostatok2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumnZostatok2.FieldName = COLUMN_7_NAME
        Me.GridColumnZostatok2.Name = "GridColumnZostatok2"
        Me.GridColumnZostatok2.OptionsColumn.AllowEdit = False
        Me.GridColumnZostatok2.OptionsColumn.AllowMove = False
        Me.GridColumnZostatok2.OptionsColumn.AllowSize = False
        Me.GridColumnZostatok2.OptionsColumn.FixedWidth = True
        Me.GridColumnZostatok2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, COLUMN_7_NAME, "{0:N2}")})
        Me.GridColumnZostatok2.Visible = True
        Me.GridColumnZostatok2.VisibleIndex = 6
        Me.GridColumnZostatok2.Width = 100
        '
        'GridColumn5
        '
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 7
        Me.GridColumn5.Width = 64
        '
        'pbLookUpEditXpcBanka
        '
        Me.pbLookUpEditXpcBanka.DajLenPrezeranie = False
        Me.pbLookUpEditXpcBanka.EditValueObject = Nothing
        Me.pbLookUpEditXpcBanka.EnterIndex = 0
        Me.pbLookUpEditXpcBanka.EnterMoveNextControl = True
        Me.pbLookUpEditXpcBanka.EnterStop = False
        Me.pbLookUpEditXpcBanka.HodnotaAutomatickyPamatat = True
        Me.pbLookUpEditXpcBanka.Location = New System.Drawing.Point(60, 12)
        Me.pbLookUpEditXpcBanka.Name = "pbLookUpEditXpcPokladna"
        Me.pbLookUpEditXpcBanka.NoCriteriaAutoHodnota = False
        Me.pbLookUpEditXpcBanka.NoUpAndDown = True
        Me.pbLookUpEditXpcBanka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.pbLookUpEditXpcBanka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.pbLookUpEditXpcBanka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.pbLookUpEditXpcBanka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pbLookUpEditXpcBanka.Properties.NullText = "-"
        Me.pbLookUpEditXpcBanka.Size = New System.Drawing.Size(235, 20)
        Me.pbLookUpEditXpcBanka.StyleController = Me.BLayoutControl1
        Me.pbLookUpEditXpcBanka.TabIndex = 9
        Me.pbLookUpEditXpcBanka.VypniTriBodkyTlacitka = False
        '
        'BTextEditMena
        '
        Me.BTextEditMena.EnterIndex = 0
        Me.BTextEditMena.EnterStop = False
        Me.BTextEditMena.HodnotaAutomatickyPamatat = False
        Me.BTextEditMena.Location = New System.Drawing.Point(60, 38)
        Me.BTextEditMena.Name = "BTextEditMena"
        Me.BTextEditMena.NoUpAndDown = True
        Me.BTextEditMena.Properties.ReadOnly = True
        Me.BTextEditMena.ReadOnlyKeepNormalColors = True
        Me.BTextEditMena.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditMena.StyleController = Me.BLayoutControl1
        Me.BTextEditMena.TabIndex = 169
        Me.BTextEditMena.TabStop = False
        '
        'BCalcEditPocStavEur
        '
        Me.BCalcEditPocStavEur.EnterIndex = 0
        Me.BCalcEditPocStavEur.EnterStop = False
        Me.BCalcEditPocStavEur.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocStavEur.Location = New System.Drawing.Point(383, 38)
        Me.BCalcEditPocStavEur.Name = "BCalcEditPocStavEur"
        Me.BCalcEditPocStavEur.NemenitDisabledColor = False
        Me.BCalcEditPocStavEur.NezobrazovatKalkulacku = True
        Me.BCalcEditPocStavEur.NezobrazovatNulu = False
        Me.BCalcEditPocStavEur.Properties.ReadOnly = True
        Me.BCalcEditPocStavEur.Size = New System.Drawing.Size(77, 20)
        Me.BCalcEditPocStavEur.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocStavEur.TabIndex = 169
        Me.BCalcEditPocStavEur.TabStop = False
        Me.BCalcEditPocStavEur.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupTable, Me.LayoutControlGroupFilter})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(756, 414)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupTable
        '
        Me.LayoutControlGroupTable.GroupBordersVisible = False
        Me.LayoutControlGroupTable.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem4, Me.LayoutControlItem5, Me.LayoutControlItem2, Me.EmptySpaceItem3, Me.layPocstavEur, Me.EmptySpaceItem5})
        Me.LayoutControlGroupTable.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlGroupTable.Name = "LayoutControlGroupTable"
        Me.LayoutControlGroupTable.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupTable.Size = New System.Drawing.Size(736, 368)
        Me.LayoutControlGroupTable.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(736, 344)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(452, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(284, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditMena
        Me.LayoutControlItem5.CustomizationFormText = "Počiatočný stav"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(102, 24)
        Me.LayoutControlItem5.Text = "Mena"
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(43, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPocStav
        Me.LayoutControlItem2.Location = New System.Drawing.Point(112, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem2.Text = "Počiatočný stav"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(76, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(102, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'layPocstavEur
        '
        Me.layPocstavEur.Control = Me.BCalcEditPocStavEur
        Me.layPocstavEur.CustomizationFormText = "Počiatočný stav"
        Me.layPocstavEur.Location = New System.Drawing.Point(297, 0)
        Me.layPocstavEur.Name = "layPocstavEur"
        Me.layPocstavEur.Size = New System.Drawing.Size(155, 24)
        Me.layPocstavEur.Text = "Poč.stav EUR"
        Me.layPocstavEur.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layPocstavEur.TextSize = New System.Drawing.Size(69, 20)
        Me.layPocstavEur.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(287, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupFilter
        '
        Me.LayoutControlGroupFilter.GroupBordersVisible = False
        Me.LayoutControlGroupFilter.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemVyberObdobia, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroupFilter.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupFilter.Name = "LayoutControlGroupFilter"
        Me.LayoutControlGroupFilter.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupFilter.Size = New System.Drawing.Size(736, 26)
        Me.LayoutControlGroupFilter.TextVisible = False
        '
        'LayoutControlItemVyberObdobia
        '
        Me.LayoutControlItemVyberObdobia.Control = Me.BLookUpEditObdobie
        Me.LayoutControlItemVyberObdobia.Location = New System.Drawing.Point(297, 0)
        Me.LayoutControlItemVyberObdobia.Name = "LayoutControlItemVyberObdobia"
        Me.LayoutControlItemVyberObdobia.Size = New System.Drawing.Size(155, 26)
        Me.LayoutControlItemVyberObdobia.Text = "Výber obdobia"
        Me.LayoutControlItemVyberObdobia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemVyberObdobia.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItemVyberObdobia.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonPrepocet
        Me.LayoutControlItem3.Location = New System.Drawing.Point(525, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(106, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(106, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsPrint.AllowPrint = False
        Me.LayoutControlItem3.Size = New System.Drawing.Size(106, 26)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButton2
        Me.LayoutControlItem4.Location = New System.Drawing.Point(631, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(105, 26)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(105, 26)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsPrint.AllowPrint = False
        Me.LayoutControlItem4.Size = New System.Drawing.Size(105, 26)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.pbLookUpEditXpcBanka
        Me.LayoutControlItem6.CustomizationFormText = "Banka"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(287, 26)
        Me.LayoutControlItem6.Text = "Banka"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(43, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(287, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(452, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(73, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'uPanelBankaPrehladZaObd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelBankaPrehladZaObd"
        Me.Size = New System.Drawing.Size(756, 414)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPocStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLookUpEditXpcBanka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocStavEur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPocstavEur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyberObdobia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnZostatok As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnVydaj As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPrijem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BLookUpEditObdobie As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BSimpleButtonPrepocet As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents pbLookUpEditXpcBanka As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditPocStav As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditMena As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroupTable As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupFilter As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemVyberObdobia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents GridColumnPrijem2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnVydaj2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnZostatok2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BCalcEditPocStavEur As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layPocstavEur As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace

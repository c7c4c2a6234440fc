Option Explicit On
Option Strict On
Option Infer Off


Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelKatalogVyrobaSumar
    Inherits ObneDor.Fw.Win.bPanelData

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelKatalogVyrobaSumar))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNepocitatSR = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditDavkaKs = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButtonNacitajKoefRezie = New ObneDor.Fw.Win.bSimpleButton()
        Me.BGridControlSumar = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewSumar = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnPopis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnKoeficient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnVysledok = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnOptimalna = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnUlozene = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BSimpleButtonOdlozenieCien = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditOptimalna = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemSumar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemDatumPoslednejKalkulacie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemNapocetCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditNepocitatSR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDavkaKs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridControlSumar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewSumar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOptimalna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSumar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDatumPoslednejKalkulacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNapocetCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNepocitatSR)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditDavkaKs)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonNacitajKoefRezie)
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlSumar)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOdlozenieCien)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditOptimalna)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(568, 56, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(829, 393)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCheckEditNepocitatSR
        '
        Me.BCheckEditNepocitatSR.EnterIndex = 0
        Me.BCheckEditNepocitatSR.EnterStop = False
        Me.BCheckEditNepocitatSR.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNepocitatSR.Location = New System.Drawing.Point(517, 343)
        Me.BCheckEditNepocitatSR.Name = "BCheckEditNepocitatSR"
        Me.BCheckEditNepocitatSR.Properties.Caption = "Do súčtu nezahŕňať správnu réžiu"
        Me.BCheckEditNepocitatSR.Size = New System.Drawing.Size(310, 19)
        Me.BCheckEditNepocitatSR.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNepocitatSR.TabIndex = 8
        '
        'BCalcEditDavkaKs
        '
        Me.BCalcEditDavkaKs.EnterIndex = 0
        Me.BCalcEditDavkaKs.EnterStop = False
        Me.BCalcEditDavkaKs.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDavkaKs.Location = New System.Drawing.Point(276, 343)
        Me.BCalcEditDavkaKs.Name = "BCalcEditDavkaKs"
        Me.BCalcEditDavkaKs.NemenitDisabledColor = False
        Me.BCalcEditDavkaKs.NezobrazovatKalkulacku = True
        Me.BCalcEditDavkaKs.NezobrazovatNulu = False
        Me.BCalcEditDavkaKs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDavkaKs.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditDavkaKs.StyleController = Me.BLayoutControlMain
        Me.BCalcEditDavkaKs.TabIndex = 7
        Me.BCalcEditDavkaKs.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonNacitajKoefRezie
        '
        Me.BSimpleButtonNacitajKoefRezie.EnterIndex = 0
        Me.BSimpleButtonNacitajKoefRezie.EnterMoveNextControl = False
        Me.BSimpleButtonNacitajKoefRezie.EnterStop = False
        Me.BSimpleButtonNacitajKoefRezie.Location = New System.Drawing.Point(2, 343)
        Me.BSimpleButtonNacitajKoefRezie.Name = "BSimpleButtonNacitajKoefRezie"
        Me.BSimpleButtonNacitajKoefRezie.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNacitajKoefRezie.Size = New System.Drawing.Size(204, 22)
        Me.BSimpleButtonNacitajKoefRezie.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonNacitajKoefRezie.TabIndex = 6
        Me.BSimpleButtonNacitajKoefRezie.Text = "Načítať preddefinované koeficienty réžie"
        '
        'BGridControlSumar
        '
        Me.BGridControlSumar.Location = New System.Drawing.Point(2, 2)
        Me.BGridControlSumar.MainView = Me.BGridViewSumar
        Me.BGridControlSumar.Name = "BGridControlSumar"
        Me.BGridControlSumar.ShowOnlyPredefinedDetails = True
        Me.BGridControlSumar.Size = New System.Drawing.Size(825, 337)
        Me.BGridControlSumar.TabIndex = 5
        Me.BGridControlSumar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewSumar})
        '
        'BGridViewSumar
        '
        Me.BGridViewSumar.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewSumar.CallingControl = Nothing
        Me.BGridViewSumar.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnPopis, Me.GridColumnKoeficient, Me.GridColumnVysledok, Me.GridColumnOptimalna, Me.GridColumnUlozene})
        Me.BGridViewSumar.GridControl = Me.BGridControlSumar
        Me.BGridViewSumar.MoveHistory = GridViewMoveHistory1
        Me.BGridViewSumar.Name = "BGridViewSumar"
        Me.BGridViewSumar.Nastavovac = False
        Me.BGridViewSumar.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewSumar.OptionsBehavior.Editable = False
        Me.BGridViewSumar.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded
        Me.BGridViewSumar.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridViewSumar.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
        Me.BGridViewSumar.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewSumar.OptionsSelection.MultiSelect = True
        Me.BGridViewSumar.OptionsView.ColumnAutoWidth = False
        Me.BGridViewSumar.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewSumar.OptionsView.ShowFooter = True
        Me.BGridViewSumar.OptionsView.ShowGroupPanel = False
        Me.BGridViewSumar.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewSumar.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewSumar.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.Platí
        '
        'GridColumnPopis
        '
        Me.GridColumnPopis.Caption = "Popis"
        Me.GridColumnPopis.FieldName = "Popis"
        Me.GridColumnPopis.Name = "GridColumnPopis"
        Me.GridColumnPopis.Visible = True
        Me.GridColumnPopis.VisibleIndex = 0
        Me.GridColumnPopis.Width = 359
        '
        'GridColumnKoeficient
        '
        Me.GridColumnKoeficient.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnKoeficient.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnKoeficient.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnKoeficient.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnKoeficient.Caption = "Koeficient"
        Me.GridColumnKoeficient.DisplayFormat.FormatString = "n2"
        Me.GridColumnKoeficient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnKoeficient.FieldName = "Koeficient"
        Me.GridColumnKoeficient.Name = "GridColumnKoeficient"
        Me.GridColumnKoeficient.Visible = True
        Me.GridColumnKoeficient.VisibleIndex = 1
        '
        'GridColumnVysledok
        '
        Me.GridColumnVysledok.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnVysledok.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnVysledok.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnVysledok.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnVysledok.Caption = "Aktuálna"
        Me.GridColumnVysledok.DisplayFormat.FormatString = "n2"
        Me.GridColumnVysledok.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnVysledok.FieldName = "Vysledok"
        Me.GridColumnVysledok.Name = "GridColumnVysledok"
        Me.GridColumnVysledok.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Vysledok", "{0:n2}")})
        Me.GridColumnVysledok.Visible = True
        Me.GridColumnVysledok.VisibleIndex = 2
        Me.GridColumnVysledok.Width = 112
        '
        'GridColumnOptimalna
        '
        Me.GridColumnOptimalna.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnOptimalna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnOptimalna.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnOptimalna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnOptimalna.Caption = "Optimálna"
        Me.GridColumnOptimalna.DisplayFormat.FormatString = "n2"
        Me.GridColumnOptimalna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnOptimalna.FieldName = "Optimalne"
        Me.GridColumnOptimalna.Name = "GridColumnOptimalna"
        Me.GridColumnOptimalna.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Optimalne", "{0:n2}")})
        Me.GridColumnOptimalna.Visible = True
        Me.GridColumnOptimalna.VisibleIndex = 3
        Me.GridColumnOptimalna.Width = 112
        '
        'GridColumnUlozene
        '
        Me.GridColumnUlozene.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnUlozene.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnUlozene.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnUlozene.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnUlozene.Caption = "Uložená"
        Me.GridColumnUlozene.DisplayFormat.FormatString = "n2"
        Me.GridColumnUlozene.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnUlozene.FieldName = "Ulozene"
        Me.GridColumnUlozene.Name = "GridColumnUlozene"
        Me.GridColumnUlozene.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Ulozene", "{0:n2}")})
        Me.GridColumnUlozene.Visible = True
        Me.GridColumnUlozene.VisibleIndex = 4
        Me.GridColumnUlozene.Width = 112
        '
        'BSimpleButtonOdlozenieCien
        '
        Me.BSimpleButtonOdlozenieCien.EnterIndex = 0
        Me.BSimpleButtonOdlozenieCien.EnterMoveNextControl = False
        Me.BSimpleButtonOdlozenieCien.EnterStop = False
        Me.BSimpleButtonOdlozenieCien.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOdlozenieCien.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOdlozenieCien.Location = New System.Drawing.Point(474, 369)
        Me.BSimpleButtonOdlozenieCien.Name = "BSimpleButtonOdlozenieCien"
        Me.BSimpleButtonOdlozenieCien.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdlozenieCien.Size = New System.Drawing.Size(353, 22)
        Me.BSimpleButtonOdlozenieCien.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOdlozenieCien.TabIndex = 4
        Me.BSimpleButtonOdlozenieCien.Text = "Uložiť a uzamknúť kalkuláciu"
        '
        'BCalcEditOptimalna
        '
        Me.BCalcEditOptimalna.EnterIndex = 0
        Me.BCalcEditOptimalna.EnterStop = False
        Me.BCalcEditOptimalna.HodnotaAutomatickyPamatat = False
        Me.BCalcEditOptimalna.Location = New System.Drawing.Point(446, 343)
        Me.BCalcEditOptimalna.Name = "BCalcEditOptimalna"
        Me.BCalcEditOptimalna.NemenitDisabledColor = False
        Me.BCalcEditOptimalna.NezobrazovatKalkulacku = True
        Me.BCalcEditOptimalna.NezobrazovatNulu = False
        Me.BCalcEditOptimalna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditOptimalna.Size = New System.Drawing.Size(57, 20)
        Me.BCalcEditOptimalna.StyleController = Me.BLayoutControlMain
        Me.BCalcEditOptimalna.TabIndex = 7
        Me.BCalcEditOptimalna.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemSumar, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.SimpleLabelItemDatumPoslednejKalkulacie, Me.BLayoutControlItemNapocetCeny, Me.EmptySpaceItem2, Me.EmptySpaceItem5, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.EmptySpaceItem4})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(829, 393)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItemSumar
        '
        Me.BLayoutControlItemSumar.Control = Me.BGridControlSumar
        Me.BLayoutControlItemSumar.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemSumar.Name = "BLayoutControlItemSumar"
        Me.BLayoutControlItemSumar.Size = New System.Drawing.Size(829, 341)
        Me.BLayoutControlItemSumar.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemSumar.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonNacitajKoefRezie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 341)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(208, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditDavkaKs
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(218, 341)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(110, 26)
        Me.BLayoutControlItem2.Text = "Dávka (ks)"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(51, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(208, 341)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 367)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(338, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemDatumPoslednejKalkulacie
        '
        Me.SimpleLabelItemDatumPoslednejKalkulacie.AllowHotTrack = False
        Me.SimpleLabelItemDatumPoslednejKalkulacie.AppearanceItemCaption.FontSizeDelta = -1
        Me.SimpleLabelItemDatumPoslednejKalkulacie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemDatumPoslednejKalkulacie.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemDatumPoslednejKalkulacie.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItemDatumPoslednejKalkulacie.Location = New System.Drawing.Point(338, 367)
        Me.SimpleLabelItemDatumPoslednejKalkulacie.Name = "SimpleLabelItemDatumPoslednejKalkulacie"
        Me.SimpleLabelItemDatumPoslednejKalkulacie.Size = New System.Drawing.Size(124, 26)
        Me.SimpleLabelItemDatumPoslednejKalkulacie.Text = "Dátum uloženej kalkulácie:"
        Me.SimpleLabelItemDatumPoslednejKalkulacie.TextSize = New System.Drawing.Size(120, 12)
        '
        'BLayoutControlItemNapocetCeny
        '
        Me.BLayoutControlItemNapocetCeny.Control = Me.BSimpleButtonOdlozenieCien
        Me.BLayoutControlItemNapocetCeny.Location = New System.Drawing.Point(472, 367)
        Me.BLayoutControlItemNapocetCeny.Name = "BLayoutControlItemNapocetCeny"
        Me.BLayoutControlItemNapocetCeny.Size = New System.Drawing.Size(357, 26)
        Me.BLayoutControlItemNapocetCeny.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemNapocetCeny.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(462, 367)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(505, 341)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditNepocitatSR
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(515, 341)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(314, 26)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditOptimalna
        Me.BLayoutControlItem4.CustomizationFormText = "Dávka (ks)"
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(338, 341)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(167, 26)
        Me.BLayoutControlItem4.Text = "Optimálna dávka (ks)"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(101, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(328, 341)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'uPanelKatalogVyrobaSumar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "uPanelKatalogVyrobaSumar"
        Me.Size = New System.Drawing.Size(829, 393)
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditNepocitatSR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDavkaKs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridControlSumar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewSumar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOptimalna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSumar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDatumPoslednejKalkulacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNapocetCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonOdlozenieCien As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemNapocetCeny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridControlSumar As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewSumar As ObneDor.Fw.Win.bGridView
    Friend WithEvents BLayoutControlItemSumar As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumnPopis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnKoeficient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnVysledok As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleLabelItemDatumPoslednejKalkulacie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridColumnUlozene As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BSimpleButtonNacitajKoefRezie As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDavkaKs As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNepocitatSR As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumnOptimalna As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BCalcEditOptimalna As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem

End Class
End Namespace

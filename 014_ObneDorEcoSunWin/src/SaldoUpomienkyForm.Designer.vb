<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SaldoUpomienkyForm
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SaldoUpomienkyForm))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonPopup = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditPredmet = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonUlozit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditNeodosielatZnova = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButtonOrganizacia = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditSuma = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDniPo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditParentFilter = New ObneDor.Fw.Win.bCheckEdit()
        Me.BGridControlZoznam = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewZoznam = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnDatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnVS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnOrganizacia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDatumSpl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPoSplatnosti = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPredpis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnUhradene = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnZostava = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMena = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOdoslat = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupFilter = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDniPo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSuma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemParentFilter = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOpakovane = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupOdoslat = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemOdoslat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemUlozit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPredmet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPopup = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BPopupMenuTools = New ObneDor.Fw.Win.bPopupMenu()
        Me.BarButtonItemVytvoritINI = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTestMail = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItemUlozitAkoRTF = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAkoPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.BPopupMenuUlozitAko = New ObneDor.Fw.Win.bPopupMenu()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeodosielatZnova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDniPo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditParentFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridControlZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDniPo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSuma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemParentFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOpakovane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupOdoslat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOdoslat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUlozit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPredmet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPopup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuUlozitAko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonPopup)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPredmet)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonUlozit)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNeodosielatZnova)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOrganizacia)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditSuma)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditDniPo)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditParentFilter)
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlZoznam)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOdoslat)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(836, 245, 450, 400)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(959, 432)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonPopup
        '
        Me.BSimpleButtonPopup.EnterIndex = 0
        Me.BSimpleButtonPopup.EnterMoveNextControl = False
        Me.BSimpleButtonPopup.EnterStop = False
        Me.BSimpleButtonPopup.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonPopup.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonPopup.Location = New System.Drawing.Point(284, 159)
        Me.BSimpleButtonPopup.Name = "BSimpleButtonPopup"
        Me.BSimpleButtonPopup.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPopup.Size = New System.Drawing.Size(24, 22)
        Me.BSimpleButtonPopup.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonPopup.TabIndex = 16
        '
        'BTextEditPredmet
        '
        Me.BTextEditPredmet.EnterIndex = 0
        Me.BTextEditPredmet.EnterStop = False
        Me.BTextEditPredmet.HodnotaAutomatickyPamatat = False
        Me.BTextEditPredmet.Location = New System.Drawing.Point(397, 73)
        Me.BTextEditPredmet.Name = "BTextEditPredmet"
        Me.BTextEditPredmet.NoUpAndDown = True
        Me.BTextEditPredmet.ReadOnlyKeepNormalColors = True
        Me.BTextEditPredmet.Size = New System.Drawing.Size(544, 20)
        Me.BTextEditPredmet.StyleController = Me.BLayoutControlMain
        Me.BTextEditPredmet.TabIndex = 15
        '
        'BSimpleButtonUlozit
        '
        Me.BSimpleButtonUlozit.EnterIndex = 0
        Me.BSimpleButtonUlozit.EnterMoveNextControl = False
        Me.BSimpleButtonUlozit.EnterStop = False
        Me.BSimpleButtonUlozit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonUlozit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonUlozit.Location = New System.Drawing.Point(511, 159)
        Me.BSimpleButtonUlozit.Name = "BSimpleButtonUlozit"
        Me.BSimpleButtonUlozit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUlozit.Size = New System.Drawing.Size(150, 22)
        Me.BSimpleButtonUlozit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonUlozit.TabIndex = 14
        Me.BSimpleButtonUlozit.Text = "Uložiť"
        '
        'BCheckEditNeodosielatZnova
        '
        Me.BCheckEditNeodosielatZnova.EnterIndex = 0
        Me.BCheckEditNeodosielatZnova.EnterStop = False
        Me.BCheckEditNeodosielatZnova.HodnotaAutomatickyPamatat = True
        Me.BCheckEditNeodosielatZnova.Location = New System.Drawing.Point(18, 161)
        Me.BCheckEditNeodosielatZnova.Name = "BCheckEditNeodosielatZnova"
        Me.BCheckEditNeodosielatZnova.Properties.Caption = "Neodosielať znova daný typ"
        Me.BCheckEditNeodosielatZnova.Size = New System.Drawing.Size(250, 20)
        Me.BCheckEditNeodosielatZnova.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNeodosielatZnova.TabIndex = 13
        Me.BCheckEditNeodosielatZnova.ToolTip = "Daný typ upomienky nebude opätovne odoslaný"
        '
        'BImageComboBoxEditTyp
        '
        Me.BImageComboBoxEditTyp.EnterIndex = 0
        Me.BImageComboBoxEditTyp.EnterStop = False
        Me.BImageComboBoxEditTyp.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTyp.Location = New System.Drawing.Point(397, 39)
        Me.BImageComboBoxEditTyp.Name = "BImageComboBoxEditTyp"
        Me.BImageComboBoxEditTyp.NoUpAndDown = True
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        EditorButtonImageOptions3.Image = My.Resources.Resources.article_16x16
        Me.BImageComboBoxEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Zoznam šablón", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "Prepnúť na vlastnú šablónu", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "Editor vlastnej šablóny", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BImageComboBoxEditTyp.Size = New System.Drawing.Size(544, 24)
        Me.BImageComboBoxEditTyp.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditTyp.TabIndex = 12
        '
        'BSimpleButtonOrganizacia
        '
        Me.BSimpleButtonOrganizacia.EnterIndex = 0
        Me.BSimpleButtonOrganizacia.EnterMoveNextControl = False
        Me.BSimpleButtonOrganizacia.EnterStop = False
        Me.BSimpleButtonOrganizacia.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BSimpleButtonOrganizacia.Location = New System.Drawing.Point(18, 39)
        Me.BSimpleButtonOrganizacia.Name = "BSimpleButtonOrganizacia"
        Me.BSimpleButtonOrganizacia.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOrganizacia.Size = New System.Drawing.Size(250, 22)
        Me.BSimpleButtonOrganizacia.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOrganizacia.TabIndex = 11
        Me.BSimpleButtonOrganizacia.Text = "Organizácia"
        '
        'BCalcEditSuma
        '
        Me.BCalcEditSuma.EnterIndex = 0
        Me.BCalcEditSuma.EnterStop = False
        Me.BCalcEditSuma.HodnotaAutomatickyPamatat = True
        Me.BCalcEditSuma.Location = New System.Drawing.Point(131, 101)
        Me.BCalcEditSuma.Name = "BCalcEditSuma"
        Me.BCalcEditSuma.NemenitDisabledColor = False
        Me.BCalcEditSuma.NezobrazovatKalkulacku = True
        Me.BCalcEditSuma.NezobrazovatNulu = False
        Me.BCalcEditSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSuma.Size = New System.Drawing.Size(137, 20)
        Me.BCalcEditSuma.StyleController = Me.BLayoutControlMain
        Me.BCalcEditSuma.TabIndex = 10
        Me.BCalcEditSuma.ToolTip = "Suma väčšia ako"
        Me.BCalcEditSuma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDniPo
        '
        Me.BCalcEditDniPo.EditValue = New Decimal(New Integer() {7, 0, 0, 0})
        Me.BCalcEditDniPo.EnterIndex = 0
        Me.BCalcEditDniPo.EnterStop = False
        Me.BCalcEditDniPo.HodnotaAutomatickyPamatat = True
        Me.BCalcEditDniPo.Location = New System.Drawing.Point(131, 71)
        Me.BCalcEditDniPo.Name = "BCalcEditDniPo"
        Me.BCalcEditDniPo.NemenitDisabledColor = False
        Me.BCalcEditDniPo.NezobrazovatKalkulacku = True
        Me.BCalcEditDniPo.NezobrazovatNulu = False
        Me.BCalcEditDniPo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDniPo.Properties.Mask.EditMask = "n0"
        Me.BCalcEditDniPo.Size = New System.Drawing.Size(137, 20)
        Me.BCalcEditDniPo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditDniPo.TabIndex = 9
        Me.BCalcEditDniPo.ToolTip = "Počet dní po splatnosti"
        Me.BCalcEditDniPo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditParentFilter
        '
        Me.BCheckEditParentFilter.EditValue = True
        Me.BCheckEditParentFilter.EnterIndex = 0
        Me.BCheckEditParentFilter.EnterStop = False
        Me.BCheckEditParentFilter.HodnotaAutomatickyPamatat = True
        Me.BCheckEditParentFilter.Location = New System.Drawing.Point(18, 131)
        Me.BCheckEditParentFilter.Name = "BCheckEditParentFilter"
        Me.BCheckEditParentFilter.Properties.Caption = "Aplikovať filter z okna Norritec"
        Me.BCheckEditParentFilter.Size = New System.Drawing.Size(250, 20)
        Me.BCheckEditParentFilter.StyleController = Me.BLayoutControlMain
        Me.BCheckEditParentFilter.TabIndex = 8
        Me.BCheckEditParentFilter.ToolTip = "Do filtrovania bude zahrnutý aj filter z predchádzajúceho okna"
        '
        'BGridControlZoznam
        '
        Me.BGridControlZoznam.Location = New System.Drawing.Point(15, 194)
        Me.BGridControlZoznam.MainView = Me.BGridViewZoznam
        Me.BGridControlZoznam.Name = "BGridControlZoznam"
        Me.BGridControlZoznam.ShowOnlyPredefinedDetails = True
        Me.BGridControlZoznam.Size = New System.Drawing.Size(929, 223)
        Me.BGridControlZoznam.TabIndex = 7
        Me.BGridControlZoznam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewZoznam})
        '
        'BGridViewZoznam
        '
        Me.BGridViewZoznam.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewZoznam.CallingControl = Nothing
        Me.BGridViewZoznam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnDatum, Me.GridColumnVS, Me.GridColumnOrganizacia, Me.GridColumnDatumSpl, Me.GridColumnPoSplatnosti, Me.GridColumnPredpis, Me.GridColumnUhradene, Me.GridColumnZostava, Me.GridColumnMena})
        Me.BGridViewZoznam.GridControl = Me.BGridControlZoznam
        Me.BGridViewZoznam.MoveHistory = GridViewMoveHistory1
        Me.BGridViewZoznam.Name = "BGridViewZoznam"
        Me.BGridViewZoznam.Nastavovac = False
        Me.BGridViewZoznam.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewZoznam.OptionsBehavior.Editable = False
        Me.BGridViewZoznam.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.List
        Me.BGridViewZoznam.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewZoznam.OptionsSelection.MultiSelect = True
        Me.BGridViewZoznam.OptionsView.ColumnAutoWidth = False
        Me.BGridViewZoznam.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewZoznam.OptionsView.ShowGroupPanel = False
        Me.BGridViewZoznam.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewZoznam.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewZoznam.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnOrganizacia, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnMena, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnPoSplatnosti, DevExpress.Data.ColumnSortOrder.Descending)})
        Me.BGridViewZoznam.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.Dispose
        '
        'GridColumnDatum
        '
        Me.GridColumnDatum.Caption = "Dátum"
        Me.GridColumnDatum.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.GridColumnDatum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnDatum.FieldName = "DatumVystavenia"
        Me.GridColumnDatum.Name = "GridColumnDatum"
        Me.GridColumnDatum.Visible = True
        Me.GridColumnDatum.VisibleIndex = 0
        Me.GridColumnDatum.Width = 90
        '
        'GridColumnVS
        '
        Me.GridColumnVS.Caption = "Var. symbol"
        Me.GridColumnVS.FieldName = "VarSymbol"
        Me.GridColumnVS.Name = "GridColumnVS"
        Me.GridColumnVS.Visible = True
        Me.GridColumnVS.VisibleIndex = 1
        Me.GridColumnVS.Width = 90
        '
        'GridColumnOrganizacia
        '
        Me.GridColumnOrganizacia.Caption = "Organizácia"
        Me.GridColumnOrganizacia.FieldName = "Organizacia.Nazov"
        Me.GridColumnOrganizacia.Name = "GridColumnOrganizacia"
        Me.GridColumnOrganizacia.Visible = True
        Me.GridColumnOrganizacia.VisibleIndex = 2
        Me.GridColumnOrganizacia.Width = 200
        '
        'GridColumnDatumSpl
        '
        Me.GridColumnDatumSpl.Caption = "Dátum splat."
        Me.GridColumnDatumSpl.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.GridColumnDatumSpl.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnDatumSpl.FieldName = "DatumSplatnosti"
        Me.GridColumnDatumSpl.Name = "GridColumnDatumSpl"
        Me.GridColumnDatumSpl.Visible = True
        Me.GridColumnDatumSpl.VisibleIndex = 3
        Me.GridColumnDatumSpl.Width = 90
        '
        'GridColumnPoSplatnosti
        '
        Me.GridColumnPoSplatnosti.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnPoSplatnosti.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPoSplatnosti.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPoSplatnosti.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPoSplatnosti.Caption = "Po splat."
        Me.GridColumnPoSplatnosti.FieldName = "GridColumnPoSplatnosti"
        Me.GridColumnPoSplatnosti.Name = "GridColumnPoSplatnosti"
        Me.GridColumnPoSplatnosti.UnboundExpression = "DateDiffDay([DatumSplatnosti], Now())"
        Me.GridColumnPoSplatnosti.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.GridColumnPoSplatnosti.Visible = True
        Me.GridColumnPoSplatnosti.VisibleIndex = 4
        Me.GridColumnPoSplatnosti.Width = 90
        '
        'GridColumnPredpis
        '
        Me.GridColumnPredpis.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnPredpis.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPredpis.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPredpis.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPredpis.Caption = "K úhrade"
        Me.GridColumnPredpis.DisplayFormat.FormatString = "n2"
        Me.GridColumnPredpis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPredpis.FieldName = "GridColumnPredpis"
        Me.GridColumnPredpis.Name = "GridColumnPredpis"
        Me.GridColumnPredpis.UnboundExpression = "Iif([CudziaMena], [CmPredpis], [Predpis])"
        Me.GridColumnPredpis.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.GridColumnPredpis.Visible = True
        Me.GridColumnPredpis.VisibleIndex = 5
        Me.GridColumnPredpis.Width = 90
        '
        'GridColumnUhradene
        '
        Me.GridColumnUhradene.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnUhradene.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnUhradene.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnUhradene.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnUhradene.Caption = "Uhradené"
        Me.GridColumnUhradene.DisplayFormat.FormatString = "n2"
        Me.GridColumnUhradene.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnUhradene.FieldName = "GridColumnUhradene"
        Me.GridColumnUhradene.Name = "GridColumnUhradene"
        Me.GridColumnUhradene.UnboundExpression = "Iif([CudziaMena], [CmUhrada], [Uhrada])"
        Me.GridColumnUhradene.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.GridColumnUhradene.Visible = True
        Me.GridColumnUhradene.VisibleIndex = 6
        Me.GridColumnUhradene.Width = 90
        '
        'GridColumnZostava
        '
        Me.GridColumnZostava.AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnZostava.AppearanceCell.Options.UseFont = True
        Me.GridColumnZostava.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnZostava.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnZostava.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnZostava.AppearanceHeader.Options.UseFont = True
        Me.GridColumnZostava.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnZostava.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnZostava.Caption = "Zostáva"
        Me.GridColumnZostava.DisplayFormat.FormatString = "n2"
        Me.GridColumnZostava.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnZostava.FieldName = "GridColumnZostava"
        Me.GridColumnZostava.Name = "GridColumnZostava"
        Me.GridColumnZostava.UnboundExpression = "Iif([CudziaMena], [CmRozdiel], [Rozdiel])"
        Me.GridColumnZostava.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.GridColumnZostava.Visible = True
        Me.GridColumnZostava.VisibleIndex = 7
        Me.GridColumnZostava.Width = 90
        '
        'GridColumnMena
        '
        Me.GridColumnMena.Caption = "Mena"
        Me.GridColumnMena.FieldName = "Mena.KodMeny"
        Me.GridColumnMena.Name = "GridColumnMena"
        Me.GridColumnMena.Visible = True
        Me.GridColumnMena.VisibleIndex = 8
        Me.GridColumnMena.Width = 50
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(831, 159)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(110, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonOdoslat
        '
        Me.BSimpleButtonOdoslat.EnterIndex = 0
        Me.BSimpleButtonOdoslat.EnterMoveNextControl = False
        Me.BSimpleButtonOdoslat.EnterStop = False
        Me.BSimpleButtonOdoslat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOdoslat.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOdoslat.Location = New System.Drawing.Point(671, 159)
        Me.BSimpleButtonOdoslat.Name = "BSimpleButtonOdoslat"
        Me.BSimpleButtonOdoslat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdoslat.Size = New System.Drawing.Size(150, 22)
        Me.BSimpleButtonOdoslat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOdoslat.TabIndex = 4
        Me.BSimpleButtonOdoslat.Text = "Odoslať"
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlGroupFilter, Me.LayoutControlGroupOdoslat})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(959, 432)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BGridControlZoznam
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 179)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(939, 233)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroupFilter
        '
        Me.LayoutControlGroupFilter.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemOrganizacia, Me.LayoutControlItemDniPo, Me.LayoutControlItemSuma, Me.LayoutControlItemParentFilter, Me.LayoutControlItemOpakovane})
        Me.LayoutControlGroupFilter.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupFilter.Name = "LayoutControlGroupFilter"
        Me.LayoutControlGroupFilter.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupFilter.Size = New System.Drawing.Size(266, 179)
        Me.LayoutControlGroupFilter.Text = "Filter"
        '
        'LayoutControlItemOrganizacia
        '
        Me.LayoutControlItemOrganizacia.Control = Me.BSimpleButtonOrganizacia
        Me.LayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemOrganizacia.Name = "LayoutControlItemOrganizacia"
        Me.LayoutControlItemOrganizacia.Size = New System.Drawing.Size(260, 32)
        Me.LayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemOrganizacia.TextVisible = False
        '
        'LayoutControlItemDniPo
        '
        Me.LayoutControlItemDniPo.Control = Me.BCalcEditDniPo
        Me.LayoutControlItemDniPo.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItemDniPo.Name = "LayoutControlItemDniPo"
        Me.LayoutControlItemDniPo.Size = New System.Drawing.Size(260, 30)
        Me.LayoutControlItemDniPo.Text = "Počet dní po splatnosti"
        Me.LayoutControlItemDniPo.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItemSuma
        '
        Me.LayoutControlItemSuma.Control = Me.BCalcEditSuma
        Me.LayoutControlItemSuma.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItemSuma.Name = "LayoutControlItemSuma"
        Me.LayoutControlItemSuma.Size = New System.Drawing.Size(260, 30)
        Me.LayoutControlItemSuma.Text = "Suma väčšia ako"
        Me.LayoutControlItemSuma.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItemParentFilter
        '
        Me.LayoutControlItemParentFilter.Control = Me.BCheckEditParentFilter
        Me.LayoutControlItemParentFilter.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItemParentFilter.Name = "LayoutControlItemParentFilter"
        Me.LayoutControlItemParentFilter.Size = New System.Drawing.Size(260, 30)
        Me.LayoutControlItemParentFilter.Text = "Parent"
        Me.LayoutControlItemParentFilter.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemParentFilter.TextVisible = False
        '
        'LayoutControlItemOpakovane
        '
        Me.LayoutControlItemOpakovane.Control = Me.BCheckEditNeodosielatZnova
        Me.LayoutControlItemOpakovane.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItemOpakovane.Name = "LayoutControlItemOpakovane"
        Me.LayoutControlItemOpakovane.Size = New System.Drawing.Size(260, 30)
        Me.LayoutControlItemOpakovane.Text = "Opakovane"
        Me.LayoutControlItemOpakovane.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemOpakovane.TextVisible = False
        '
        'LayoutControlGroupOdoslat
        '
        Me.LayoutControlGroupOdoslat.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTyp, Me.EmptySpaceItem6, Me.LayoutControlItemOdoslat, Me.LayoutControlItemZrusit, Me.EmptySpaceItem1, Me.BLayoutControlItemUlozit, Me.BLayoutControlItemPredmet, Me.BLayoutControlItemPopup})
        Me.LayoutControlGroupOdoslat.Location = New System.Drawing.Point(266, 0)
        Me.LayoutControlGroupOdoslat.Name = "LayoutControlGroupOdoslat"
        Me.LayoutControlGroupOdoslat.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupOdoslat.Size = New System.Drawing.Size(673, 179)
        Me.LayoutControlGroupOdoslat.Text = "Typ a odoslanie"
        '
        'LayoutControlItemTyp
        '
        Me.LayoutControlItemTyp.Control = Me.BImageComboBoxEditTyp
        Me.LayoutControlItemTyp.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTyp.Name = "LayoutControlItemTyp"
        Me.LayoutControlItemTyp.Size = New System.Drawing.Size(667, 34)
        Me.LayoutControlItemTyp.Text = "Typ upomienky"
        Me.LayoutControlItemTyp.TextSize = New System.Drawing.Size(108, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 64)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(667, 56)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemOdoslat
        '
        Me.LayoutControlItemOdoslat.Control = Me.BSimpleButtonOdoslat
        Me.LayoutControlItemOdoslat.Location = New System.Drawing.Point(387, 120)
        Me.LayoutControlItemOdoslat.MaxSize = New System.Drawing.Size(160, 32)
        Me.LayoutControlItemOdoslat.MinSize = New System.Drawing.Size(160, 32)
        Me.LayoutControlItemOdoslat.Name = "LayoutControlItemOdoslat"
        Me.LayoutControlItemOdoslat.Size = New System.Drawing.Size(160, 32)
        Me.LayoutControlItemOdoslat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemOdoslat.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemOdoslat.TextVisible = False
        '
        'LayoutControlItemZrusit
        '
        Me.LayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItemZrusit.Location = New System.Drawing.Point(547, 120)
        Me.LayoutControlItemZrusit.MaxSize = New System.Drawing.Size(120, 32)
        Me.LayoutControlItemZrusit.MinSize = New System.Drawing.Size(120, 32)
        Me.LayoutControlItemZrusit.Name = "LayoutControlItemZrusit"
        Me.LayoutControlItemZrusit.Size = New System.Drawing.Size(120, 32)
        Me.LayoutControlItemZrusit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZrusit.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(34, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(193, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemUlozit
        '
        Me.BLayoutControlItemUlozit.Control = Me.BSimpleButtonUlozit
        Me.BLayoutControlItemUlozit.Location = New System.Drawing.Point(227, 120)
        Me.BLayoutControlItemUlozit.MaxSize = New System.Drawing.Size(160, 32)
        Me.BLayoutControlItemUlozit.MinSize = New System.Drawing.Size(160, 32)
        Me.BLayoutControlItemUlozit.Name = "BLayoutControlItemUlozit"
        Me.BLayoutControlItemUlozit.Size = New System.Drawing.Size(160, 32)
        Me.BLayoutControlItemUlozit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemUlozit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemUlozit.TextVisible = False
        '
        'BLayoutControlItemPredmet
        '
        Me.BLayoutControlItemPredmet.Control = Me.BTextEditPredmet
        Me.BLayoutControlItemPredmet.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItemPredmet.Name = "BLayoutControlItemPredmet"
        Me.BLayoutControlItemPredmet.Size = New System.Drawing.Size(667, 30)
        Me.BLayoutControlItemPredmet.Text = "Predmet"
        Me.BLayoutControlItemPredmet.TextSize = New System.Drawing.Size(108, 13)
        '
        'BLayoutControlItemPopup
        '
        Me.BLayoutControlItemPopup.Control = Me.BSimpleButtonPopup
        Me.BLayoutControlItemPopup.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemPopup.Name = "BLayoutControlItemPopup"
        Me.BLayoutControlItemPopup.Size = New System.Drawing.Size(34, 32)
        Me.BLayoutControlItemPopup.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPopup.TextVisible = False
        '
        'BPopupMenuTools
        '
        Me.BPopupMenuTools.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVytvoritINI), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTestMail)})
        Me.BPopupMenuTools.Manager = Me.BarManager1
        Me.BPopupMenuTools.Name = "BPopupMenuTools"
        '
        'BarButtonItemVytvoritINI
        '
        Me.BarButtonItemVytvoritINI.Caption = "Vytvoriť INI súbor pre automatické spracovanie upomienok"
        Me.BarButtonItemVytvoritINI.Id = 0
        Me.BarButtonItemVytvoritINI.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVytvoritINI.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVytvoritINI.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVytvoritINI.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVytvoritINI.Name = "BarButtonItemVytvoritINI"
        '
        'BarButtonItemTestMail
        '
        Me.BarButtonItemTestMail.Caption = "Odoslať všetky upomienky na testovací email"
        Me.BarButtonItemTestMail.Id = 1
        Me.BarButtonItemTestMail.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTestMail.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemTestMail.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemTestMail.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemTestMail.Name = "BarButtonItemTestMail"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemVytvoritINI, Me.BarButtonItemTestMail, Me.BarButtonItemUlozitAkoRTF, Me.BarButtonItemAkoPDF})
        Me.BarManager1.MaxItemId = 4
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(959, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 432)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(959, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 432)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(959, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 432)
        '
        'BarButtonItemUlozitAkoRTF
        '
        Me.BarButtonItemUlozitAkoRTF.Caption = "Uložiť ako RTF"
        Me.BarButtonItemUlozitAkoRTF.Id = 2
        Me.BarButtonItemUlozitAkoRTF.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozitAkoRTF.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemUlozitAkoRTF.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemUlozitAkoRTF.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemUlozitAkoRTF.Name = "BarButtonItemUlozitAkoRTF"
        '
        'BarButtonItemAkoPDF
        '
        Me.BarButtonItemAkoPDF.Caption = "Uložiť ako PDF"
        Me.BarButtonItemAkoPDF.Id = 3
        Me.BarButtonItemAkoPDF.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAkoPDF.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAkoPDF.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAkoPDF.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAkoPDF.Name = "BarButtonItemAkoPDF"
        '
        'BPopupMenuUlozitAko
        '
        Me.BPopupMenuUlozitAko.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUlozitAkoRTF), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAkoPDF)})
        Me.BPopupMenuUlozitAko.Manager = Me.BarManager1
        Me.BPopupMenuUlozitAko.Name = "BPopupMenuUlozitAko"
        '
        'SaldoUpomienkyForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(959, 432)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "SaldoUpomienkyForm"
        Me.Text = "Odoslanie upomienok"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeodosielatZnova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDniPo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditParentFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridControlZoznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewZoznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDniPo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSuma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemParentFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOpakovane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupOdoslat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOdoslat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUlozit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPredmet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPopup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuUlozitAko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOdoslat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemOdoslat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridControlZoznam As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewZoznam As ObneDor.Fw.Win.bGridView
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditParentFilter As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemParentFilter As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDniPo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemDniPo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumnDatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnVS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnOrganizacia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDatumSpl As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPredpis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPoSplatnosti As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BCalcEditSuma As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemSuma As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonOrganizacia As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditTyp As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTyp As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupFilter As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroupOdoslat As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditNeodosielatZnova As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemOpakovane As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents GridColumnUhradene As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnZostava As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMena As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BSimpleButtonUlozit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemUlozit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPredmet As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemPredmet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPopup As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemPopup As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BPopupMenuTools As ObneDor.Fw.Win.bPopupMenu
    Friend WithEvents BarButtonItemVytvoritINI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTestMail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItemUlozitAkoRTF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAkoPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BPopupMenuUlozitAko As ObneDor.Fw.Win.bPopupMenu
End Class

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subFormVykonaniePrehliadkyV3
    Inherits ObneDor.Fw.Win.bPanelData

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
        Me.BLayoutControlVykonaniePrehliadky = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditLinqVykonalOsoba = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqVykonal = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditPopisStavu = New ObneDor.Fw.Win.bTextEdit()
        Me.BRadioGroupCelkovyStav = New ObneDor.Fw.Win.bRadioGroup()
        Me.BLookUpEditXnoStav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPritomny = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumVykonania = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemDatumVykonania = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPritomny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCelkovyStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPopisStavu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemVykonal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVykonalOsoba = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlVykonaniePrehliadky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlVykonaniePrehliadky.SuspendLayout()
        CType(Me.BSearchLookUpEditLinqVykonalOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqVykonal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupCelkovyStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPritomny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVykonania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVykonania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumVykonania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPritomny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCelkovyStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopisStavu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVykonal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVykonalOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlVykonaniePrehliadky
        '
        Me.BLayoutControlVykonaniePrehliadky.Controls.Add(Me.BSearchLookUpEditLinqVykonalOsoba)
        Me.BLayoutControlVykonaniePrehliadky.Controls.Add(Me.BSearchLookUpEditLinqVykonal)
        Me.BLayoutControlVykonaniePrehliadky.Controls.Add(Me.BTextEditPopisStavu)
        Me.BLayoutControlVykonaniePrehliadky.Controls.Add(Me.BRadioGroupCelkovyStav)
        Me.BLayoutControlVykonaniePrehliadky.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControlVykonaniePrehliadky.Controls.Add(Me.BTextEditPritomny)
        Me.BLayoutControlVykonaniePrehliadky.Controls.Add(Me.BDateEditDatumVykonania)
        Me.BLayoutControlVykonaniePrehliadky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlVykonaniePrehliadky.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlVykonaniePrehliadky.Name = "BLayoutControlVykonaniePrehliadky"
        Me.BLayoutControlVykonaniePrehliadky.Root = Me.LayoutControlGroup1
        Me.BLayoutControlVykonaniePrehliadky.Size = New System.Drawing.Size(700, 166)
        Me.BLayoutControlVykonaniePrehliadky.TabIndex = 0
        Me.BLayoutControlVykonaniePrehliadky.Text = "BLayoutControl1"
        Me.BLayoutControlVykonaniePrehliadky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSearchLookUpEditLinqVykonalOsoba
        '
        Me.BSearchLookUpEditLinqVykonalOsoba.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqVykonalOsoba.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqVykonalOsoba.DetailMember = Nothing
        Me.BSearchLookUpEditLinqVykonalOsoba.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqVykonalOsoba.EnterIndex = 0
        Me.BSearchLookUpEditLinqVykonalOsoba.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqVykonalOsoba.EnterStop = False
        Me.BSearchLookUpEditLinqVykonalOsoba.Funkcie = Nothing
        Me.BSearchLookUpEditLinqVykonalOsoba.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqVykonalOsoba.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqVykonalOsoba.Location = New System.Drawing.Point(111, 70)
        Me.BSearchLookUpEditLinqVykonalOsoba.Name = "BSearchLookUpEditLinqVykonalOsoba"
        Me.BSearchLookUpEditLinqVykonalOsoba.NoUpAndDown = True
        Me.BSearchLookUpEditLinqVykonalOsoba.OknoZVonka = False
        Me.BSearchLookUpEditLinqVykonalOsoba.ParentObject = Nothing
        Me.BSearchLookUpEditLinqVykonalOsoba.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqVykonalOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqVykonalOsoba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqVykonalOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqVykonalOsoba.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqVykonalOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqVykonalOsoba.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqVykonalOsoba.Properties.PopupView = Me.BSearchLookUpEditLinq2View
        Me.BSearchLookUpEditLinqVykonalOsoba.Size = New System.Drawing.Size(147, 20)
        Me.BSearchLookUpEditLinqVykonalOsoba.StyleController = Me.BLayoutControlVykonaniePrehliadky
        Me.BSearchLookUpEditLinqVykonalOsoba.TabIndex = 14
        Me.BSearchLookUpEditLinqVykonalOsoba.View = Nothing
        Me.BSearchLookUpEditLinqVykonalOsoba.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqVykonalOsoba.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqVykonalOsoba.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq2View
        '
        Me.BSearchLookUpEditLinq2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq2View.Name = "BSearchLookUpEditLinq2View"
        Me.BSearchLookUpEditLinq2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq2View.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqVykonal
        '
        Me.BSearchLookUpEditLinqVykonal.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqVykonal.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqVykonal.DetailMember = Nothing
        Me.BSearchLookUpEditLinqVykonal.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqVykonal.EnterIndex = 0
        Me.BSearchLookUpEditLinqVykonal.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqVykonal.EnterStop = False
        Me.BSearchLookUpEditLinqVykonal.Funkcie = Nothing
        Me.BSearchLookUpEditLinqVykonal.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqVykonal.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqVykonal.Location = New System.Drawing.Point(111, 46)
        Me.BSearchLookUpEditLinqVykonal.Name = "BSearchLookUpEditLinqVykonal"
        Me.BSearchLookUpEditLinqVykonal.NoUpAndDown = True
        Me.BSearchLookUpEditLinqVykonal.OknoZVonka = False
        Me.BSearchLookUpEditLinqVykonal.ParentObject = Nothing
        Me.BSearchLookUpEditLinqVykonal.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqVykonal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqVykonal.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqVykonal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqVykonal.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqVykonal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqVykonal.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqVykonal.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqVykonal.Size = New System.Drawing.Size(147, 20)
        Me.BSearchLookUpEditLinqVykonal.StyleController = Me.BLayoutControlVykonaniePrehliadky
        Me.BSearchLookUpEditLinqVykonal.TabIndex = 13
        Me.BSearchLookUpEditLinqVykonal.View = Nothing
        Me.BSearchLookUpEditLinqVykonal.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqVykonal.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqVykonal.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditPopisStavu
        '
        Me.BTextEditPopisStavu.EnterIndex = 0
        Me.BTextEditPopisStavu.EnterStop = False
        Me.BTextEditPopisStavu.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopisStavu.Location = New System.Drawing.Point(381, 108)
        Me.BTextEditPopisStavu.Name = "BTextEditPopisStavu"
        Me.BTextEditPopisStavu.NoUpAndDown = True
        Me.BTextEditPopisStavu.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisStavu.Size = New System.Drawing.Size(307, 20)
        Me.BTextEditPopisStavu.StyleController = Me.BLayoutControlVykonaniePrehliadky
        Me.BTextEditPopisStavu.TabIndex = 10
        '
        'BRadioGroupCelkovyStav
        '
        Me.BRadioGroupCelkovyStav.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupCelkovyStav.Location = New System.Drawing.Point(282, 22)
        Me.BRadioGroupCelkovyStav.Name = "BRadioGroupCelkovyStav"
        Me.BRadioGroupCelkovyStav.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupCelkovyStav.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BRadioGroupCelkovyStav.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BRadioGroupCelkovyStav.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupCelkovyStav.Properties.Appearance.Options.UseFont = True
        Me.BRadioGroupCelkovyStav.Properties.Appearance.Options.UseForeColor = True
        Me.BRadioGroupCelkovyStav.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupCelkovyStav.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "Kontrolované zariadenie je spôsobilé bezpečnej prevádzky"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2, Short), "Kontrolované zariadenie je spôsobilé bezpečnej prevádzky po odstránení zistených nedostatkov"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(3, Short), "Kontrolované zariadenie nie je spôsobilé bezpećnej prevádzke")})
        Me.BRadioGroupCelkovyStav.Size = New System.Drawing.Size(406, 58)
        Me.BRadioGroupCelkovyStav.StyleController = Me.BLayoutControlVykonaniePrehliadky
        Me.BRadioGroupCelkovyStav.TabIndex = 9
        '
        'BLookUpEditXnoStav
        '
        Me.BLookUpEditXnoStav.DajLenPrezeranie = False
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EditValueObject = Nothing
        Me.BLookUpEditXnoStav.EnterIndex = 0
        Me.BLookUpEditXnoStav.EnterStop = False
        Me.BLookUpEditXnoStav.Funkcie = Nothing
        Me.BLookUpEditXnoStav.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoStav.Location = New System.Drawing.Point(381, 84)
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStav.NoUpAndDown = True
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoStav.Size = New System.Drawing.Size(307, 20)
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControlVykonaniePrehliadky
        Me.BLookUpEditXnoStav.TabIndex = 8
        Me.BLookUpEditXnoStav.VypniEditTlacitka = False
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        Me.BLookUpEditXnoStav.VypniNovy = False
        Me.BLookUpEditXnoStav.VypniTriBodkyTlacitka = False
        '
        'BTextEditPritomny
        '
        Me.BTextEditPritomny.EnterIndex = 0
        Me.BTextEditPritomny.EnterStop = False
        Me.BTextEditPritomny.HodnotaAutomatickyPamatat = False
        Me.BTextEditPritomny.Location = New System.Drawing.Point(111, 94)
        Me.BTextEditPritomny.Name = "BTextEditPritomny"
        Me.BTextEditPritomny.NoUpAndDown = True
        Me.BTextEditPritomny.ReadOnlyKeepNormalColors = True
        Me.BTextEditPritomny.Size = New System.Drawing.Size(147, 20)
        Me.BTextEditPritomny.StyleController = Me.BLayoutControlVykonaniePrehliadky
        Me.BTextEditPritomny.TabIndex = 7
        '
        'BDateEditDatumVykonania
        '
        Me.BDateEditDatumVykonania.EditValue = Nothing
        Me.BDateEditDatumVykonania.EnterIndex = 0
        Me.BDateEditDatumVykonania.EnterStop = False
        Me.BDateEditDatumVykonania.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVykonania.Location = New System.Drawing.Point(111, 22)
        Me.BDateEditDatumVykonania.Name = "BDateEditDatumVykonania"
        Me.BDateEditDatumVykonania.NoUpAndDown = True
        Me.BDateEditDatumVykonania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVykonania.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVykonania.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVykonania.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVykonania.Size = New System.Drawing.Size(147, 20)
        Me.BDateEditDatumVykonania.StyleController = Me.BLayoutControlVykonaniePrehliadky
        Me.BDateEditDatumVykonania.TabIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDatumVykonania, Me.LayoutControlItemPritomny, Me.LayoutControlItemCelkovyStav, Me.LayoutControlItemPopisStavu, Me.EmptySpaceItem1, Me.LayoutControlItemStav, Me.EmptySpaceItem2, Me.BLayoutControlItemVykonal, Me.BLayoutControlItemVykonalOsoba})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(700, 166)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemDatumVykonania
        '
        Me.LayoutControlItemDatumVykonania.Control = Me.BDateEditDatumVykonania
        Me.LayoutControlItemDatumVykonania.Location = New System.Drawing.Point(0, 10)
        Me.LayoutControlItemDatumVykonania.Name = "LayoutControlItemDatumVykonania"
        Me.LayoutControlItemDatumVykonania.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItemDatumVykonania.Text = "Dátum vykonania"
        Me.LayoutControlItemDatumVykonania.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItemPritomny
        '
        Me.LayoutControlItemPritomny.Control = Me.BTextEditPritomny
        Me.LayoutControlItemPritomny.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItemPritomny.Name = "LayoutControlItemPritomny"
        Me.LayoutControlItemPritomny.Size = New System.Drawing.Size(250, 64)
        Me.LayoutControlItemPritomny.Text = "Prítomný"
        Me.LayoutControlItemPritomny.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItemCelkovyStav
        '
        Me.LayoutControlItemCelkovyStav.Control = Me.BRadioGroupCelkovyStav
        Me.LayoutControlItemCelkovyStav.Location = New System.Drawing.Point(270, 10)
        Me.LayoutControlItemCelkovyStav.MaxSize = New System.Drawing.Size(0, 62)
        Me.LayoutControlItemCelkovyStav.MinSize = New System.Drawing.Size(54, 62)
        Me.LayoutControlItemCelkovyStav.Name = "LayoutControlItemCelkovyStav"
        Me.LayoutControlItemCelkovyStav.Size = New System.Drawing.Size(410, 62)
        Me.LayoutControlItemCelkovyStav.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemCelkovyStav.TextVisible = False
        '
        'LayoutControlItemPopisStavu
        '
        Me.LayoutControlItemPopisStavu.Control = Me.BTextEditPopisStavu
        Me.LayoutControlItemPopisStavu.Location = New System.Drawing.Point(270, 96)
        Me.LayoutControlItemPopisStavu.Name = "LayoutControlItemPopisStavu"
        Me.LayoutControlItemPopisStavu.Size = New System.Drawing.Size(410, 50)
        Me.LayoutControlItemPopisStavu.Text = "Popis stavu"
        Me.LayoutControlItemPopisStavu.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(250, 10)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(20, 136)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemStav
        '
        Me.LayoutControlItemStav.Control = Me.BLookUpEditXnoStav
        Me.LayoutControlItemStav.Location = New System.Drawing.Point(270, 72)
        Me.LayoutControlItemStav.Name = "LayoutControlItemStav"
        Me.LayoutControlItemStav.Size = New System.Drawing.Size(410, 24)
        Me.LayoutControlItemStav.Text = "Stav zariadenia"
        Me.LayoutControlItemStav.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(680, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemVykonal
        '
        Me.BLayoutControlItemVykonal.Control = Me.BSearchLookUpEditLinqVykonal
        Me.BLayoutControlItemVykonal.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItemVykonal.Name = "BLayoutControlItemVykonal"
        Me.BLayoutControlItemVykonal.Size = New System.Drawing.Size(250, 24)
        Me.BLayoutControlItemVykonal.Text = "Vykonal (užívateľ)"
        Me.BLayoutControlItemVykonal.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItemVykonalOsoba
        '
        Me.BLayoutControlItemVykonalOsoba.Control = Me.BSearchLookUpEditLinqVykonalOsoba
        Me.BLayoutControlItemVykonalOsoba.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlItemVykonalOsoba.Name = "BLayoutControlItemVykonalOsoba"
        Me.BLayoutControlItemVykonalOsoba.Size = New System.Drawing.Size(250, 24)
        Me.BLayoutControlItemVykonalOsoba.Text = "Vykonal (osoba)"
        Me.BLayoutControlItemVykonalOsoba.TextSize = New System.Drawing.Size(87, 13)
        '
        'subFormVykonaniePrehliadkyV3
        '
        Me.Controls.Add(Me.BLayoutControlVykonaniePrehliadky)
        Me.Name = "subFormVykonaniePrehliadkyV3"
        Me.Size = New System.Drawing.Size(700, 166)
        CType(Me.BLayoutControlVykonaniePrehliadky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlVykonaniePrehliadky.ResumeLayout(False)
        CType(Me.BSearchLookUpEditLinqVykonalOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqVykonal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupCelkovyStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPritomny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVykonania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVykonania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumVykonania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPritomny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCelkovyStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopisStavu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVykonal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVykonalOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlVykonaniePrehliadky As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatumVykonania As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatumVykonania As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPritomny As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemPritomny As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoStav As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemStav As Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupCelkovyStav As Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItemCelkovyStav As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopisStavu As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemPopisStavu As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpEditLinqVykonalOsoba As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditLinqVykonal As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemVykonal As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemVykonalOsoba As Fw.Win.bLayoutControlItem
End Class
End Namespace

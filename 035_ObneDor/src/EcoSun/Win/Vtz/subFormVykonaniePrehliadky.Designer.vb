Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subFormVykonaniePrehliadky
    Inherits ObneDor.Fw.Win.bPanelData


    'Formular overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' Poznámka: Nasledujúca procedúra je potrebná pre Návrhára formulárov Windows
    ' Môže sa upravovať pomocou Návrhára formulárov Windows.  Nepoužívajte pritom editor kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        BLayoutControlVykonaniePrehliadky = New ObneDor.Fw.Win.bLayoutControl()
        BSearchLookUpEditLinqVykonalOsoba = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        BSearchLookUpEditLinq2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        BSearchLookUpEditLinqVykonal = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        BSimpleButtonVykonatPrehliadku = New ObneDor.Fw.Win.bSimpleButton()
        BTextEditPopisStavu = New ObneDor.Fw.Win.bTextEdit()
        BRadioGroupCelkovyStav = New ObneDor.Fw.Win.bRadioGroup()
        BLookUpEditXnoStav = New ObneDor.Fw.Win.bLookUpEditXno()
        BTextEditPritomny = New ObneDor.Fw.Win.bTextEdit()
        BDateEditDatumVykonania = New ObneDor.Fw.Win.bDateEdit()
        LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItemDatumVykonania = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItemPritomny = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItemCelkovyStav = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItemPopisStavu = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        LayoutControlItemStav = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        BLayoutControlItemVykonal = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItemVykonalOsoba = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(BLayoutControlVykonaniePrehliadky, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControlVykonaniePrehliadky.SuspendLayout()
        CType(BSearchLookUpEditLinqVykonalOsoba.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BSearchLookUpEditLinq2View, ComponentModel.ISupportInitialize).BeginInit()
        CType(BSearchLookUpEditLinqVykonal.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BSearchLookUpEditLinq1View, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPopisStavu.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BRadioGroupCelkovyStav.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLookUpEditXnoStav.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPritomny.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDatumVykonania.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDatumVykonania.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItemDatumVykonania, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItemPritomny, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItemCelkovyStav, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItemPopisStavu, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItemStav, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemVykonal, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemVykonalOsoba, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControlVykonaniePrehliadky
        ' 
        BLayoutControlVykonaniePrehliadky.Controls.Add(BSearchLookUpEditLinqVykonalOsoba)
        BLayoutControlVykonaniePrehliadky.Controls.Add(BSearchLookUpEditLinqVykonal)
        BLayoutControlVykonaniePrehliadky.Controls.Add(BSimpleButtonVykonatPrehliadku)
        BLayoutControlVykonaniePrehliadky.Controls.Add(BTextEditPopisStavu)
        BLayoutControlVykonaniePrehliadky.Controls.Add(BRadioGroupCelkovyStav)
        BLayoutControlVykonaniePrehliadky.Controls.Add(BLookUpEditXnoStav)
        BLayoutControlVykonaniePrehliadky.Controls.Add(BTextEditPritomny)
        BLayoutControlVykonaniePrehliadky.Controls.Add(BDateEditDatumVykonania)
        BLayoutControlVykonaniePrehliadky.Dock = DockStyle.Fill
        BLayoutControlVykonaniePrehliadky.Location = New Point(0, 0)
        BLayoutControlVykonaniePrehliadky.Name = "BLayoutControlVykonaniePrehliadky"
        BLayoutControlVykonaniePrehliadky.Root = LayoutControlGroup1
        BLayoutControlVykonaniePrehliadky.Size = New Size(700, 166)
        BLayoutControlVykonaniePrehliadky.TabIndex = 0
        BLayoutControlVykonaniePrehliadky.Text = "BLayoutControl1"
        ' 
        ' BSearchLookUpEditLinqVykonalOsoba
        ' 
        BSearchLookUpEditLinqVykonalOsoba.CriteriaIgnorovat = False
        BSearchLookUpEditLinqVykonalOsoba.DajLenPrezeranie = False
        BSearchLookUpEditLinqVykonalOsoba.DetailMember = Nothing
        BSearchLookUpEditLinqVykonalOsoba.EditValueObject = Nothing
        BSearchLookUpEditLinqVykonalOsoba.EnterIndex = 0
        BSearchLookUpEditLinqVykonalOsoba.EnterMoveNextControl = True
        BSearchLookUpEditLinqVykonalOsoba.EnterStop = False
        BSearchLookUpEditLinqVykonalOsoba.Funkcie = Nothing
        BSearchLookUpEditLinqVykonalOsoba.HodnotaAutomatickyPamatat = False
        BSearchLookUpEditLinqVykonalOsoba.LinqIFSource = Nothing
        BSearchLookUpEditLinqVykonalOsoba.Location = New Point(102, 96)
        BSearchLookUpEditLinqVykonalOsoba.Name = "BSearchLookUpEditLinqVykonalOsoba"
        BSearchLookUpEditLinqVykonalOsoba.NoUpAndDown = True
        BSearchLookUpEditLinqVykonalOsoba.OknoZVonka = False
        BSearchLookUpEditLinqVykonalOsoba.ParentObject = Nothing
        BSearchLookUpEditLinqVykonalOsoba.Properties.AllowMouseWheel = False
        BSearchLookUpEditLinqVykonalOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        BSearchLookUpEditLinqVykonalOsoba.Properties.AppearanceDisabled.ForeColor = Color.Black
        BSearchLookUpEditLinqVykonalOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        BSearchLookUpEditLinqVykonalOsoba.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        BSearchLookUpEditLinqVykonalOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BSearchLookUpEditLinqVykonalOsoba.Properties.NullText = "-"
        BSearchLookUpEditLinqVykonalOsoba.Properties.PopupView = BSearchLookUpEditLinq2View
        BSearchLookUpEditLinqVykonalOsoba.Size = New Size(156, 20)
        BSearchLookUpEditLinqVykonalOsoba.StyleController = BLayoutControlVykonaniePrehliadky
        BSearchLookUpEditLinqVykonalOsoba.TabIndex = 14
        BSearchLookUpEditLinqVykonalOsoba.View = Nothing
        BSearchLookUpEditLinqVykonalOsoba.VypniEditTlacitka = False
        BSearchLookUpEditLinqVykonalOsoba.VypniTriBodkyTlacitka = False
        BSearchLookUpEditLinqVykonalOsoba.ZapniPictureButtons = False
        ' 
        ' BSearchLookUpEditLinq2View
        ' 
        BSearchLookUpEditLinq2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        BSearchLookUpEditLinq2View.Name = "BSearchLookUpEditLinq2View"
        BSearchLookUpEditLinq2View.OptionsSelection.EnableAppearanceFocusedCell = False
        BSearchLookUpEditLinq2View.OptionsView.ShowGroupPanel = False
        ' 
        ' BSearchLookUpEditLinqVykonal
        ' 
        BSearchLookUpEditLinqVykonal.CriteriaIgnorovat = False
        BSearchLookUpEditLinqVykonal.DajLenPrezeranie = False
        BSearchLookUpEditLinqVykonal.DetailMember = Nothing
        BSearchLookUpEditLinqVykonal.EditValueObject = Nothing
        BSearchLookUpEditLinqVykonal.EnterIndex = 0
        BSearchLookUpEditLinqVykonal.EnterMoveNextControl = True
        BSearchLookUpEditLinqVykonal.EnterStop = False
        BSearchLookUpEditLinqVykonal.Funkcie = Nothing
        BSearchLookUpEditLinqVykonal.HodnotaAutomatickyPamatat = False
        BSearchLookUpEditLinqVykonal.LinqIFSource = Nothing
        BSearchLookUpEditLinqVykonal.Location = New Point(102, 72)
        BSearchLookUpEditLinqVykonal.Name = "BSearchLookUpEditLinqVykonal"
        BSearchLookUpEditLinqVykonal.NoUpAndDown = True
        BSearchLookUpEditLinqVykonal.OknoZVonka = False
        BSearchLookUpEditLinqVykonal.ParentObject = Nothing
        BSearchLookUpEditLinqVykonal.Properties.AllowMouseWheel = False
        BSearchLookUpEditLinqVykonal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        BSearchLookUpEditLinqVykonal.Properties.AppearanceDisabled.ForeColor = Color.Black
        BSearchLookUpEditLinqVykonal.Properties.AppearanceDisabled.Options.UseForeColor = True
        BSearchLookUpEditLinqVykonal.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        BSearchLookUpEditLinqVykonal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BSearchLookUpEditLinqVykonal.Properties.NullText = "-"
        BSearchLookUpEditLinqVykonal.Properties.PopupView = BSearchLookUpEditLinq1View
        BSearchLookUpEditLinqVykonal.Size = New Size(156, 20)
        BSearchLookUpEditLinqVykonal.StyleController = BLayoutControlVykonaniePrehliadky
        BSearchLookUpEditLinqVykonal.TabIndex = 13
        BSearchLookUpEditLinqVykonal.View = Nothing
        BSearchLookUpEditLinqVykonal.VypniEditTlacitka = False
        BSearchLookUpEditLinqVykonal.VypniTriBodkyTlacitka = False
        BSearchLookUpEditLinqVykonal.ZapniPictureButtons = False
        ' 
        ' BSearchLookUpEditLinq1View
        ' 
        BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        ' 
        ' BSimpleButtonVykonatPrehliadku
        ' 
        BSimpleButtonVykonatPrehliadku.Appearance.FontStyleDelta = FontStyle.Bold
        BSimpleButtonVykonatPrehliadku.Appearance.Options.UseFont = True
        BSimpleButtonVykonatPrehliadku.EnterIndex = 0
        BSimpleButtonVykonatPrehliadku.EnterMoveNextControl = False
        BSimpleButtonVykonatPrehliadku.EnterStop = False
        BSimpleButtonVykonatPrehliadku.Location = New Point(12, 12)
        BSimpleButtonVykonatPrehliadku.Name = "BSimpleButtonVykonatPrehliadku"
        BSimpleButtonVykonatPrehliadku.PaintDisabledAsEnabled = False
        BSimpleButtonVykonatPrehliadku.Size = New Size(218, 22)
        BSimpleButtonVykonatPrehliadku.StyleController = BLayoutControlVykonaniePrehliadky
        BSimpleButtonVykonatPrehliadku.TabIndex = 12
        BSimpleButtonVykonatPrehliadku.Text = "Vykonať prehliadku"
        ' 
        ' BTextEditPopisStavu
        ' 
        BTextEditPopisStavu.EnterIndex = 0
        BTextEditPopisStavu.EnterStop = False
        BTextEditPopisStavu.HodnotaAutomatickyPamatat = False
        BTextEditPopisStavu.Location = New Point(372, 134)
        BTextEditPopisStavu.Name = "BTextEditPopisStavu"
        BTextEditPopisStavu.NoUpAndDown = True
        BTextEditPopisStavu.ReadOnlyKeepNormalColors = True
        BTextEditPopisStavu.Size = New Size(316, 20)
        BTextEditPopisStavu.StyleController = BLayoutControlVykonaniePrehliadky
        BTextEditPopisStavu.TabIndex = 10
        ' 
        ' BRadioGroupCelkovyStav
        ' 
        BRadioGroupCelkovyStav.HodnotaAutomatickyPamatat = False
        BRadioGroupCelkovyStav.Location = New Point(282, 48)
        BRadioGroupCelkovyStav.Name = "BRadioGroupCelkovyStav"
        BRadioGroupCelkovyStav.Properties.Appearance.BackColor = Color.Transparent
        BRadioGroupCelkovyStav.Properties.Appearance.FontStyleDelta = FontStyle.Bold
        BRadioGroupCelkovyStav.Properties.Appearance.ForeColor = Color.Black
        BRadioGroupCelkovyStav.Properties.Appearance.Options.UseBackColor = True
        BRadioGroupCelkovyStav.Properties.Appearance.Options.UseFont = True
        BRadioGroupCelkovyStav.Properties.Appearance.Options.UseForeColor = True
        BRadioGroupCelkovyStav.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        BRadioGroupCelkovyStav.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CShort(1), "Zariadenie vyhovuje prevádzke"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CShort(2), "Zariadenie nevyhovuje prevádzke"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CShort(3), "Zariadenie je vyradené z prevádzky")})
        BRadioGroupCelkovyStav.Size = New Size(406, 58)
        BRadioGroupCelkovyStav.StyleController = BLayoutControlVykonaniePrehliadky
        BRadioGroupCelkovyStav.TabIndex = 9
        ' 
        ' BLookUpEditXnoStav
        ' 
        BLookUpEditXnoStav.DajLenPrezeranie = False
        BLookUpEditXnoStav.DetailMember = Nothing
        BLookUpEditXnoStav.EditValueObject = Nothing
        BLookUpEditXnoStav.EnterIndex = 0
        BLookUpEditXnoStav.EnterStop = False
        BLookUpEditXnoStav.Funkcie = Nothing
        BLookUpEditXnoStav.HodnotaAutomatickyPamatat = False
        BLookUpEditXnoStav.Location = New Point(372, 110)
        BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        BLookUpEditXnoStav.NoCriteriaAutoHodnota = False
        BLookUpEditXnoStav.NoUpAndDown = True
        BLookUpEditXnoStav.ParentObject = Nothing
        BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BLookUpEditXnoStav.Size = New Size(316, 20)
        BLookUpEditXnoStav.StyleController = BLayoutControlVykonaniePrehliadky
        BLookUpEditXnoStav.TabIndex = 8
        BLookUpEditXnoStav.VypniEditTlacitka = False
        BLookUpEditXnoStav.VypniGridTlacitko = False
        BLookUpEditXnoStav.VypniNovy = False
        BLookUpEditXnoStav.VypniTriBodkyTlacitka = False
        ' 
        ' BTextEditPritomny
        ' 
        BTextEditPritomny.EnterIndex = 0
        BTextEditPritomny.EnterStop = False
        BTextEditPritomny.HodnotaAutomatickyPamatat = False
        BTextEditPritomny.Location = New Point(102, 120)
        BTextEditPritomny.Name = "BTextEditPritomny"
        BTextEditPritomny.NoUpAndDown = True
        BTextEditPritomny.ReadOnlyKeepNormalColors = True
        BTextEditPritomny.Size = New Size(156, 20)
        BTextEditPritomny.StyleController = BLayoutControlVykonaniePrehliadky
        BTextEditPritomny.TabIndex = 7
        ' 
        ' BDateEditDatumVykonania
        ' 
        BDateEditDatumVykonania.EditValue = Nothing
        BDateEditDatumVykonania.EnterIndex = 0
        BDateEditDatumVykonania.EnterStop = False
        BDateEditDatumVykonania.HodnotaAutomatickyPamatat = False
        BDateEditDatumVykonania.Location = New Point(102, 48)
        BDateEditDatumVykonania.Name = "BDateEditDatumVykonania"
        BDateEditDatumVykonania.NoUpAndDown = True
        BDateEditDatumVykonania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditDatumVykonania.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditDatumVykonania.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BDateEditDatumVykonania.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        BDateEditDatumVykonania.Size = New Size(156, 20)
        BDateEditDatumVykonania.StyleController = BLayoutControlVykonaniePrehliadky
        BDateEditDatumVykonania.TabIndex = 5
        ' 
        ' LayoutControlGroup1
        ' 
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItemDatumVykonania, LayoutControlItemPritomny, LayoutControlItemCelkovyStav, LayoutControlItemPopisStavu, EmptySpaceItem1, LayoutControlItem1, EmptySpaceItem3, LayoutControlItemStav, EmptySpaceItem2, BLayoutControlItemVykonal, BLayoutControlItemVykonalOsoba})
        LayoutControlGroup1.Name = "LayoutControlGroup1"
        LayoutControlGroup1.Size = New Size(700, 166)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' LayoutControlItemDatumVykonania
        ' 
        LayoutControlItemDatumVykonania.Control = BDateEditDatumVykonania
        LayoutControlItemDatumVykonania.Location = New Point(0, 36)
        LayoutControlItemDatumVykonania.Name = "LayoutControlItemDatumVykonania"
        LayoutControlItemDatumVykonania.Size = New Size(250, 24)
        LayoutControlItemDatumVykonania.Text = "Dátum vykonania"
        LayoutControlItemDatumVykonania.TextSize = New Size(87, 13)
        ' 
        ' LayoutControlItemPritomny
        ' 
        LayoutControlItemPritomny.Control = BTextEditPritomny
        LayoutControlItemPritomny.Location = New Point(0, 108)
        LayoutControlItemPritomny.Name = "LayoutControlItemPritomny"
        LayoutControlItemPritomny.Size = New Size(250, 38)
        LayoutControlItemPritomny.Text = "Prítomný"
        LayoutControlItemPritomny.TextSize = New Size(87, 13)
        ' 
        ' LayoutControlItemCelkovyStav
        ' 
        LayoutControlItemCelkovyStav.Control = BRadioGroupCelkovyStav
        LayoutControlItemCelkovyStav.Location = New Point(270, 36)
        LayoutControlItemCelkovyStav.MaxSize = New Size(0, 62)
        LayoutControlItemCelkovyStav.MinSize = New Size(54, 62)
        LayoutControlItemCelkovyStav.Name = "LayoutControlItemCelkovyStav"
        LayoutControlItemCelkovyStav.Size = New Size(410, 62)
        LayoutControlItemCelkovyStav.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItemCelkovyStav.TextSize = New Size(0, 0)
        LayoutControlItemCelkovyStav.TextVisible = False
        ' 
        ' LayoutControlItemPopisStavu
        ' 
        LayoutControlItemPopisStavu.Control = BTextEditPopisStavu
        LayoutControlItemPopisStavu.Location = New Point(270, 122)
        LayoutControlItemPopisStavu.Name = "LayoutControlItemPopisStavu"
        LayoutControlItemPopisStavu.Size = New Size(410, 24)
        LayoutControlItemPopisStavu.Text = "Popis stavu"
        LayoutControlItemPopisStavu.TextSize = New Size(87, 13)
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Point(250, 36)
        EmptySpaceItem1.MaxSize = New Size(20, 0)
        EmptySpaceItem1.MinSize = New Size(20, 10)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(20, 110)
        EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = BSimpleButtonVykonatPrehliadku
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(222, 26)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' EmptySpaceItem3
        ' 
        EmptySpaceItem3.AllowHotTrack = False
        EmptySpaceItem3.Location = New Point(222, 0)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New Size(458, 26)
        EmptySpaceItem3.TextSize = New Size(0, 0)
        ' 
        ' LayoutControlItemStav
        ' 
        LayoutControlItemStav.Control = BLookUpEditXnoStav
        LayoutControlItemStav.Location = New Point(270, 98)
        LayoutControlItemStav.Name = "LayoutControlItemStav"
        LayoutControlItemStav.Size = New Size(410, 24)
        LayoutControlItemStav.Text = "Stav zariadenia"
        LayoutControlItemStav.TextSize = New Size(87, 13)
        ' 
        ' EmptySpaceItem2
        ' 
        EmptySpaceItem2.AllowHotTrack = False
        EmptySpaceItem2.Location = New Point(0, 26)
        EmptySpaceItem2.MaxSize = New Size(0, 10)
        EmptySpaceItem2.MinSize = New Size(10, 10)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New Size(680, 10)
        EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem2.TextSize = New Size(0, 0)
        ' 
        ' BLayoutControlItemVykonal
        ' 
        BLayoutControlItemVykonal.Control = BSearchLookUpEditLinqVykonal
        BLayoutControlItemVykonal.Location = New Point(0, 60)
        BLayoutControlItemVykonal.Name = "BLayoutControlItemVykonal"
        BLayoutControlItemVykonal.Size = New Size(250, 24)
        BLayoutControlItemVykonal.Text = "Vykonal (užívateľ)"
        BLayoutControlItemVykonal.TextSize = New Size(87, 13)
        ' 
        ' BLayoutControlItemVykonalOsoba
        ' 
        BLayoutControlItemVykonalOsoba.Control = BSearchLookUpEditLinqVykonalOsoba
        BLayoutControlItemVykonalOsoba.Location = New Point(0, 84)
        BLayoutControlItemVykonalOsoba.Name = "BLayoutControlItemVykonalOsoba"
        BLayoutControlItemVykonalOsoba.Size = New Size(250, 24)
        BLayoutControlItemVykonalOsoba.Text = "Vykonal (osoba)"
        BLayoutControlItemVykonalOsoba.TextSize = New Size(87, 13)
        ' 
        ' subFormVykonaniePrehliadky
        ' 
        Controls.Add(BLayoutControlVykonaniePrehliadky)
        Name = "subFormVykonaniePrehliadky"
        Size = New Size(700, 166)
        CType(BLayoutControlVykonaniePrehliadky, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControlVykonaniePrehliadky.ResumeLayout(False)
        CType(BSearchLookUpEditLinqVykonalOsoba.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BSearchLookUpEditLinq2View, ComponentModel.ISupportInitialize).EndInit()
        CType(BSearchLookUpEditLinqVykonal.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BSearchLookUpEditLinq1View, ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditPopisStavu.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BRadioGroupCelkovyStav.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditXnoStav.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditPritomny.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatumVykonania.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatumVykonania.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItemDatumVykonania, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItemPritomny, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItemCelkovyStav, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItemPopisStavu, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItemStav, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemVykonal, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemVykonalOsoba, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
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
    Friend WithEvents BSimpleButtonVykonatPrehliadku As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpEditLinqVykonalOsoba As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditLinqVykonal As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemVykonal As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemVykonalOsoba As Fw.Win.bLayoutControlItem
End Class
End Namespace

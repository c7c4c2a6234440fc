Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelEditKartaObal
    Inherits ObneDor.EcoSun.Win.Fenrevel.uPanelEditKartaBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BDateEditDatumZavedenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXpcUcetObstarania = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcetSkladovy = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcetNakladovy = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcetVynosovy = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemDatumZavedenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemVyrobca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLookUpEditPozVSklade = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.laySkupinaN = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLookUpEditKartaSkupina = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemVratnyObal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditVratnyObal = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditSuvisiace = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemUcetObstarania = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetSkladovy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetNakladovy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetVynosovy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemCisloPLU = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditCisloPLU = New ObneDor.Fw.Win.bCalcEdit()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemNazovPLU = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BTextEditNazovPLU = New ObneDor.Fw.Win.bTextEdit()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLookUpEditPozVSklade2 = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLayoutControlItemPozVSklade2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZavedenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZavedenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetObstarania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetSkladovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetNakladovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetVynosovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumZavedenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPozVSklade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySkupinaN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKartaSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVratnyObal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVratnyObal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSuvisiace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetObstarania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetSkladovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetNakladovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetVynosovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisloPLU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCisloPLU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazovPLU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazovPLU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPozVSklade2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPozVSklade2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.AllowCustomization = False
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPozVSklade2)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditSuvisiace)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVratnyObal)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcUcetVynosovy)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcUcetNakladovy)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcUcetSkladovy)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcUcetObstarania)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumZavedenia)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPozVSklade)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKartaSkupina)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditCisloPLU)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazovPLU)
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPozVSklade2})
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(796, 169, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Size = New System.Drawing.Size(700, 215)
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.SkladTovar
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2})
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(700, 215)
        Me.LayoutControlGroupMain.Text = "Obalová karta"
        '
        'BDateEditDatumZavedenia
        '
        Me.BDateEditDatumZavedenia.EditValue = Nothing
        Me.BDateEditDatumZavedenia.EnterIndex = 0
        Me.BDateEditDatumZavedenia.EnterStop = False
        Me.BDateEditDatumZavedenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZavedenia.Location = New System.Drawing.Point(95, 39)
        Me.BDateEditDatumZavedenia.Name = "BDateEditDatumZavedenia"
        Me.BDateEditDatumZavedenia.NoUpAndDown = True
        Me.BDateEditDatumZavedenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumZavedenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumZavedenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumZavedenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZavedenia.Size = New System.Drawing.Size(83, 20)
        Me.BDateEditDatumZavedenia.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumZavedenia.TabIndex = 5
        '
        'BLookUpEditXpcUcetObstarania
        '
        Me.BLookUpEditXpcUcetObstarania.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcetObstarania.EditValueObject = Nothing
        Me.BLookUpEditXpcUcetObstarania.EnterIndex = 0
        Me.BLookUpEditXpcUcetObstarania.EnterStop = False
        Me.BLookUpEditXpcUcetObstarania.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcUcetObstarania.Location = New System.Drawing.Point(95, 62)
        Me.BLookUpEditXpcUcetObstarania.Name = "BLookUpEditXpcUcetObstarania"
        Me.BLookUpEditXpcUcetObstarania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetObstarania.NoUpAndDown = True
        Me.BLookUpEditXpcUcetObstarania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcUcetObstarania.Size = New System.Drawing.Size(81, 20)
        Me.BLookUpEditXpcUcetObstarania.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcUcetObstarania.TabIndex = 6
        Me.BLookUpEditXpcUcetObstarania.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcUcetSkladovy
        '
        Me.BLookUpEditXpcUcetSkladovy.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcetSkladovy.EditValueObject = Nothing
        Me.BLookUpEditXpcUcetSkladovy.EnterIndex = 0
        Me.BLookUpEditXpcUcetSkladovy.EnterStop = False
        Me.BLookUpEditXpcUcetSkladovy.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcUcetSkladovy.Location = New System.Drawing.Point(95, 92)
        Me.BLookUpEditXpcUcetSkladovy.Name = "BLookUpEditXpcUcetSkladovy"
        Me.BLookUpEditXpcUcetSkladovy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetSkladovy.NoUpAndDown = True
        Me.BLookUpEditXpcUcetSkladovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcUcetSkladovy.Size = New System.Drawing.Size(81, 20)
        Me.BLookUpEditXpcUcetSkladovy.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcUcetSkladovy.TabIndex = 7
        Me.BLookUpEditXpcUcetSkladovy.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcUcetNakladovy
        '
        Me.BLookUpEditXpcUcetNakladovy.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcetNakladovy.EditValueObject = Nothing
        Me.BLookUpEditXpcUcetNakladovy.EnterIndex = 0
        Me.BLookUpEditXpcUcetNakladovy.EnterStop = False
        Me.BLookUpEditXpcUcetNakladovy.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcUcetNakladovy.Location = New System.Drawing.Point(95, 122)
        Me.BLookUpEditXpcUcetNakladovy.Name = "BLookUpEditXpcUcetNakladovy"
        Me.BLookUpEditXpcUcetNakladovy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetNakladovy.NoUpAndDown = True
        Me.BLookUpEditXpcUcetNakladovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcUcetNakladovy.Size = New System.Drawing.Size(81, 20)
        Me.BLookUpEditXpcUcetNakladovy.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcUcetNakladovy.TabIndex = 8
        Me.BLookUpEditXpcUcetNakladovy.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcUcetVynosovy
        '
        Me.BLookUpEditXpcUcetVynosovy.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcetVynosovy.EditValueObject = Nothing
        Me.BLookUpEditXpcUcetVynosovy.EnterIndex = 0
        Me.BLookUpEditXpcUcetVynosovy.EnterStop = False
        Me.BLookUpEditXpcUcetVynosovy.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcUcetVynosovy.Location = New System.Drawing.Point(95, 152)
        Me.BLookUpEditXpcUcetVynosovy.Name = "BLookUpEditXpcUcetVynosovy"
        Me.BLookUpEditXpcUcetVynosovy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetVynosovy.NoUpAndDown = True
        Me.BLookUpEditXpcUcetVynosovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcUcetVynosovy.Size = New System.Drawing.Size(81, 20)
        Me.BLookUpEditXpcUcetVynosovy.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcUcetVynosovy.TabIndex = 9
        Me.BLookUpEditXpcUcetVynosovy.VypniTriBodkyTlacitka = False
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(700, 215)
        Me.TabbedControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, -2, 0, -2)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup1})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDatumZavedenia, Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.BLayoutControlItemVyrobca, Me.BEmptySpaceItem1, Me.laySkupinaN, Me.EmptySpaceItem1, Me.BLayoutControlItemVratnyObal, Me.BLayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(680, 172)
        Me.LayoutControlGroup2.Text = "Karta"
        '
        'LayoutControlItemDatumZavedenia
        '
        Me.LayoutControlItemDatumZavedenia.Control = Me.BDateEditDatumZavedenia
        Me.LayoutControlItemDatumZavedenia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDatumZavedenia.Name = "LayoutControlItemDatumZavedenia"
        Me.LayoutControlItemDatumZavedenia.Size = New System.Drawing.Size(172, 30)
        Me.LayoutControlItemDatumZavedenia.Text = "Zavedená"
        Me.LayoutControlItemDatumZavedenia.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(172, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(253, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 90)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(680, 52)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemVyrobca
        '
        Me.BLayoutControlItemVyrobca.Control = Me.BLookUpEditPozVSklade
        Me.BLayoutControlItemVyrobca.CustomizationFormText = "Výrobca"
        Me.BLayoutControlItemVyrobca.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItemVyrobca.Name = "BLayoutControlItemVyrobca"
        Me.BLayoutControlItemVyrobca.Size = New System.Drawing.Size(339, 30)
        Me.BLayoutControlItemVyrobca.Text = "Pozícia v sklade"
        Me.BLayoutControlItemVyrobca.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLookUpEditPozVSklade
        '
        Me.BLookUpEditPozVSklade.CriteriaIgnorovat = False
        Me.BLookUpEditPozVSklade.DajLenPrezeranie = False
        Me.BLookUpEditPozVSklade.DetailMember = Nothing
        Me.BLookUpEditPozVSklade.EditValueObject = Nothing
        Me.BLookUpEditPozVSklade.EnterIndex = 0
        Me.BLookUpEditPozVSklade.EnterMoveNextControl = True
        Me.BLookUpEditPozVSklade.EnterStop = False
        Me.BLookUpEditPozVSklade.Funkcie = Nothing
        Me.BLookUpEditPozVSklade.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditPozVSklade.LinqIFSource = Nothing
        Me.BLookUpEditPozVSklade.Location = New System.Drawing.Point(95, 69)
        Me.BLookUpEditPozVSklade.Name = "BLookUpEditPozVSklade"
        Me.BLookUpEditPozVSklade.NoUpAndDown = True
        Me.BLookUpEditPozVSklade.OknoZVonka = False
        Me.BLookUpEditPozVSklade.ParentObject = Nothing
        Me.BLookUpEditPozVSklade.Properties.AllowMouseWheel = False
        Me.BLookUpEditPozVSklade.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPozVSklade.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPozVSklade.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPozVSklade.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditPozVSklade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPozVSklade.Properties.NullText = "-"
        Me.BLookUpEditPozVSklade.Size = New System.Drawing.Size(250, 20)
        Me.BLookUpEditPozVSklade.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditPozVSklade.TabIndex = 45
        Me.BLookUpEditPozVSklade.View = Nothing
        Me.BLookUpEditPozVSklade.VypniEditTlacitka = False
        Me.BLookUpEditPozVSklade.VypniTriBodkyTlacitka = False
        Me.BLookUpEditPozVSklade.ZapniPictureButtons = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(339, 30)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(341, 30)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'laySkupinaN
        '
        Me.laySkupinaN.Control = Me.BLookUpEditKartaSkupina
        Me.laySkupinaN.CustomizationFormText = "Skupina"
        Me.laySkupinaN.Location = New System.Drawing.Point(0, 142)
        Me.laySkupinaN.Name = "laySkupinaN"
        Me.laySkupinaN.Size = New System.Drawing.Size(339, 30)
        Me.laySkupinaN.Text = "Skupina pre zľavy a účtovanie (nezávislý sklad)"
        Me.laySkupinaN.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.laySkupinaN.TextSize = New System.Drawing.Size(227, 13)
        Me.laySkupinaN.TextToControlDistance = 5
        '
        'BLookUpEditKartaSkupina
        '
        Me.BLookUpEditKartaSkupina.DajLenPrezeranie = False
        Me.BLookUpEditKartaSkupina.EditValue = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.BLookUpEditKartaSkupina.EditValueObject = Nothing
        Me.BLookUpEditKartaSkupina.EnterIndex = 0
        Me.BLookUpEditKartaSkupina.EnterMoveNextControl = True
        Me.BLookUpEditKartaSkupina.EnterStop = False
        Me.BLookUpEditKartaSkupina.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditKartaSkupina.Location = New System.Drawing.Point(248, 181)
        Me.BLookUpEditKartaSkupina.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BLookUpEditKartaSkupina.Name = "BLookUpEditKartaSkupina"
        Me.BLookUpEditKartaSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKartaSkupina.NoUpAndDown = True
        Me.BLookUpEditKartaSkupina.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKartaSkupina.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKartaSkupina.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKartaSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditKartaSkupina.Properties.ImmediatePopup = True
        Me.BLookUpEditKartaSkupina.Properties.NullText = "-"
        Me.BLookUpEditKartaSkupina.Size = New System.Drawing.Size(97, 20)
        Me.BLookUpEditKartaSkupina.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKartaSkupina.TabIndex = 38
        Me.BLookUpEditKartaSkupina.VypniTriBodkyTlacitka = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(339, 142)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(341, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemVratnyObal
        '
        Me.BLayoutControlItemVratnyObal.Control = Me.BCheckEditVratnyObal
        Me.BLayoutControlItemVratnyObal.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItemVratnyObal.Name = "BLayoutControlItemVratnyObal"
        Me.BLayoutControlItemVratnyObal.Size = New System.Drawing.Size(680, 30)
        Me.BLayoutControlItemVratnyObal.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVratnyObal.TextVisible = False
        '
        'BCheckEditVratnyObal
        '
        Me.BCheckEditVratnyObal.EnterIndex = 0
        Me.BCheckEditVratnyObal.EnterStop = False
        Me.BCheckEditVratnyObal.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVratnyObal.Location = New System.Drawing.Point(16, 99)
        Me.BCheckEditVratnyObal.Name = "BCheckEditVratnyObal"
        Me.BCheckEditVratnyObal.Properties.Caption = "Vratný obal DPH § 19 ods. 10"
        Me.BCheckEditVratnyObal.Size = New System.Drawing.Size(670, 20)
        Me.BCheckEditVratnyObal.StyleController = Me.BLayoutControlMain
        Me.BCheckEditVratnyObal.TabIndex = 46
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditSuvisiace
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(425, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(255, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BCheckEditSuvisiace
        '
        Me.BCheckEditSuvisiace.EnterIndex = 0
        Me.BCheckEditSuvisiace.EnterStop = False
        Me.BCheckEditSuvisiace.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSuvisiace.Location = New System.Drawing.Point(441, 39)
        Me.BCheckEditSuvisiace.Name = "BCheckEditSuvisiace"
        Me.BCheckEditSuvisiace.Properties.Caption = "Obsahuje súvisiace karty"
        Me.BCheckEditSuvisiace.Size = New System.Drawing.Size(245, 20)
        Me.BCheckEditSuvisiace.StyleController = Me.BLayoutControlMain
        Me.BCheckEditSuvisiace.TabIndex = 47
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemUcetObstarania, Me.LayoutControlItemUcetSkladovy, Me.LayoutControlItemUcetNakladovy, Me.LayoutControlItemUcetVynosovy, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.SimpleLabelItem2, Me.EmptySpaceItem7, Me.LayoutControlItemCisloPLU, Me.EmptySpaceItem8, Me.LayoutControlItemNazovPLU, Me.SimpleLabelItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(680, 172)
        Me.LayoutControlGroup1.Text = "Ďalšie"
        '
        'LayoutControlItemUcetObstarania
        '
        Me.LayoutControlItemUcetObstarania.Control = Me.BLookUpEditXpcUcetObstarania
        Me.LayoutControlItemUcetObstarania.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItemUcetObstarania.Name = "LayoutControlItemUcetObstarania"
        Me.LayoutControlItemUcetObstarania.Size = New System.Drawing.Size(170, 30)
        Me.LayoutControlItemUcetObstarania.Text = "Obstarania"
        Me.LayoutControlItemUcetObstarania.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItemUcetSkladovy
        '
        Me.LayoutControlItemUcetSkladovy.Control = Me.BLookUpEditXpcUcetSkladovy
        Me.LayoutControlItemUcetSkladovy.Location = New System.Drawing.Point(0, 53)
        Me.LayoutControlItemUcetSkladovy.Name = "LayoutControlItemUcetSkladovy"
        Me.LayoutControlItemUcetSkladovy.Size = New System.Drawing.Size(170, 30)
        Me.LayoutControlItemUcetSkladovy.Text = "Skladový"
        Me.LayoutControlItemUcetSkladovy.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItemUcetNakladovy
        '
        Me.LayoutControlItemUcetNakladovy.Control = Me.BLookUpEditXpcUcetNakladovy
        Me.LayoutControlItemUcetNakladovy.Location = New System.Drawing.Point(0, 83)
        Me.LayoutControlItemUcetNakladovy.Name = "LayoutControlItemUcetNakladovy"
        Me.LayoutControlItemUcetNakladovy.Size = New System.Drawing.Size(170, 30)
        Me.LayoutControlItemUcetNakladovy.Text = "Nákladový"
        Me.LayoutControlItemUcetNakladovy.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItemUcetVynosovy
        '
        Me.LayoutControlItemUcetVynosovy.Control = Me.BLookUpEditXpcUcetVynosovy
        Me.LayoutControlItemUcetVynosovy.Location = New System.Drawing.Point(0, 113)
        Me.LayoutControlItemUcetVynosovy.Name = "LayoutControlItemUcetVynosovy"
        Me.LayoutControlItemUcetVynosovy.Size = New System.Drawing.Size(170, 30)
        Me.LayoutControlItemUcetVynosovy.Text = "Výnosový"
        Me.LayoutControlItemUcetVynosovy.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(180, 83)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(267, 60)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 143)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(680, 29)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(170, 0)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 143)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.CustomizationFormText = "PLU"
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(180, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(267, 23)
        Me.SimpleLabelItem2.Text = "PLU"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(21, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(447, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(233, 143)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemCisloPLU
        '
        Me.LayoutControlItemCisloPLU.Control = Me.BCalcEditCisloPLU
        Me.LayoutControlItemCisloPLU.CustomizationFormText = "Číslo PLU"
        Me.LayoutControlItemCisloPLU.Location = New System.Drawing.Point(180, 23)
        Me.LayoutControlItemCisloPLU.Name = "LayoutControlItemCisloPLU"
        Me.LayoutControlItemCisloPLU.Size = New System.Drawing.Size(164, 30)
        Me.LayoutControlItemCisloPLU.Text = "Číslo PLU"
        Me.LayoutControlItemCisloPLU.TextSize = New System.Drawing.Size(74, 13)
        '
        'BCalcEditCisloPLU
        '
        Me.BCalcEditCisloPLU.EnterIndex = 0
        Me.BCalcEditCisloPLU.EnterStop = False
        Me.BCalcEditCisloPLU.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCisloPLU.Location = New System.Drawing.Point(275, 62)
        Me.BCalcEditCisloPLU.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BCalcEditCisloPLU.Name = "BCalcEditCisloPLU"
        Me.BCalcEditCisloPLU.NemenitDisabledColor = False
        Me.BCalcEditCisloPLU.NezobrazovatKalkulacku = True
        Me.BCalcEditCisloPLU.NezobrazovatNulu = False
        Me.BCalcEditCisloPLU.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCisloPLU.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BCalcEditCisloPLU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCisloPLU.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditCisloPLU.StyleController = Me.BLayoutControlMain
        Me.BCalcEditCisloPLU.TabIndex = 13
        Me.BCalcEditCisloPLU.ZobrazovatNulyZaDesCiarkou = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(344, 23)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(103, 30)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemNazovPLU
        '
        Me.LayoutControlItemNazovPLU.Control = Me.BTextEditNazovPLU
        Me.LayoutControlItemNazovPLU.CustomizationFormText = "Názov PLU"
        Me.LayoutControlItemNazovPLU.Location = New System.Drawing.Point(180, 53)
        Me.LayoutControlItemNazovPLU.Name = "LayoutControlItemNazovPLU"
        Me.LayoutControlItemNazovPLU.Size = New System.Drawing.Size(267, 30)
        Me.LayoutControlItemNazovPLU.Text = "Názov PLU"
        Me.LayoutControlItemNazovPLU.TextSize = New System.Drawing.Size(74, 13)
        '
        'BTextEditNazovPLU
        '
        Me.BTextEditNazovPLU.EnterIndex = 0
        Me.BTextEditNazovPLU.EnterStop = False
        Me.BTextEditNazovPLU.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazovPLU.Location = New System.Drawing.Point(275, 92)
        Me.BTextEditNazovPLU.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTextEditNazovPLU.Name = "BTextEditNazovPLU"
        Me.BTextEditNazovPLU.NoUpAndDown = True
        Me.BTextEditNazovPLU.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovPLU.Size = New System.Drawing.Size(178, 20)
        Me.BTextEditNazovPLU.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazovPLU.TabIndex = 12
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.CustomizationFormText = "PLU"
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(170, 23)
        Me.SimpleLabelItem1.Text = "Účet"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(26, 13)
        '
        'BLookUpEditPozVSklade2
        '
        Me.BLookUpEditPozVSklade2.CriteriaIgnorovat = False
        Me.BLookUpEditPozVSklade2.DajLenPrezeranie = False
        Me.BLookUpEditPozVSklade2.DetailMember = Nothing
        Me.BLookUpEditPozVSklade2.EditValueObject = Nothing
        Me.BLookUpEditPozVSklade2.EnterIndex = 0
        Me.BLookUpEditPozVSklade2.EnterMoveNextControl = True
        Me.BLookUpEditPozVSklade2.EnterStop = False
        Me.BLookUpEditPozVSklade2.Funkcie = Nothing
        Me.BLookUpEditPozVSklade2.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditPozVSklade2.LinqIFSource = Nothing
        Me.BLookUpEditPozVSklade2.Location = New System.Drawing.Point(104, 129)
        Me.BLookUpEditPozVSklade2.Name = "BLookUpEditPozVSklade2"
        Me.BLookUpEditPozVSklade2.NoUpAndDown = True
        Me.BLookUpEditPozVSklade2.OknoZVonka = False
        Me.BLookUpEditPozVSklade2.ParentObject = Nothing
        Me.BLookUpEditPozVSklade2.Properties.AllowMouseWheel = False
        Me.BLookUpEditPozVSklade2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPozVSklade2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPozVSklade2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPozVSklade2.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditPozVSklade2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPozVSklade2.Properties.NullText = "-"
        Me.BLookUpEditPozVSklade2.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BLookUpEditPozVSklade2.Size = New System.Drawing.Size(242, 20)
        Me.BLookUpEditPozVSklade2.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditPozVSklade2.TabIndex = 48
        Me.BLookUpEditPozVSklade2.View = Nothing
        Me.BLookUpEditPozVSklade2.VypniEditTlacitka = False
        Me.BLookUpEditPozVSklade2.VypniTriBodkyTlacitka = False
        Me.BLookUpEditPozVSklade2.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BLayoutControlItemPozVSklade2
        '
        Me.BLayoutControlItemPozVSklade2.Control = Me.BLookUpEditPozVSklade2
        Me.BLayoutControlItemPozVSklade2.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlItemPozVSklade2.Name = "BLayoutControlItemPozVSklade2"
        Me.BLayoutControlItemPozVSklade2.Size = New System.Drawing.Size(340, 30)
        Me.BLayoutControlItemPozVSklade2.Text = "Pozícia 2 v sklade"
        Me.BLayoutControlItemPozVSklade2.TextSize = New System.Drawing.Size(50, 20)
        '
        'uPanelEditKartaObal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uPanelEditKartaObal"
        Me.Size = New System.Drawing.Size(700, 215)
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZavedenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZavedenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetObstarania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetSkladovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetNakladovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetVynosovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumZavedenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPozVSklade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySkupinaN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKartaSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVratnyObal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVratnyObal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSuvisiace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetObstarania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetSkladovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetNakladovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetVynosovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisloPLU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCisloPLU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazovPLU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazovPLU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPozVSklade2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPozVSklade2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BDateEditDatumZavedenia As Fw.Win.bDateEdit
    Friend WithEvents BLookUpEditXpcUcetVynosovy As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcetNakladovy As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcetSkladovy As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcetObstarania As Fw.Win.bLookUpEditXpc
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemDatumZavedenia As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemUcetObstarania As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetSkladovy As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetNakladovy As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetVynosovy As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditPozVSklade As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BLayoutControlItemVyrobca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditKartaSkupina As Fw.Win.bLookUpEditXpc
    Friend WithEvents laySkupinaN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditVratnyObal As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemVratnyObal As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditCisloPLU As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemCisloPLU As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditNazovPLU As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemNazovPLU As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditSuvisiace As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPozVSklade2 As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemPozVSklade2 As Fw.Win.bLayoutControlItem
End Class
End Namespace

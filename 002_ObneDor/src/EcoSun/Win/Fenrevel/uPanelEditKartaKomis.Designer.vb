Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelEditKartaKomis
    Inherits ObneDor.EcoSun.Win.Fenrevel.uPanelEditKartaBase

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
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxEditPLatnostKarty = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlItemMjPV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditMjPV = New ObneDor.Fw.Win.bLookUpEdit()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemDoporZasoba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditDoporZasoba = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemSpodnyLimit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditSpodnyLimit = New ObneDor.Fw.Win.bCalcEdit()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemVyrobca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLookUpEditPozVSklade = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.laySkupinaN = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLookUpEditKartaSkupina = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemUcetObstarania = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetSkladovy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetNakladovy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetVynosovy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemCisloPLU = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditCisloPLU = New ObneDor.Fw.Win.bCalcEdit()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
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
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPLatnostKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMjPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMjPV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDoporZasoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDoporZasoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSpodnyLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpodnyLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPozVSklade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySkupinaN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKartaSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetObstarania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetSkladovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetNakladovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetVynosovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisloPLU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCisloPLU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditDoporZasoba)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditSpodnyLimit)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditMjPV)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditPLatnostKarty)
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
        Me.BLayoutControlMain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(796, 169, 479, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Size = New System.Drawing.Size(700, 215)
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.CaptionImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2})
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(700, 215)
        Me.LayoutControlGroupMain.Text = "Komisná karta"
        '
        'BDateEditDatumZavedenia
        '
        Me.BDateEditDatumZavedenia.EditValue = Nothing
        Me.BDateEditDatumZavedenia.EnterIndex = 0
        Me.BDateEditDatumZavedenia.EnterStop = False
        Me.BDateEditDatumZavedenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZavedenia.Location = New System.Drawing.Point(95, 36)
        Me.BDateEditDatumZavedenia.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BDateEditDatumZavedenia.Name = "BDateEditDatumZavedenia"
        Me.BDateEditDatumZavedenia.NoUpAndDown = True
        Me.BDateEditDatumZavedenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumZavedenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumZavedenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumZavedenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZavedenia.Size = New System.Drawing.Size(112, 20)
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
        Me.BLookUpEditXpcUcetObstarania.Location = New System.Drawing.Point(95, 59)
        Me.BLookUpEditXpcUcetObstarania.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BLookUpEditXpcUcetObstarania.Name = "BLookUpEditXpcUcetObstarania"
        Me.BLookUpEditXpcUcetObstarania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetObstarania.NoUpAndDown = True
        Me.BLookUpEditXpcUcetObstarania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcUcetObstarania.Size = New System.Drawing.Size(96, 20)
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
        Me.BLookUpEditXpcUcetSkladovy.Location = New System.Drawing.Point(95, 83)
        Me.BLookUpEditXpcUcetSkladovy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BLookUpEditXpcUcetSkladovy.Name = "BLookUpEditXpcUcetSkladovy"
        Me.BLookUpEditXpcUcetSkladovy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetSkladovy.NoUpAndDown = True
        Me.BLookUpEditXpcUcetSkladovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcUcetSkladovy.Size = New System.Drawing.Size(96, 20)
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
        Me.BLookUpEditXpcUcetNakladovy.Location = New System.Drawing.Point(95, 107)
        Me.BLookUpEditXpcUcetNakladovy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BLookUpEditXpcUcetNakladovy.Name = "BLookUpEditXpcUcetNakladovy"
        Me.BLookUpEditXpcUcetNakladovy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetNakladovy.NoUpAndDown = True
        Me.BLookUpEditXpcUcetNakladovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcUcetNakladovy.Size = New System.Drawing.Size(96, 20)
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
        Me.BLookUpEditXpcUcetVynosovy.Location = New System.Drawing.Point(95, 131)
        Me.BLookUpEditXpcUcetVynosovy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BLookUpEditXpcUcetVynosovy.Name = "BLookUpEditXpcUcetVynosovy"
        Me.BLookUpEditXpcUcetVynosovy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetVynosovy.NoUpAndDown = True
        Me.BLookUpEditXpcUcetVynosovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcUcetVynosovy.Size = New System.Drawing.Size(96, 20)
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
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDatumZavedenia, Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.BLayoutControlItemMjPV, Me.EmptySpaceItem7, Me.BLayoutControlItemDoporZasoba, Me.BLayoutControlItemSpodnyLimit, Me.EmptySpaceItem6, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.BLayoutControlItemVyrobca, Me.laySkupinaN, Me.EmptySpaceItem10})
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
        Me.LayoutControlItemDatumZavedenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemDatumZavedenia.Size = New System.Drawing.Size(201, 24)
        Me.LayoutControlItemDatumZavedenia.Text = "Zavedená"
        Me.LayoutControlItemDatumZavedenia.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(402, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(278, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 118)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(680, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(680, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditPLatnostKarty
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(201, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(201, 24)
        Me.BLayoutControlItem1.Text = "Platnosť"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'BImageComboBoxEditPLatnostKarty
        '
        Me.BImageComboBoxEditPLatnostKarty.EnterIndex = 0
        Me.BImageComboBoxEditPLatnostKarty.EnterStop = False
        Me.BImageComboBoxEditPLatnostKarty.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditPLatnostKarty.Location = New System.Drawing.Point(296, 36)
        Me.BImageComboBoxEditPLatnostKarty.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BImageComboBoxEditPLatnostKarty.Name = "BImageComboBoxEditPLatnostKarty"
        Me.BImageComboBoxEditPLatnostKarty.NoUpAndDown = True
        Me.BImageComboBoxEditPLatnostKarty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditPLatnostKarty.Size = New System.Drawing.Size(112, 20)
        Me.BImageComboBoxEditPLatnostKarty.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditPLatnostKarty.TabIndex = 11
        '
        'BLayoutControlItemMjPV
        '
        Me.BLayoutControlItemMjPV.Control = Me.BLookUpEditMjPV
        Me.BLayoutControlItemMjPV.Location = New System.Drawing.Point(201, 34)
        Me.BLayoutControlItemMjPV.Name = "BLayoutControlItemMjPV"
        Me.BLayoutControlItemMjPV.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemMjPV.Size = New System.Drawing.Size(201, 24)
        Me.BLayoutControlItemMjPV.Text = "Objednávať v"
        Me.BLayoutControlItemMjPV.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLookUpEditMjPV
        '
        Me.BLookUpEditMjPV.DajLenPrezeranie = False
        Me.BLookUpEditMjPV.EditValueObject = Nothing
        Me.BLookUpEditMjPV.EnterIndex = 0
        Me.BLookUpEditMjPV.EnterStop = False
        Me.BLookUpEditMjPV.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditMjPV.Location = New System.Drawing.Point(296, 70)
        Me.BLookUpEditMjPV.Name = "BLookUpEditMjPV"
        Me.BLookUpEditMjPV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMjPV.NoUpAndDown = True
        Me.BLookUpEditMjPV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditMjPV.Size = New System.Drawing.Size(112, 20)
        Me.BLookUpEditMjPV.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditMjPV.TabIndex = 12
        Me.BLookUpEditMjPV.VypniTriBodkyTlacitka = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(402, 34)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(278, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDoporZasoba
        '
        Me.BLayoutControlItemDoporZasoba.Control = Me.BCalcEditDoporZasoba
        Me.BLayoutControlItemDoporZasoba.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlItemDoporZasoba.Name = "BLayoutControlItemDoporZasoba"
        Me.BLayoutControlItemDoporZasoba.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemDoporZasoba.Size = New System.Drawing.Size(201, 24)
        Me.BLayoutControlItemDoporZasoba.Text = "Dop.zásoba"
        Me.BLayoutControlItemDoporZasoba.TextSize = New System.Drawing.Size(74, 13)
        '
        'BCalcEditDoporZasoba
        '
        Me.BCalcEditDoporZasoba.EnterIndex = 0
        Me.BCalcEditDoporZasoba.EnterStop = False
        Me.BCalcEditDoporZasoba.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDoporZasoba.Location = New System.Drawing.Point(95, 94)
        Me.BCalcEditDoporZasoba.Name = "BCalcEditDoporZasoba"
        Me.BCalcEditDoporZasoba.NemenitDisabledColor = False
        Me.BCalcEditDoporZasoba.NezobrazovatKalkulacku = True
        Me.BCalcEditDoporZasoba.NezobrazovatNulu = False
        Me.BCalcEditDoporZasoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDoporZasoba.Size = New System.Drawing.Size(112, 20)
        Me.BCalcEditDoporZasoba.StyleController = Me.BLayoutControlMain
        Me.BCalcEditDoporZasoba.TabIndex = 14
        Me.BCalcEditDoporZasoba.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemSpodnyLimit
        '
        Me.BLayoutControlItemSpodnyLimit.Control = Me.BCalcEditSpodnyLimit
        Me.BLayoutControlItemSpodnyLimit.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItemSpodnyLimit.Name = "BLayoutControlItemSpodnyLimit"
        Me.BLayoutControlItemSpodnyLimit.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemSpodnyLimit.Size = New System.Drawing.Size(201, 24)
        Me.BLayoutControlItemSpodnyLimit.Text = "Spodný limit"
        Me.BLayoutControlItemSpodnyLimit.TextSize = New System.Drawing.Size(74, 13)
        '
        'BCalcEditSpodnyLimit
        '
        Me.BCalcEditSpodnyLimit.EnterIndex = 0
        Me.BCalcEditSpodnyLimit.EnterStop = False
        Me.BCalcEditSpodnyLimit.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSpodnyLimit.Location = New System.Drawing.Point(95, 70)
        Me.BCalcEditSpodnyLimit.Name = "BCalcEditSpodnyLimit"
        Me.BCalcEditSpodnyLimit.NemenitDisabledColor = False
        Me.BCalcEditSpodnyLimit.NezobrazovatKalkulacku = True
        Me.BCalcEditSpodnyLimit.NezobrazovatNulu = False
        Me.BCalcEditSpodnyLimit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSpodnyLimit.Size = New System.Drawing.Size(112, 20)
        Me.BCalcEditSpodnyLimit.StyleController = Me.BLayoutControlMain
        Me.BCalcEditSpodnyLimit.TabIndex = 13
        Me.BCalcEditSpodnyLimit.ZobrazovatNulyZaDesCiarkou = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(440, 58)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(240, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 82)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(680, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 92)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(680, 26)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemVyrobca
        '
        Me.BLayoutControlItemVyrobca.Control = Me.BLookUpEditPozVSklade
        Me.BLayoutControlItemVyrobca.CustomizationFormText = "Výrobca"
        Me.BLayoutControlItemVyrobca.Location = New System.Drawing.Point(201, 58)
        Me.BLayoutControlItemVyrobca.Name = "BLayoutControlItemVyrobca"
        Me.BLayoutControlItemVyrobca.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemVyrobca.Size = New System.Drawing.Size(239, 24)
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
        Me.BLookUpEditPozVSklade.Location = New System.Drawing.Point(296, 94)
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
        Me.BLookUpEditPozVSklade.Size = New System.Drawing.Size(150, 20)
        Me.BLookUpEditPozVSklade.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditPozVSklade.TabIndex = 45
        Me.BLookUpEditPozVSklade.View = Nothing
        Me.BLookUpEditPozVSklade.VypniEditTlacitka = False
        Me.BLookUpEditPozVSklade.VypniTriBodkyTlacitka = False
        Me.BLookUpEditPozVSklade.ZapniPictureButtons = False
        '
        'laySkupinaN
        '
        Me.laySkupinaN.Control = Me.BLookUpEditKartaSkupina
        Me.laySkupinaN.CustomizationFormText = "Skupina"
        Me.laySkupinaN.Location = New System.Drawing.Point(0, 148)
        Me.laySkupinaN.Name = "laySkupinaN"
        Me.laySkupinaN.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.laySkupinaN.Size = New System.Drawing.Size(402, 24)
        Me.laySkupinaN.Text = "Skupina pre zľavy a účtovanie (nezávislý sklad)"
        Me.laySkupinaN.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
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
        Me.BLookUpEditKartaSkupina.Location = New System.Drawing.Point(248, 184)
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
        Me.BLookUpEditKartaSkupina.Size = New System.Drawing.Size(160, 20)
        Me.BLookUpEditKartaSkupina.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKartaSkupina.TabIndex = 38
        Me.BLookUpEditKartaSkupina.VypniTriBodkyTlacitka = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(402, 148)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(278, 24)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemUcetObstarania, Me.LayoutControlItemUcetSkladovy, Me.LayoutControlItemUcetNakladovy, Me.LayoutControlItemUcetVynosovy, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem11, Me.SimpleLabelItem2, Me.EmptySpaceItem12, Me.LayoutControlItemCisloPLU, Me.EmptySpaceItem13, Me.LayoutControlItemNazovPLU, Me.SimpleLabelItem1})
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
        Me.LayoutControlItemUcetObstarania.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemUcetObstarania.Size = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemUcetObstarania.Text = "Obstarania"
        Me.LayoutControlItemUcetObstarania.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItemUcetSkladovy
        '
        Me.LayoutControlItemUcetSkladovy.Control = Me.BLookUpEditXpcUcetSkladovy
        Me.LayoutControlItemUcetSkladovy.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItemUcetSkladovy.Name = "LayoutControlItemUcetSkladovy"
        Me.LayoutControlItemUcetSkladovy.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemUcetSkladovy.Size = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemUcetSkladovy.Text = "Skladový"
        Me.LayoutControlItemUcetSkladovy.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItemUcetNakladovy
        '
        Me.LayoutControlItemUcetNakladovy.Control = Me.BLookUpEditXpcUcetNakladovy
        Me.LayoutControlItemUcetNakladovy.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItemUcetNakladovy.Name = "LayoutControlItemUcetNakladovy"
        Me.LayoutControlItemUcetNakladovy.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemUcetNakladovy.Size = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemUcetNakladovy.Text = "Nákladový"
        Me.LayoutControlItemUcetNakladovy.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItemUcetVynosovy
        '
        Me.LayoutControlItemUcetVynosovy.Control = Me.BLookUpEditXpcUcetVynosovy
        Me.LayoutControlItemUcetVynosovy.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItemUcetVynosovy.Name = "LayoutControlItemUcetVynosovy"
        Me.LayoutControlItemUcetVynosovy.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemUcetVynosovy.Size = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemUcetVynosovy.Text = "Výnosový"
        Me.LayoutControlItemUcetVynosovy.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(195, 71)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(267, 48)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 119)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(680, 53)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(185, 0)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 119)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.CustomizationFormText = "PLU"
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(195, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(267, 23)
        Me.SimpleLabelItem2.Text = "PLU"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(21, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(462, 0)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(218, 119)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemCisloPLU
        '
        Me.LayoutControlItemCisloPLU.Control = Me.BCalcEditCisloPLU
        Me.LayoutControlItemCisloPLU.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemCisloPLU.CustomizationFormText = "Číslo PLU"
        Me.LayoutControlItemCisloPLU.Location = New System.Drawing.Point(195, 23)
        Me.LayoutControlItemCisloPLU.Name = "LayoutControlItemCisloPLU"
        Me.LayoutControlItemCisloPLU.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemCisloPLU.Size = New System.Drawing.Size(164, 24)
        Me.LayoutControlItemCisloPLU.Text = "Číslo PLU"
        Me.LayoutControlItemCisloPLU.TextSize = New System.Drawing.Size(74, 13)
        '
        'BCalcEditCisloPLU
        '
        Me.BCalcEditCisloPLU.EnterIndex = 0
        Me.BCalcEditCisloPLU.EnterStop = False
        Me.BCalcEditCisloPLU.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCisloPLU.Location = New System.Drawing.Point(290, 59)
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
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(359, 23)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(103, 24)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemNazovPLU
        '
        Me.LayoutControlItemNazovPLU.Control = Me.BTextEditNazovPLU
        Me.LayoutControlItemNazovPLU.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemNazovPLU.CustomizationFormText = "Názov PLU"
        Me.LayoutControlItemNazovPLU.Location = New System.Drawing.Point(195, 47)
        Me.LayoutControlItemNazovPLU.Name = "LayoutControlItemNazovPLU"
        Me.LayoutControlItemNazovPLU.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemNazovPLU.Size = New System.Drawing.Size(267, 24)
        Me.LayoutControlItemNazovPLU.Text = "Názov PLU"
        Me.LayoutControlItemNazovPLU.TextSize = New System.Drawing.Size(74, 13)
        '
        'BTextEditNazovPLU
        '
        Me.BTextEditNazovPLU.EnterIndex = 0
        Me.BTextEditNazovPLU.EnterStop = False
        Me.BTextEditNazovPLU.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazovPLU.Location = New System.Drawing.Point(290, 83)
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
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(185, 23)
        Me.SimpleLabelItem1.Text = "Účet"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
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
        Me.BLookUpEditPozVSklade2.Location = New System.Drawing.Point(104, 157)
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
        Me.BLookUpEditPozVSklade2.TabIndex = 46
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
        Me.BLayoutControlItemPozVSklade2.Location = New System.Drawing.Point(0, 118)
        Me.BLayoutControlItemPozVSklade2.Name = "BLayoutControlItemPozVSklade2"
        Me.BLayoutControlItemPozVSklade2.Size = New System.Drawing.Size(340, 30)
        Me.BLayoutControlItemPozVSklade2.Text = "Pozícia 2 v sklade"
        Me.BLayoutControlItemPozVSklade2.TextSize = New System.Drawing.Size(50, 20)
        '
        'uPanelEditKartaKomis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "uPanelEditKartaKomis"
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
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPLatnostKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMjPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMjPV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDoporZasoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDoporZasoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSpodnyLimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSpodnyLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPozVSklade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySkupinaN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKartaSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetObstarania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetSkladovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetNakladovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetVynosovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisloPLU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCisloPLU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazovPLU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazovPLU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPozVSklade2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPozVSklade2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BDateEditDatumZavedenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLookUpEditXpcUcetVynosovy As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcetNakladovy As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcetSkladovy As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcetObstarania As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemUcetObstarania As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetSkladovy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetNakladovy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetVynosovy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemDatumZavedenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditPLatnostKarty As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditMjPV As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemMjPV As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditDoporZasoba As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSpodnyLimit As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemSpodnyLimit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDoporZasoba As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditPozVSklade As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BLayoutControlItemVyrobca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditKartaSkupina As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents laySkupinaN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditCisloPLU As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemCisloPLU As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditNazovPLU As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemNazovPLU As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditPozVSklade2 As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemPozVSklade2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

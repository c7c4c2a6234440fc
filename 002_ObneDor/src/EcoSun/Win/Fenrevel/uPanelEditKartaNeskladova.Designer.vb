Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelEditKartaNeskladova
    Inherits ObneDor.EcoSun.Win.Fenrevel.uPanelEditKartaBase

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BDateEditDatumZavedenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditJeON = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItemKartaTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxEditKartaTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItemDatumZavedenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxVypSadyCeny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.laySkupinaN = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLookUpEditKartaSkupina = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.laySkladovaPozicia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLookUpEditPozVSklade = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BLayoutControlItemSuvisiace = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditSuvisiace = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BImageComboBoxEditPLatnostKarty = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemUcetAnalyticky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemUcetVynosovy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXpcUcetAnalytickyVynosovy = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItemCisloPLU = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditCisloPLU = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItemNazovPLU = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BTextEditNazovPLU = New ObneDor.Fw.Win.bTextEdit()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLookUpEditPozVSklade2 = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLayoutControlItemPozVSklade2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZavedenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZavedenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditJeON.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKartaTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditKartaTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumZavedenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxVypSadyCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySkupinaN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKartaSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySkladovaPozicia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPozVSklade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSuvisiace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSuvisiace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPLatnostKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetAnalyticky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUcetVynosovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetAnalytickyVynosovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisloPLU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCisloPLU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazovPLU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazovPLU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPozVSklade2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPozVSklade2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.AllowCustomization = True
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPozVSklade2)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcUcetAnalytickyVynosovy)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditSuvisiace)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditJeON)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumZavedenia)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxVypSadyCeny)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditKartaTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKartaSkupina)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPozVSklade)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditPLatnostKarty)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditCisloPLU)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazovPLU)
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPozVSklade2})
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(925, 302, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Size = New System.Drawing.Size(793, 253)
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.CaptionImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2})
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(793, 253)
        Me.LayoutControlGroupMain.Text = "Neskladová karta"
        '
        'BDateEditDatumZavedenia
        '
        Me.BDateEditDatumZavedenia.EditValue = Nothing
        Me.BDateEditDatumZavedenia.EnterIndex = 0
        Me.BDateEditDatumZavedenia.EnterStop = False
        Me.BDateEditDatumZavedenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZavedenia.Location = New System.Drawing.Point(259, 36)
        Me.BDateEditDatumZavedenia.Name = "BDateEditDatumZavedenia"
        Me.BDateEditDatumZavedenia.NoUpAndDown = True
        Me.BDateEditDatumZavedenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumZavedenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumZavedenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumZavedenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZavedenia.Size = New System.Drawing.Size(121, 20)
        Me.BDateEditDatumZavedenia.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumZavedenia.TabIndex = 5
        '
        'BLookUpEditXpcUcetAnalytickyNeskladovyPrijem
        '
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.EditValueObject = Nothing
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.EnterIndex = 0
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.EnterStop = False
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.Location = New System.Drawing.Point(74, 59)
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.Name = "BLookUpEditXpcUcetAnalytickyNeskladovyPrijem"
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.NoUpAndDown = True
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.Size = New System.Drawing.Size(139, 20)
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.TabIndex = 6
        Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.VypniTriBodkyTlacitka = False
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(793, 253)
        Me.TabbedControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, -2, 0, -2)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup1})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItemKartaTyp, Me.LayoutControlItemDatumZavedenia, Me.LayoutControlItem12, Me.laySkupinaN, Me.EmptySpaceItem3, Me.laySkladovaPozicia, Me.BLayoutControlItemSuvisiace, Me.LayoutControlItem3, Me.EmptySpaceItem6, Me.EmptySpaceItem8})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(773, 210)
        Me.LayoutControlGroup2.Text = "Karta"
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 88)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(773, 98)
        Me.EmptySpaceItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(773, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditJeON
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(374, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BCheckEditJeON
        '
        Me.BCheckEditJeON.EnterIndex = 0
        Me.BCheckEditJeON.EnterStop = False
        Me.BCheckEditJeON.HodnotaAutomatickyPamatat = False
        Me.BCheckEditJeON.Location = New System.Drawing.Point(16, 70)
        Me.BCheckEditJeON.Name = "BCheckEditJeON"
        Me.BCheckEditJeON.Properties.Caption = "Položka predstavuje pri príjme obstarávacie náklady"
        Me.BCheckEditJeON.Size = New System.Drawing.Size(364, 20)
        Me.BCheckEditJeON.StyleController = Me.BLayoutControlMain
        Me.BCheckEditJeON.TabIndex = 10
        '
        'LayoutControlItemKartaTyp
        '
        Me.LayoutControlItemKartaTyp.Control = Me.BImageComboBoxEditKartaTyp
        Me.LayoutControlItemKartaTyp.CustomizationFormText = "Typ"
        Me.LayoutControlItemKartaTyp.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemKartaTyp.Name = "LayoutControlItemKartaTyp"
        Me.LayoutControlItemKartaTyp.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemKartaTyp.Size = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemKartaTyp.Text = "Typ"
        Me.LayoutControlItemKartaTyp.TextSize = New System.Drawing.Size(53, 13)
        '
        'BImageComboBoxEditKartaTyp
        '
        Me.BImageComboBoxEditKartaTyp.EnterIndex = 0
        Me.BImageComboBoxEditKartaTyp.EnterStop = False
        Me.BImageComboBoxEditKartaTyp.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditKartaTyp.Location = New System.Drawing.Point(74, 36)
        Me.BImageComboBoxEditKartaTyp.Name = "BImageComboBoxEditKartaTyp"
        Me.BImageComboBoxEditKartaTyp.NoUpAndDown = True
        Me.BImageComboBoxEditKartaTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditKartaTyp.Size = New System.Drawing.Size(117, 20)
        Me.BImageComboBoxEditKartaTyp.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditKartaTyp.TabIndex = 4
        '
        'LayoutControlItemDatumZavedenia
        '
        Me.LayoutControlItemDatumZavedenia.Control = Me.BDateEditDatumZavedenia
        Me.LayoutControlItemDatumZavedenia.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItemDatumZavedenia.Name = "LayoutControlItemDatumZavedenia"
        Me.LayoutControlItemDatumZavedenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemDatumZavedenia.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItemDatumZavedenia.Text = "Zavedená"
        Me.LayoutControlItemDatumZavedenia.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BImageComboBoxVypSadyCeny
        Me.LayoutControlItem12.CustomizationFormText = "Cena pri pohybe"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(374, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(199, 24)
        Me.LayoutControlItem12.Text = "Výpočet ceny sady"
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'BImageComboBoxVypSadyCeny
        '
        Me.BImageComboBoxVypSadyCeny.EditValue = ""
        Me.BImageComboBoxVypSadyCeny.EnterIndex = 0
        Me.BImageComboBoxVypSadyCeny.EnterMoveNextControl = True
        Me.BImageComboBoxVypSadyCeny.EnterStop = False
        Me.BImageComboBoxVypSadyCeny.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxVypSadyCeny.Location = New System.Drawing.Point(486, 36)
        Me.BImageComboBoxVypSadyCeny.Name = "BImageComboBoxVypSadyCeny"
        Me.BImageComboBoxVypSadyCeny.NoUpAndDown = True
        Me.BImageComboBoxVypSadyCeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxVypSadyCeny.Properties.NullText = "-"
        Me.BImageComboBoxVypSadyCeny.Size = New System.Drawing.Size(93, 20)
        Me.BImageComboBoxVypSadyCeny.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxVypSadyCeny.TabIndex = 92
        Me.BImageComboBoxVypSadyCeny.ToolTip = "Číselník - F3"
        '
        'laySkupinaN
        '
        Me.laySkupinaN.Control = Me.BLookUpEditKartaSkupina
        Me.laySkupinaN.CustomizationFormText = "Skupina"
        Me.laySkupinaN.Location = New System.Drawing.Point(0, 186)
        Me.laySkupinaN.Name = "laySkupinaN"
        Me.laySkupinaN.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.laySkupinaN.Size = New System.Drawing.Size(374, 24)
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
        Me.BLookUpEditKartaSkupina.Location = New System.Drawing.Point(248, 222)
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
        Me.BLookUpEditKartaSkupina.Size = New System.Drawing.Size(132, 20)
        Me.BLookUpEditKartaSkupina.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKartaSkupina.TabIndex = 38
        Me.BLookUpEditKartaSkupina.VypniTriBodkyTlacitka = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(374, 186)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(399, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'laySkladovaPozicia
        '
        Me.laySkladovaPozicia.Control = Me.BLookUpEditPozVSklade
        Me.laySkladovaPozicia.CustomizationFormText = "Výrobca"
        Me.laySkladovaPozicia.Location = New System.Drawing.Point(374, 34)
        Me.laySkladovaPozicia.Name = "laySkladovaPozicia"
        Me.laySkladovaPozicia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.laySkladovaPozicia.Size = New System.Drawing.Size(399, 24)
        Me.laySkladovaPozicia.Text = "Pozícia v sklade"
        Me.laySkladovaPozicia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.laySkladovaPozicia.TextSize = New System.Drawing.Size(91, 13)
        Me.laySkladovaPozicia.TextToControlDistance = 5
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
        Me.BLookUpEditPozVSklade.Location = New System.Drawing.Point(486, 70)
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
        Me.BLookUpEditPozVSklade.Size = New System.Drawing.Size(293, 20)
        Me.BLookUpEditPozVSklade.StyleController = Me.BLayoutControlMain
        SuperToolTip1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem1.Text = "Názov tabuľky: <br>Názov poľa: <br>Xpo pole: <br>DXDisplayName poľa: "
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BLookUpEditPozVSklade.SuperTip = SuperToolTip1
        Me.BLookUpEditPozVSklade.TabIndex = 45
        Me.BLookUpEditPozVSklade.View = Nothing
        Me.BLookUpEditPozVSklade.VypniEditTlacitka = False
        Me.BLookUpEditPozVSklade.VypniTriBodkyTlacitka = False
        Me.BLookUpEditPozVSklade.ZapniPictureButtons = False
        '
        'BLayoutControlItemSuvisiace
        '
        Me.BLayoutControlItemSuvisiace.Control = Me.BCheckEditSuvisiace
        Me.BLayoutControlItemSuvisiace.Location = New System.Drawing.Point(573, 0)
        Me.BLayoutControlItemSuvisiace.Name = "BLayoutControlItemSuvisiace"
        Me.BLayoutControlItemSuvisiace.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemSuvisiace.Size = New System.Drawing.Size(200, 24)
        Me.BLayoutControlItemSuvisiace.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemSuvisiace.TextVisible = False
        '
        'BCheckEditSuvisiace
        '
        Me.BCheckEditSuvisiace.EnterIndex = 0
        Me.BCheckEditSuvisiace.EnterStop = False
        Me.BCheckEditSuvisiace.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSuvisiace.Location = New System.Drawing.Point(589, 36)
        Me.BCheckEditSuvisiace.Name = "BCheckEditSuvisiace"
        Me.BCheckEditSuvisiace.Properties.Caption = "Obsahuje súvisiace karty"
        Me.BCheckEditSuvisiace.Size = New System.Drawing.Size(190, 20)
        Me.BCheckEditSuvisiace.StyleController = Me.BLayoutControlMain
        Me.BCheckEditSuvisiace.TabIndex = 93
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BImageComboBoxEditPLatnostKarty
        Me.LayoutControlItem3.CustomizationFormText = "Platnosť"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(187, 24)
        Me.LayoutControlItem3.Text = "Platnosť"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(53, 13)
        '
        'BImageComboBoxEditPLatnostKarty
        '
        Me.BImageComboBoxEditPLatnostKarty.EnterIndex = 0
        Me.BImageComboBoxEditPLatnostKarty.EnterStop = False
        Me.BImageComboBoxEditPLatnostKarty.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditPLatnostKarty.Location = New System.Drawing.Point(74, 94)
        Me.BImageComboBoxEditPLatnostKarty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BImageComboBoxEditPLatnostKarty.Name = "BImageComboBoxEditPLatnostKarty"
        Me.BImageComboBoxEditPLatnostKarty.NoUpAndDown = True
        Me.BImageComboBoxEditPLatnostKarty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditPLatnostKarty.Size = New System.Drawing.Size(119, 20)
        Me.BImageComboBoxEditPLatnostKarty.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditPLatnostKarty.TabIndex = 14
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(187, 58)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(187, 30)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(374, 58)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(399, 30)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemUcetAnalyticky, Me.LayoutControlItemHS, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.BLayoutControlItemUcetVynosovy, Me.SimpleLabelItem1, Me.EmptySpaceItem4, Me.EmptySpaceItem7, Me.SimpleLabelItem2, Me.LayoutControlItemCisloPLU, Me.LayoutControlItemNazovPLU, Me.EmptySpaceItem12, Me.EmptySpaceItem13})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(773, 210)
        Me.LayoutControlGroup1.Text = "Ďalšie"
        '
        'LayoutControlItemUcetAnalyticky
        '
        Me.LayoutControlItemUcetAnalyticky.Control = Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem
        Me.LayoutControlItemUcetAnalyticky.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItemUcetAnalyticky.Name = "LayoutControlItemUcetAnalyticky"
        Me.LayoutControlItemUcetAnalyticky.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemUcetAnalyticky.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItemUcetAnalyticky.Text = "Príjem (FD)"
        Me.LayoutControlItemUcetAnalyticky.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItemHS
        '
        Me.LayoutControlItemHS.Control = Me.BLookUpEditXpcHS
        Me.LayoutControlItemHS.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItemHS.Name = "LayoutControlItemHS"
        Me.LayoutControlItemHS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemHS.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItemHS.Text = "HS"
        Me.LayoutControlItemHS.TextSize = New System.Drawing.Size(53, 13)
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcHS.Location = New System.Drawing.Point(74, 107)
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcHS.Size = New System.Drawing.Size(139, 20)
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcHS.TabIndex = 11
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 95)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(207, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 105)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(773, 105)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemUcetVynosovy
        '
        Me.BLayoutControlItemUcetVynosovy.Control = Me.BLookUpEditXpcUcetAnalytickyVynosovy
        Me.BLayoutControlItemUcetVynosovy.Location = New System.Drawing.Point(0, 47)
        Me.BLayoutControlItemUcetVynosovy.Name = "BLayoutControlItemUcetVynosovy"
        Me.BLayoutControlItemUcetVynosovy.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemUcetVynosovy.Size = New System.Drawing.Size(207, 24)
        Me.BLayoutControlItemUcetVynosovy.Text = "Výdaj (FV)"
        Me.BLayoutControlItemUcetVynosovy.TextSize = New System.Drawing.Size(53, 13)
        '
        'BLookUpEditXpcUcetAnalytickyVynosovy
        '
        Me.BLookUpEditXpcUcetAnalytickyVynosovy.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcetAnalytickyVynosovy.EditValueObject = Nothing
        Me.BLookUpEditXpcUcetAnalytickyVynosovy.EnterIndex = 0
        Me.BLookUpEditXpcUcetAnalytickyVynosovy.EnterStop = False
        Me.BLookUpEditXpcUcetAnalytickyVynosovy.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcUcetAnalytickyVynosovy.Location = New System.Drawing.Point(74, 83)
        Me.BLookUpEditXpcUcetAnalytickyVynosovy.Name = "BLookUpEditXpcUcetAnalytickyVynosovy"
        Me.BLookUpEditXpcUcetAnalytickyVynosovy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetAnalytickyVynosovy.NoUpAndDown = True
        Me.BLookUpEditXpcUcetAnalytickyVynosovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcUcetAnalytickyVynosovy.Size = New System.Drawing.Size(139, 20)
        Me.BLookUpEditXpcUcetAnalytickyVynosovy.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcUcetAnalytickyVynosovy.TabIndex = 94
        Me.BLookUpEditXpcUcetAnalytickyVynosovy.VypniTriBodkyTlacitka = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(207, 23)
        Me.SimpleLabelItem1.Text = "Účet"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(53, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(217, 71)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(293, 34)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(207, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 105)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.CustomizationFormText = "PLU"
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(217, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(293, 23)
        Me.SimpleLabelItem2.Text = "PLU"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(21, 13)
        '
        'LayoutControlItemCisloPLU
        '
        Me.LayoutControlItemCisloPLU.Control = Me.BCalcEditCisloPLU
        Me.LayoutControlItemCisloPLU.CustomizationFormText = "Číslo PLU"
        Me.LayoutControlItemCisloPLU.Location = New System.Drawing.Point(217, 23)
        Me.LayoutControlItemCisloPLU.Name = "LayoutControlItemCisloPLU"
        Me.LayoutControlItemCisloPLU.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemCisloPLU.Size = New System.Drawing.Size(154, 24)
        Me.LayoutControlItemCisloPLU.Text = "Číslo PLU"
        Me.LayoutControlItemCisloPLU.TextSize = New System.Drawing.Size(53, 13)
        '
        'BCalcEditCisloPLU
        '
        Me.BCalcEditCisloPLU.EnterIndex = 0
        Me.BCalcEditCisloPLU.EnterStop = False
        Me.BCalcEditCisloPLU.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCisloPLU.Location = New System.Drawing.Point(291, 59)
        Me.BCalcEditCisloPLU.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BCalcEditCisloPLU.Name = "BCalcEditCisloPLU"
        Me.BCalcEditCisloPLU.NemenitDisabledColor = False
        Me.BCalcEditCisloPLU.NezobrazovatKalkulacku = True
        Me.BCalcEditCisloPLU.NezobrazovatNulu = False
        Me.BCalcEditCisloPLU.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCisloPLU.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BCalcEditCisloPLU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCisloPLU.Size = New System.Drawing.Size(86, 20)
        Me.BCalcEditCisloPLU.StyleController = Me.BLayoutControlMain
        Me.BCalcEditCisloPLU.TabIndex = 13
        Me.BCalcEditCisloPLU.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItemNazovPLU
        '
        Me.LayoutControlItemNazovPLU.Control = Me.BTextEditNazovPLU
        Me.LayoutControlItemNazovPLU.CustomizationFormText = "Názov PLU"
        Me.LayoutControlItemNazovPLU.Location = New System.Drawing.Point(217, 47)
        Me.LayoutControlItemNazovPLU.Name = "LayoutControlItemNazovPLU"
        Me.LayoutControlItemNazovPLU.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemNazovPLU.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItemNazovPLU.Text = "Názov PLU"
        Me.LayoutControlItemNazovPLU.TextSize = New System.Drawing.Size(53, 13)
        '
        'BTextEditNazovPLU
        '
        Me.BTextEditNazovPLU.EnterIndex = 0
        Me.BTextEditNazovPLU.EnterStop = False
        Me.BTextEditNazovPLU.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazovPLU.Location = New System.Drawing.Point(291, 83)
        Me.BTextEditNazovPLU.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTextEditNazovPLU.Name = "BTextEditNazovPLU"
        Me.BTextEditNazovPLU.NoUpAndDown = True
        Me.BTextEditNazovPLU.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovPLU.Size = New System.Drawing.Size(225, 20)
        Me.BTextEditNazovPLU.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazovPLU.TabIndex = 12
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(510, 0)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(263, 105)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(371, 23)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(139, 24)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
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
        Me.BLookUpEditPozVSklade2.Location = New System.Drawing.Point(112, 127)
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
        Me.BLookUpEditPozVSklade2.Size = New System.Drawing.Size(667, 20)
        Me.BLookUpEditPozVSklade2.StyleController = Me.BLayoutControlMain
        SuperToolTip2.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem2.Text = "Názov tabuľky: <br>Názov poľa: <br>Xpo pole: <br>DXDisplayName poľa: "
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BLookUpEditPozVSklade2.SuperTip = SuperToolTip2
        Me.BLookUpEditPozVSklade2.TabIndex = 95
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
        Me.BLayoutControlItemPozVSklade2.Location = New System.Drawing.Point(0, 88)
        Me.BLayoutControlItemPozVSklade2.Name = "BLayoutControlItemPozVSklade2"
        Me.BLayoutControlItemPozVSklade2.Size = New System.Drawing.Size(773, 30)
        Me.BLayoutControlItemPozVSklade2.Text = "Pozícia 2 v sklade"
        Me.BLayoutControlItemPozVSklade2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPozVSklade2.TextSize = New System.Drawing.Size(91, 13)
        Me.BLayoutControlItemPozVSklade2.TextToControlDistance = 5
        '
        'uPanelEditKartaNeskladova
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uPanelEditKartaNeskladova"
        Me.Size = New System.Drawing.Size(793, 253)
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZavedenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZavedenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetAnalytickyNeskladovyPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditJeON.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKartaTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKartaTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumZavedenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxVypSadyCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySkupinaN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKartaSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySkladovaPozicia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPozVSklade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSuvisiace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSuvisiace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPLatnostKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetAnalyticky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUcetVynosovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetAnalytickyVynosovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisloPLU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCisloPLU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazovPLU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazovPLU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPozVSklade2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPozVSklade2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BDateEditDatumZavedenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLookUpEditXpcUcetAnalytickyNeskladovyPrijem As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditJeON As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BImageComboBoxVypSadyCeny As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditKartaTyp As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemUcetAnalyticky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemHS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemKartaTyp As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDatumZavedenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditKartaSkupina As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents laySkupinaN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditPozVSklade As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents laySkladovaPozicia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditSuvisiace As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemSuvisiace As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditPLatnostKarty As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditCisloPLU As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemCisloPLU As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditNazovPLU As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemNazovPLU As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditXpcUcetAnalytickyVynosovy As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemUcetVynosovy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPozVSklade2 As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemPozVSklade2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace

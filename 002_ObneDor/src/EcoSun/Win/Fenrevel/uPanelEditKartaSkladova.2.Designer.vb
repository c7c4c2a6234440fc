Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Namespace EcoSun.Win.Fenrevel
Partial Class uPanelEditKartaSkladova
    Inherits uPanelEditKartaBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BImageComboBoxEditKartaTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BDateEditDatumZavedenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXpcUcetObstarania = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcetSkladovy = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcetNakladovy = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcetVynosovy = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemKartaTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatumZavedenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditSpodnyLimit = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditDoporZasoba = New ObneDor.Fw.Win.bCalcEdit()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxEditPLatnostKarty = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlItemMjPV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditMjPV = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlItemVyrobca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLookUpEditPozVSklade = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemSuvisiace = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditSuvisiace = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemGenerovatHV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditGenerovatHV = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditZakladnaProvizia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditHrubaMarza = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditNaklMontaz = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditDoprNakl = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditDodatStavUpr = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditZhotElPrud = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditInzPovolStatik = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditExtraDoprava = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditIneSubdod = New ObneDor.Fw.Win.bCalcEdit()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPovolitZaporNaKarte = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxEditPovolitZaporNaKarte = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlItemPovolitZapornyDisponibilnyStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditNaCpKalkulovatCenuAkoSada = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxVypSadyCeny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemUcetObstarania = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetSkladovy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetNakladovy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetVynosovy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemCisloPLU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditCisloPLU = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItemNazovPLU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditNazovPLU = New ObneDor.Fw.Win.bTextEdit()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.laySkupinaN = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLookUpEditKartaSkupina = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPozVSklade2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditPozVSklade2 = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditSuma1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.laySuma1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditSuma2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSearchLookUpEditKartaZmatku = New ObneDor.EcoSun.Win.Fenrevel.bSearchLookUpEditKarta()
        Me.layKartaZmatku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSearchLookUpEditKarta1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditKartaTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZavedenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZavedenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetObstarania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetSkladovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetNakladovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetVynosovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKartaTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumZavedenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpodnyLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDoporZasoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPLatnostKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMjPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMjPV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPozVSklade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSuvisiace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSuvisiace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGenerovatHV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenerovatHV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladnaProvizia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHrubaMarza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNaklMontaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDoprNakl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDodatStavUpr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZhotElPrud.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditInzPovolStatik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditExtraDoprava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditIneSubdod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPovolitZaporNaKarte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPovolitZaporNaKarte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPovolitZapornyDisponibilnyStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNaCpKalkulovatCenuAkoSada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxVypSadyCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetObstarania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetSkladovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetNakladovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetVynosovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisloPLU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCisloPLU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazovPLU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazovPLU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySkupinaN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKartaSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPozVSklade2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPozVSklade2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSuma1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySuma1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSuma2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKartaZmatku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKartaZmatku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKarta1View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditKartaZmatku)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditIneSubdod)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditExtraDoprava)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditInzPovolStatik)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditZhotElPrud)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditDodatStavUpr)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditDoprNakl)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditNaklMontaz)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditHrubaMarza)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditZakladnaProvizia)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNaCpKalkulovatCenuAkoSada)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPozVSklade2)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditGenerovatHV)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditPovolitZaporNaKarte)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditSuma2)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditSuma1)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditSuvisiace)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditMjPV)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditPLatnostKarty)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditCisloPLU)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazovPLU)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditDoporZasoba)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditSpodnyLimit)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcUcetVynosovy)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcUcetNakladovy)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcUcetSkladovy)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcUcetObstarania)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumZavedenia)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditKartaTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPozVSklade)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKartaSkupina)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxVypSadyCeny)
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.laySuma1, Me.BLayoutControlItem1, Me.BLayoutControlItemPozVSklade2})
        Me.BLayoutControlMain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(918, 281, 374, 396))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Size = New System.Drawing.Size(775, 366)
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.CaptionImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2})
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(775, 366)
        Me.LayoutControlGroupMain.Text = "Skladová karta"
        '
        'BImageComboBoxEditKartaTyp
        '
        Me.BImageComboBoxEditKartaTyp.EnterIndex = 0
        Me.BImageComboBoxEditKartaTyp.EnterStop = False
        Me.BImageComboBoxEditKartaTyp.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditKartaTyp.Location = New System.Drawing.Point(112, 36)
        Me.BImageComboBoxEditKartaTyp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BImageComboBoxEditKartaTyp.Name = "BImageComboBoxEditKartaTyp"
        Me.BImageComboBoxEditKartaTyp.NoUpAndDown = True
        Me.BImageComboBoxEditKartaTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditKartaTyp.Size = New System.Drawing.Size(112, 20)
        Me.BImageComboBoxEditKartaTyp.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditKartaTyp.TabIndex = 4
        '
        'BDateEditDatumZavedenia
        '
        Me.BDateEditDatumZavedenia.EditValue = Nothing
        Me.BDateEditDatumZavedenia.EnterIndex = 0
        Me.BDateEditDatumZavedenia.EnterStop = False
        Me.BDateEditDatumZavedenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZavedenia.Location = New System.Drawing.Point(330, 36)
        Me.BDateEditDatumZavedenia.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BDateEditDatumZavedenia.Name = "BDateEditDatumZavedenia"
        Me.BDateEditDatumZavedenia.NoUpAndDown = True
        Me.BDateEditDatumZavedenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumZavedenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumZavedenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumZavedenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZavedenia.Size = New System.Drawing.Size(90, 20)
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
        Me.BLookUpEditXpcUcetObstarania.Location = New System.Drawing.Point(112, 59)
        Me.BLookUpEditXpcUcetObstarania.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BLookUpEditXpcUcetObstarania.Name = "BLookUpEditXpcUcetObstarania"
        Me.BLookUpEditXpcUcetObstarania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetObstarania.NoUpAndDown = True
        Me.BLookUpEditXpcUcetObstarania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcUcetObstarania.Size = New System.Drawing.Size(89, 20)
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
        Me.BLookUpEditXpcUcetSkladovy.Location = New System.Drawing.Point(112, 83)
        Me.BLookUpEditXpcUcetSkladovy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BLookUpEditXpcUcetSkladovy.Name = "BLookUpEditXpcUcetSkladovy"
        Me.BLookUpEditXpcUcetSkladovy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetSkladovy.NoUpAndDown = True
        Me.BLookUpEditXpcUcetSkladovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcUcetSkladovy.Size = New System.Drawing.Size(89, 20)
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
        Me.BLookUpEditXpcUcetNakladovy.Location = New System.Drawing.Point(112, 107)
        Me.BLookUpEditXpcUcetNakladovy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BLookUpEditXpcUcetNakladovy.Name = "BLookUpEditXpcUcetNakladovy"
        Me.BLookUpEditXpcUcetNakladovy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetNakladovy.NoUpAndDown = True
        Me.BLookUpEditXpcUcetNakladovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcUcetNakladovy.Size = New System.Drawing.Size(89, 20)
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
        Me.BLookUpEditXpcUcetVynosovy.Location = New System.Drawing.Point(112, 131)
        Me.BLookUpEditXpcUcetVynosovy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BLookUpEditXpcUcetVynosovy.Name = "BLookUpEditXpcUcetVynosovy"
        Me.BLookUpEditXpcUcetVynosovy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetVynosovy.NoUpAndDown = True
        Me.BLookUpEditXpcUcetVynosovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcUcetVynosovy.Size = New System.Drawing.Size(89, 20)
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
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(775, 366)
        Me.TabbedControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, -2, 0, -2)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup1})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemKartaTyp, Me.LayoutControlItemDatumZavedenia, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem9, Me.LayoutControlItem3, Me.BLayoutControlItemMjPV, Me.BLayoutControlItemVyrobca, Me.EmptySpaceItem11, Me.BLayoutControlItemSuvisiace, Me.BLayoutControlItemGenerovatHV, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.EmptySpaceItem7, Me.EmptySpaceItem13, Me.BLayoutControlItemPovolitZaporNaKarte, Me.BLayoutControlItemPovolitZapornyDisponibilnyStav, Me.EmptySpaceItem3, Me.BLayoutControlItem2, Me.LayoutControlItem12, Me.layKartaZmatku})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(755, 323)
        Me.LayoutControlGroup2.Text = "Karta"
        '
        'LayoutControlItemKartaTyp
        '
        Me.LayoutControlItemKartaTyp.Control = Me.BImageComboBoxEditKartaTyp
        Me.LayoutControlItemKartaTyp.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemKartaTyp.Name = "LayoutControlItemKartaTyp"
        Me.LayoutControlItemKartaTyp.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemKartaTyp.Size = New System.Drawing.Size(218, 24)
        Me.LayoutControlItemKartaTyp.Text = "Typ karty"
        Me.LayoutControlItemKartaTyp.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItemDatumZavedenia
        '
        Me.LayoutControlItemDatumZavedenia.Control = Me.BDateEditDatumZavedenia
        Me.LayoutControlItemDatumZavedenia.Location = New System.Drawing.Point(218, 0)
        Me.LayoutControlItemDatumZavedenia.Name = "LayoutControlItemDatumZavedenia"
        Me.LayoutControlItemDatumZavedenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemDatumZavedenia.Size = New System.Drawing.Size(196, 24)
        Me.LayoutControlItemDatumZavedenia.Text = "Zavedená"
        Me.LayoutControlItemDatumZavedenia.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditSpodnyLimit
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(218, 24)
        Me.LayoutControlItem1.Text = "Spodný limit"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(91, 13)
        '
        'BCalcEditSpodnyLimit
        '
        Me.BCalcEditSpodnyLimit.EnterIndex = 0
        Me.BCalcEditSpodnyLimit.EnterStop = False
        Me.BCalcEditSpodnyLimit.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSpodnyLimit.Location = New System.Drawing.Point(112, 70)
        Me.BCalcEditSpodnyLimit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BCalcEditSpodnyLimit.Name = "BCalcEditSpodnyLimit"
        Me.BCalcEditSpodnyLimit.NemenitDisabledColor = False
        Me.BCalcEditSpodnyLimit.NezobrazovatKalkulacku = True
        Me.BCalcEditSpodnyLimit.NezobrazovatNulu = False
        Me.BCalcEditSpodnyLimit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSpodnyLimit.Size = New System.Drawing.Size(112, 20)
        Me.BCalcEditSpodnyLimit.StyleController = Me.BLayoutControlMain
        Me.BCalcEditSpodnyLimit.TabIndex = 10
        Me.BCalcEditSpodnyLimit.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditDoporZasoba
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(218, 24)
        Me.LayoutControlItem2.Text = "Dop.zásoba"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(91, 13)
        '
        'BCalcEditDoporZasoba
        '
        Me.BCalcEditDoporZasoba.EnterIndex = 0
        Me.BCalcEditDoporZasoba.EnterStop = False
        Me.BCalcEditDoporZasoba.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDoporZasoba.Location = New System.Drawing.Point(112, 94)
        Me.BCalcEditDoporZasoba.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BCalcEditDoporZasoba.Name = "BCalcEditDoporZasoba"
        Me.BCalcEditDoporZasoba.NemenitDisabledColor = False
        Me.BCalcEditDoporZasoba.NezobrazovatKalkulacku = True
        Me.BCalcEditDoporZasoba.NezobrazovatNulu = False
        Me.BCalcEditDoporZasoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDoporZasoba.Size = New System.Drawing.Size(112, 20)
        Me.BCalcEditDoporZasoba.StyleController = Me.BLayoutControlMain
        Me.BCalcEditDoporZasoba.TabIndex = 11
        Me.BCalcEditDoporZasoba.ZobrazovatNulyZaDesCiarkou = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(755, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BImageComboBoxEditPLatnostKarty
        Me.LayoutControlItem3.Location = New System.Drawing.Point(414, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem3.Text = "Platnosť"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(91, 13)
        '
        'BImageComboBoxEditPLatnostKarty
        '
        Me.BImageComboBoxEditPLatnostKarty.EnterIndex = 0
        Me.BImageComboBoxEditPLatnostKarty.EnterStop = False
        Me.BImageComboBoxEditPLatnostKarty.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditPLatnostKarty.Location = New System.Drawing.Point(526, 36)
        Me.BImageComboBoxEditPLatnostKarty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BImageComboBoxEditPLatnostKarty.Name = "BImageComboBoxEditPLatnostKarty"
        Me.BImageComboBoxEditPLatnostKarty.NoUpAndDown = True
        Me.BImageComboBoxEditPLatnostKarty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditPLatnostKarty.Size = New System.Drawing.Size(82, 20)
        Me.BImageComboBoxEditPLatnostKarty.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditPLatnostKarty.TabIndex = 14
        '
        'BLayoutControlItemMjPV
        '
        Me.BLayoutControlItemMjPV.Control = Me.BLookUpEditMjPV
        Me.BLayoutControlItemMjPV.Location = New System.Drawing.Point(218, 34)
        Me.BLayoutControlItemMjPV.Name = "BLayoutControlItemMjPV"
        Me.BLayoutControlItemMjPV.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemMjPV.Size = New System.Drawing.Size(196, 24)
        Me.BLayoutControlItemMjPV.Text = "Objednávať v"
        Me.BLayoutControlItemMjPV.TextSize = New System.Drawing.Size(91, 13)
        '
        'BLookUpEditMjPV
        '
        Me.BLookUpEditMjPV.DajLenPrezeranie = False
        Me.BLookUpEditMjPV.EditValueObject = Nothing
        Me.BLookUpEditMjPV.EnterIndex = 0
        Me.BLookUpEditMjPV.EnterStop = False
        Me.BLookUpEditMjPV.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditMjPV.Location = New System.Drawing.Point(330, 70)
        Me.BLookUpEditMjPV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BLookUpEditMjPV.Name = "BLookUpEditMjPV"
        Me.BLookUpEditMjPV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMjPV.NoUpAndDown = True
        Me.BLookUpEditMjPV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditMjPV.Size = New System.Drawing.Size(90, 20)
        Me.BLookUpEditMjPV.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditMjPV.TabIndex = 16
        Me.BLookUpEditMjPV.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItemVyrobca
        '
        Me.BLayoutControlItemVyrobca.Control = Me.BLookUpEditPozVSklade
        Me.BLayoutControlItemVyrobca.CustomizationFormText = "Výrobca"
        Me.BLayoutControlItemVyrobca.Location = New System.Drawing.Point(218, 58)
        Me.BLayoutControlItemVyrobca.Name = "BLayoutControlItemVyrobca"
        Me.BLayoutControlItemVyrobca.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemVyrobca.Size = New System.Drawing.Size(196, 24)
        Me.BLayoutControlItemVyrobca.Text = "Pozícia v sklade"
        Me.BLayoutControlItemVyrobca.TextSize = New System.Drawing.Size(91, 13)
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
        Me.BLookUpEditPozVSklade.Location = New System.Drawing.Point(330, 94)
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
        Me.BLookUpEditPozVSklade.Size = New System.Drawing.Size(90, 20)
        Me.BLookUpEditPozVSklade.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditPozVSklade.TabIndex = 45
        Me.BLookUpEditPozVSklade.View = Nothing
        Me.BLookUpEditPozVSklade.VypniEditTlacitka = False
        Me.BLookUpEditPozVSklade.VypniTriBodkyTlacitka = False
        Me.BLookUpEditPozVSklade.ZapniPictureButtons = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 252)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(755, 71)
        '
        'BLayoutControlItemSuvisiace
        '
        Me.BLayoutControlItemSuvisiace.Control = Me.BCheckEditSuvisiace
        Me.BLayoutControlItemSuvisiace.Location = New System.Drawing.Point(602, 0)
        Me.BLayoutControlItemSuvisiace.Name = "BLayoutControlItemSuvisiace"
        Me.BLayoutControlItemSuvisiace.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemSuvisiace.Size = New System.Drawing.Size(153, 24)
        Me.BLayoutControlItemSuvisiace.TextVisible = False
        '
        'BCheckEditSuvisiace
        '
        Me.BCheckEditSuvisiace.EnterIndex = 0
        Me.BCheckEditSuvisiace.EnterStop = False
        Me.BCheckEditSuvisiace.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSuvisiace.Location = New System.Drawing.Point(618, 36)
        Me.BCheckEditSuvisiace.Name = "BCheckEditSuvisiace"
        Me.BCheckEditSuvisiace.Properties.Caption = "Obsahuje súvisiace karty"
        Me.BCheckEditSuvisiace.Size = New System.Drawing.Size(143, 20)
        Me.BCheckEditSuvisiace.StyleController = Me.BLayoutControlMain
        Me.BCheckEditSuvisiace.TabIndex = 46
        '
        'BLayoutControlItemGenerovatHV
        '
        Me.BLayoutControlItemGenerovatHV.Control = Me.BCheckEditGenerovatHV
        Me.BLayoutControlItemGenerovatHV.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItemGenerovatHV.Name = "BLayoutControlItemGenerovatHV"
        Me.BLayoutControlItemGenerovatHV.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemGenerovatHV.Size = New System.Drawing.Size(414, 30)
        Me.BLayoutControlItemGenerovatHV.TextVisible = False
        '
        'BCheckEditGenerovatHV
        '
        Me.BCheckEditGenerovatHV.EnterIndex = 0
        Me.BCheckEditGenerovatHV.EnterStop = False
        Me.BCheckEditGenerovatHV.HodnotaAutomatickyPamatat = False
        Me.BCheckEditGenerovatHV.Location = New System.Drawing.Point(16, 128)
        Me.BCheckEditGenerovatHV.Name = "BCheckEditGenerovatHV"
        Me.BCheckEditGenerovatHV.Properties.Caption = "Automaticky generovať príjem HV pri predaji"
        Me.BCheckEditGenerovatHV.Size = New System.Drawing.Size(404, 20)
        Me.BCheckEditGenerovatHV.StyleController = Me.BLayoutControlMain
        Me.BCheckEditGenerovatHV.TabIndex = 51
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditZakladnaProvizia
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(573, 122)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(182, 24)
        Me.BLayoutControlItem3.Text = "Základná provízia OZ:"
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(104, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BCalcEditZakladnaProvizia
        '
        Me.BCalcEditZakladnaProvizia.EnterIndex = 0
        Me.BCalcEditZakladnaProvizia.EnterStop = False
        Me.BCalcEditZakladnaProvizia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZakladnaProvizia.Location = New System.Drawing.Point(698, 158)
        Me.BCalcEditZakladnaProvizia.Name = "BCalcEditZakladnaProvizia"
        Me.BCalcEditZakladnaProvizia.NemenitDisabledColor = False
        Me.BCalcEditZakladnaProvizia.NezobrazovatKalkulacku = True
        Me.BCalcEditZakladnaProvizia.NezobrazovatNulu = False
        Me.BCalcEditZakladnaProvizia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZakladnaProvizia.Properties.DisplayFormat.FormatString = "#0.000000"
        Me.BCalcEditZakladnaProvizia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZakladnaProvizia.Properties.EditFormat.FormatString = "#0.000000"
        Me.BCalcEditZakladnaProvizia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZakladnaProvizia.Properties.MaskSettings.Set("mask", "P2")
        Me.BCalcEditZakladnaProvizia.Properties.UseMaskAsDisplayFormat = True
        Me.BCalcEditZakladnaProvizia.Size = New System.Drawing.Size(63, 20)
        Me.BCalcEditZakladnaProvizia.StyleController = Me.BLayoutControlMain
        Me.BCalcEditZakladnaProvizia.TabIndex = 93
        Me.BCalcEditZakladnaProvizia.ZobrazovatNulyZaDesCiarkou = True
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditHrubaMarza
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(430, 122)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(143, 24)
        Me.BLayoutControlItem4.Text = "Hrubá marža:"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(65, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'BCalcEditHrubaMarza
        '
        Me.BCalcEditHrubaMarza.EnterIndex = 0
        Me.BCalcEditHrubaMarza.EnterStop = False
        Me.BCalcEditHrubaMarza.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHrubaMarza.Location = New System.Drawing.Point(516, 158)
        Me.BCalcEditHrubaMarza.Name = "BCalcEditHrubaMarza"
        Me.BCalcEditHrubaMarza.NemenitDisabledColor = False
        Me.BCalcEditHrubaMarza.NezobrazovatKalkulacku = True
        Me.BCalcEditHrubaMarza.NezobrazovatNulu = False
        Me.BCalcEditHrubaMarza.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHrubaMarza.Properties.DisplayFormat.FormatString = "#0.000000"
        Me.BCalcEditHrubaMarza.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditHrubaMarza.Properties.EditFormat.FormatString = "#0.000000"
        Me.BCalcEditHrubaMarza.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditHrubaMarza.Properties.MaskSettings.Set("mask", "P2")
        Me.BCalcEditHrubaMarza.Properties.UseMaskAsDisplayFormat = True
        Me.BCalcEditHrubaMarza.Size = New System.Drawing.Size(63, 20)
        Me.BCalcEditHrubaMarza.StyleController = Me.BLayoutControlMain
        Me.BCalcEditHrubaMarza.TabIndex = 94
        Me.BCalcEditHrubaMarza.ZobrazovatNulyZaDesCiarkou = True
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditNaklMontaz
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 156)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(377, 24)
        Me.BLayoutControlItem5.Text = "predpokladané náklady na montáž"
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(230, 20)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'BCalcEditNaklMontaz
        '
        Me.BCalcEditNaklMontaz.EnterIndex = 0
        Me.BCalcEditNaklMontaz.EnterStop = False
        Me.BCalcEditNaklMontaz.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNaklMontaz.Location = New System.Drawing.Point(251, 192)
        Me.BCalcEditNaklMontaz.Name = "BCalcEditNaklMontaz"
        Me.BCalcEditNaklMontaz.NemenitDisabledColor = False
        Me.BCalcEditNaklMontaz.NezobrazovatKalkulacku = True
        Me.BCalcEditNaklMontaz.NezobrazovatNulu = False
        Me.BCalcEditNaklMontaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNaklMontaz.Size = New System.Drawing.Size(132, 20)
        Me.BCalcEditNaklMontaz.StyleController = Me.BLayoutControlMain
        Me.BCalcEditNaklMontaz.TabIndex = 95
        Me.BCalcEditNaklMontaz.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditDoprNakl
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(377, 156)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(378, 24)
        Me.BLayoutControlItem6.Text = "dopravné náklady od dodávateľa"
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(230, 20)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BCalcEditDoprNakl
        '
        Me.BCalcEditDoprNakl.EnterIndex = 0
        Me.BCalcEditDoprNakl.EnterStop = False
        Me.BCalcEditDoprNakl.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDoprNakl.Location = New System.Drawing.Point(628, 192)
        Me.BCalcEditDoprNakl.Name = "BCalcEditDoprNakl"
        Me.BCalcEditDoprNakl.NemenitDisabledColor = False
        Me.BCalcEditDoprNakl.NezobrazovatKalkulacku = True
        Me.BCalcEditDoprNakl.NezobrazovatNulu = False
        Me.BCalcEditDoprNakl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDoprNakl.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditDoprNakl.StyleController = Me.BLayoutControlMain
        Me.BCalcEditDoprNakl.TabIndex = 96
        Me.BCalcEditDoprNakl.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditDodatStavUpr
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 180)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(377, 24)
        Me.BLayoutControlItem7.Text = "dodatočné stavebné úpravy, pripravenosť"
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(230, 20)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'BCalcEditDodatStavUpr
        '
        Me.BCalcEditDodatStavUpr.EnterIndex = 0
        Me.BCalcEditDodatStavUpr.EnterStop = False
        Me.BCalcEditDodatStavUpr.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDodatStavUpr.Location = New System.Drawing.Point(251, 216)
        Me.BCalcEditDodatStavUpr.Name = "BCalcEditDodatStavUpr"
        Me.BCalcEditDodatStavUpr.NemenitDisabledColor = False
        Me.BCalcEditDodatStavUpr.NezobrazovatKalkulacku = True
        Me.BCalcEditDodatStavUpr.NezobrazovatNulu = False
        Me.BCalcEditDodatStavUpr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDodatStavUpr.Size = New System.Drawing.Size(132, 20)
        Me.BCalcEditDodatStavUpr.StyleController = Me.BLayoutControlMain
        Me.BCalcEditDodatStavUpr.TabIndex = 97
        Me.BCalcEditDodatStavUpr.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditZhotElPrud
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(377, 180)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(378, 24)
        Me.BLayoutControlItem8.Text = "zhotovenie elektrického prívodu"
        Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(230, 20)
        Me.BLayoutControlItem8.TextToControlDistance = 5
        '
        'BCalcEditZhotElPrud
        '
        Me.BCalcEditZhotElPrud.EnterIndex = 0
        Me.BCalcEditZhotElPrud.EnterStop = False
        Me.BCalcEditZhotElPrud.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZhotElPrud.Location = New System.Drawing.Point(628, 216)
        Me.BCalcEditZhotElPrud.Name = "BCalcEditZhotElPrud"
        Me.BCalcEditZhotElPrud.NemenitDisabledColor = False
        Me.BCalcEditZhotElPrud.NezobrazovatKalkulacku = True
        Me.BCalcEditZhotElPrud.NezobrazovatNulu = False
        Me.BCalcEditZhotElPrud.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZhotElPrud.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditZhotElPrud.StyleController = Me.BLayoutControlMain
        Me.BCalcEditZhotElPrud.TabIndex = 98
        Me.BCalcEditZhotElPrud.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCalcEditInzPovolStatik
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 204)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(377, 24)
        Me.BLayoutControlItem9.Text = "inžiniering, povolenia, statika, požiarny posudok"
        Me.BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(230, 20)
        Me.BLayoutControlItem9.TextToControlDistance = 5
        '
        'BCalcEditInzPovolStatik
        '
        Me.BCalcEditInzPovolStatik.EnterIndex = 0
        Me.BCalcEditInzPovolStatik.EnterStop = False
        Me.BCalcEditInzPovolStatik.HodnotaAutomatickyPamatat = False
        Me.BCalcEditInzPovolStatik.Location = New System.Drawing.Point(251, 240)
        Me.BCalcEditInzPovolStatik.Name = "BCalcEditInzPovolStatik"
        Me.BCalcEditInzPovolStatik.NemenitDisabledColor = False
        Me.BCalcEditInzPovolStatik.NezobrazovatKalkulacku = True
        Me.BCalcEditInzPovolStatik.NezobrazovatNulu = False
        Me.BCalcEditInzPovolStatik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditInzPovolStatik.Size = New System.Drawing.Size(132, 20)
        Me.BCalcEditInzPovolStatik.StyleController = Me.BLayoutControlMain
        Me.BCalcEditInzPovolStatik.TabIndex = 99
        Me.BCalcEditInzPovolStatik.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditExtraDoprava
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(377, 204)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(378, 24)
        Me.BLayoutControlItem10.Text = "extra dopravné náklady ku klientovi"
        Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(230, 20)
        Me.BLayoutControlItem10.TextToControlDistance = 5
        '
        'BCalcEditExtraDoprava
        '
        Me.BCalcEditExtraDoprava.EnterIndex = 0
        Me.BCalcEditExtraDoprava.EnterStop = False
        Me.BCalcEditExtraDoprava.HodnotaAutomatickyPamatat = False
        Me.BCalcEditExtraDoprava.Location = New System.Drawing.Point(628, 240)
        Me.BCalcEditExtraDoprava.Name = "BCalcEditExtraDoprava"
        Me.BCalcEditExtraDoprava.NemenitDisabledColor = False
        Me.BCalcEditExtraDoprava.NezobrazovatKalkulacku = True
        Me.BCalcEditExtraDoprava.NezobrazovatNulu = False
        Me.BCalcEditExtraDoprava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditExtraDoprava.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditExtraDoprava.StyleController = Me.BLayoutControlMain
        Me.BCalcEditExtraDoprava.TabIndex = 100
        Me.BCalcEditExtraDoprava.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditIneSubdod
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 228)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(377, 24)
        Me.BLayoutControlItem11.Text = "iné subdodávky"
        Me.BLayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(230, 20)
        Me.BLayoutControlItem11.TextToControlDistance = 5
        '
        'BCalcEditIneSubdod
        '
        Me.BCalcEditIneSubdod.EnterIndex = 0
        Me.BCalcEditIneSubdod.EnterStop = False
        Me.BCalcEditIneSubdod.HodnotaAutomatickyPamatat = False
        Me.BCalcEditIneSubdod.Location = New System.Drawing.Point(251, 264)
        Me.BCalcEditIneSubdod.Name = "BCalcEditIneSubdod"
        Me.BCalcEditIneSubdod.NemenitDisabledColor = False
        Me.BCalcEditIneSubdod.NezobrazovatKalkulacku = True
        Me.BCalcEditIneSubdod.NezobrazovatNulu = False
        Me.BCalcEditIneSubdod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditIneSubdod.Size = New System.Drawing.Size(132, 20)
        Me.BCalcEditIneSubdod.StyleController = Me.BLayoutControlMain
        Me.BCalcEditIneSubdod.TabIndex = 101
        Me.BCalcEditIneSubdod.ZobrazovatNulyZaDesCiarkou = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(377, 228)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(378, 24)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 146)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(755, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemPovolitZaporNaKarte
        '
        Me.BLayoutControlItemPovolitZaporNaKarte.Control = Me.BImageComboBoxEditPovolitZaporNaKarte
        Me.BLayoutControlItemPovolitZaporNaKarte.Location = New System.Drawing.Point(414, 34)
        Me.BLayoutControlItemPovolitZaporNaKarte.Name = "BLayoutControlItemPovolitZaporNaKarte"
        Me.BLayoutControlItemPovolitZaporNaKarte.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemPovolitZaporNaKarte.Size = New System.Drawing.Size(341, 24)
        Me.BLayoutControlItemPovolitZaporNaKarte.Text = "Vydať nad okamžitý stav"
        Me.BLayoutControlItemPovolitZaporNaKarte.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPovolitZaporNaKarte.TextSize = New System.Drawing.Size(132, 13)
        Me.BLayoutControlItemPovolitZaporNaKarte.TextToControlDistance = 5
        '
        'BImageComboBoxEditPovolitZaporNaKarte
        '
        Me.BImageComboBoxEditPovolitZaporNaKarte.EnterIndex = 0
        Me.BImageComboBoxEditPovolitZaporNaKarte.EnterStop = False
        Me.BImageComboBoxEditPovolitZaporNaKarte.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditPovolitZaporNaKarte.Location = New System.Drawing.Point(567, 70)
        Me.BImageComboBoxEditPovolitZaporNaKarte.Name = "BImageComboBoxEditPovolitZaporNaKarte"
        Me.BImageComboBoxEditPovolitZaporNaKarte.NoUpAndDown = True
        Me.BImageComboBoxEditPovolitZaporNaKarte.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditPovolitZaporNaKarte.Size = New System.Drawing.Size(194, 20)
        Me.BImageComboBoxEditPovolitZaporNaKarte.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditPovolitZaporNaKarte.TabIndex = 49
        '
        'BLayoutControlItemPovolitZapornyDisponibilnyStav
        '
        Me.BLayoutControlItemPovolitZapornyDisponibilnyStav.Control = Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav
        Me.BLayoutControlItemPovolitZapornyDisponibilnyStav.Location = New System.Drawing.Point(414, 58)
        Me.BLayoutControlItemPovolitZapornyDisponibilnyStav.Name = "BLayoutControlItemPovolitZapornyDisponibilnyStav"
        Me.BLayoutControlItemPovolitZapornyDisponibilnyStav.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemPovolitZapornyDisponibilnyStav.Size = New System.Drawing.Size(341, 24)
        Me.BLayoutControlItemPovolitZapornyDisponibilnyStav.Text = "Vydať nad disponibilný stav"
        Me.BLayoutControlItemPovolitZapornyDisponibilnyStav.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPovolitZapornyDisponibilnyStav.TextSize = New System.Drawing.Size(132, 13)
        Me.BLayoutControlItemPovolitZapornyDisponibilnyStav.TextToControlDistance = 5
        '
        'BImageComboBoxEditPovolitZapornyDisponibilnyStav
        '
        Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav.EnterIndex = 0
        Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav.EnterStop = False
        Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav.Location = New System.Drawing.Point(567, 94)
        Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav.Name = "BImageComboBoxEditPovolitZapornyDisponibilnyStav"
        Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav.NoUpAndDown = True
        Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav.Size = New System.Drawing.Size(194, 20)
        Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav.TabIndex = 50
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 82)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(755, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditNaCpKalkulovatCenuAkoSada
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 122)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(207, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BCheckEditNaCpKalkulovatCenuAkoSada
        '
        Me.BCheckEditNaCpKalkulovatCenuAkoSada.EnterIndex = 0
        Me.BCheckEditNaCpKalkulovatCenuAkoSada.EnterStop = False
        Me.BCheckEditNaCpKalkulovatCenuAkoSada.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNaCpKalkulovatCenuAkoSada.Location = New System.Drawing.Point(16, 158)
        Me.BCheckEditNaCpKalkulovatCenuAkoSada.Name = "BCheckEditNaCpKalkulovatCenuAkoSada"
        Me.BCheckEditNaCpKalkulovatCenuAkoSada.Properties.Caption = "Na CP kalkulovať cenu ako pri sade"
        Me.BCheckEditNaCpKalkulovatCenuAkoSada.Size = New System.Drawing.Size(197, 20)
        Me.BCheckEditNaCpKalkulovatCenuAkoSada.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNaCpKalkulovatCenuAkoSada.TabIndex = 53
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BImageComboBoxVypSadyCeny
        Me.LayoutControlItem12.CustomizationFormText = "Výpočet ceny sady"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(207, 122)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItem12.Text = "Výpočet ceny sady"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(91, 13)
        '
        'BImageComboBoxVypSadyCeny
        '
        Me.BImageComboBoxVypSadyCeny.EditValue = ""
        Me.BImageComboBoxVypSadyCeny.EnterIndex = 0
        Me.BImageComboBoxVypSadyCeny.EnterMoveNextControl = True
        Me.BImageComboBoxVypSadyCeny.EnterStop = False
        Me.BImageComboBoxVypSadyCeny.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxVypSadyCeny.Location = New System.Drawing.Point(319, 158)
        Me.BImageComboBoxVypSadyCeny.Name = "BImageComboBoxVypSadyCeny"
        Me.BImageComboBoxVypSadyCeny.NoUpAndDown = True
        Me.BImageComboBoxVypSadyCeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxVypSadyCeny.Properties.NullText = "-"
        Me.BImageComboBoxVypSadyCeny.Size = New System.Drawing.Size(117, 20)
        Me.BImageComboBoxVypSadyCeny.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxVypSadyCeny.TabIndex = 92
        Me.BImageComboBoxVypSadyCeny.ToolTip = "Číselník - F3"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemUcetObstarania, Me.LayoutControlItemUcetSkladovy, Me.LayoutControlItemUcetNakladovy, Me.LayoutControlItemUcetVynosovy, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.SimpleLabelItem1, Me.EmptySpaceItem1, Me.LayoutControlItemCisloPLU, Me.LayoutControlItemNazovPLU, Me.EmptySpaceItem12, Me.SimpleLabelItem2, Me.EmptySpaceItem10, Me.laySkupinaN, Me.EmptySpaceItem8})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(755, 323)
        Me.LayoutControlGroup1.Text = "Ďalšie"
        '
        'LayoutControlItemUcetObstarania
        '
        Me.LayoutControlItemUcetObstarania.Control = Me.BLookUpEditXpcUcetObstarania
        Me.LayoutControlItemUcetObstarania.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItemUcetObstarania.Name = "LayoutControlItemUcetObstarania"
        Me.LayoutControlItemUcetObstarania.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemUcetObstarania.Size = New System.Drawing.Size(195, 24)
        Me.LayoutControlItemUcetObstarania.Text = "Obstarania"
        Me.LayoutControlItemUcetObstarania.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItemUcetSkladovy
        '
        Me.LayoutControlItemUcetSkladovy.Control = Me.BLookUpEditXpcUcetSkladovy
        Me.LayoutControlItemUcetSkladovy.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItemUcetSkladovy.Name = "LayoutControlItemUcetSkladovy"
        Me.LayoutControlItemUcetSkladovy.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemUcetSkladovy.Size = New System.Drawing.Size(195, 24)
        Me.LayoutControlItemUcetSkladovy.Text = "Skladový"
        Me.LayoutControlItemUcetSkladovy.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItemUcetNakladovy
        '
        Me.LayoutControlItemUcetNakladovy.Control = Me.BLookUpEditXpcUcetNakladovy
        Me.LayoutControlItemUcetNakladovy.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItemUcetNakladovy.Name = "LayoutControlItemUcetNakladovy"
        Me.LayoutControlItemUcetNakladovy.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemUcetNakladovy.Size = New System.Drawing.Size(195, 24)
        Me.LayoutControlItemUcetNakladovy.Text = "Nákladový"
        Me.LayoutControlItemUcetNakladovy.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItemUcetVynosovy
        '
        Me.LayoutControlItemUcetVynosovy.Control = Me.BLookUpEditXpcUcetVynosovy
        Me.LayoutControlItemUcetVynosovy.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItemUcetVynosovy.Name = "LayoutControlItemUcetVynosovy"
        Me.LayoutControlItemUcetVynosovy.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemUcetVynosovy.Size = New System.Drawing.Size(195, 24)
        Me.LayoutControlItemUcetVynosovy.Text = "Výnosový"
        Me.LayoutControlItemUcetVynosovy.TextSize = New System.Drawing.Size(91, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(605, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(150, 119)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 149)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(755, 174)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(195, 23)
        Me.SimpleLabelItem1.Text = "Účet"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(26, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(195, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 119)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemCisloPLU
        '
        Me.LayoutControlItemCisloPLU.Control = Me.BCalcEditCisloPLU
        Me.LayoutControlItemCisloPLU.Location = New System.Drawing.Point(205, 23)
        Me.LayoutControlItemCisloPLU.Name = "LayoutControlItemCisloPLU"
        Me.LayoutControlItemCisloPLU.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemCisloPLU.Size = New System.Drawing.Size(199, 24)
        Me.LayoutControlItemCisloPLU.Text = "Číslo PLU"
        Me.LayoutControlItemCisloPLU.TextSize = New System.Drawing.Size(91, 13)
        '
        'BCalcEditCisloPLU
        '
        Me.BCalcEditCisloPLU.EnterIndex = 0
        Me.BCalcEditCisloPLU.EnterStop = False
        Me.BCalcEditCisloPLU.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCisloPLU.Location = New System.Drawing.Point(317, 59)
        Me.BCalcEditCisloPLU.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BCalcEditCisloPLU.Name = "BCalcEditCisloPLU"
        Me.BCalcEditCisloPLU.NemenitDisabledColor = False
        Me.BCalcEditCisloPLU.NezobrazovatKalkulacku = True
        Me.BCalcEditCisloPLU.NezobrazovatNulu = False
        Me.BCalcEditCisloPLU.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCisloPLU.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BCalcEditCisloPLU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCisloPLU.Size = New System.Drawing.Size(93, 20)
        Me.BCalcEditCisloPLU.StyleController = Me.BLayoutControlMain
        Me.BCalcEditCisloPLU.TabIndex = 13
        Me.BCalcEditCisloPLU.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItemNazovPLU
        '
        Me.LayoutControlItemNazovPLU.Control = Me.BTextEditNazovPLU
        Me.LayoutControlItemNazovPLU.Location = New System.Drawing.Point(205, 47)
        Me.LayoutControlItemNazovPLU.Name = "LayoutControlItemNazovPLU"
        Me.LayoutControlItemNazovPLU.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemNazovPLU.Size = New System.Drawing.Size(400, 24)
        Me.LayoutControlItemNazovPLU.Text = "Názov PLU"
        Me.LayoutControlItemNazovPLU.TextSize = New System.Drawing.Size(91, 13)
        '
        'BTextEditNazovPLU
        '
        Me.BTextEditNazovPLU.EnterIndex = 0
        Me.BTextEditNazovPLU.EnterStop = False
        Me.BTextEditNazovPLU.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazovPLU.Location = New System.Drawing.Point(317, 83)
        Me.BTextEditNazovPLU.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTextEditNazovPLU.Name = "BTextEditNazovPLU"
        Me.BTextEditNazovPLU.NoUpAndDown = True
        Me.BTextEditNazovPLU.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovPLU.Size = New System.Drawing.Size(294, 20)
        Me.BTextEditNazovPLU.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazovPLU.TabIndex = 12
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(205, 71)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(400, 48)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(205, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(400, 23)
        Me.SimpleLabelItem2.Text = "PLU"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(21, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(404, 23)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(201, 24)
        '
        'laySkupinaN
        '
        Me.laySkupinaN.Control = Me.BLookUpEditKartaSkupina
        Me.laySkupinaN.CustomizationFormText = "Skupina"
        Me.laySkupinaN.Location = New System.Drawing.Point(0, 119)
        Me.laySkupinaN.Name = "laySkupinaN"
        Me.laySkupinaN.Size = New System.Drawing.Size(605, 30)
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
        Me.BLookUpEditKartaSkupina.Location = New System.Drawing.Point(248, 158)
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
        Me.BLookUpEditKartaSkupina.Size = New System.Drawing.Size(363, 20)
        Me.BLookUpEditKartaSkupina.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKartaSkupina.TabIndex = 38
        Me.BLookUpEditKartaSkupina.VypniTriBodkyTlacitka = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(605, 119)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(150, 30)
        '
        'BLayoutControlItemPozVSklade2
        '
        Me.BLayoutControlItemPozVSklade2.Control = Me.BLookUpEditPozVSklade2
        Me.BLayoutControlItemPozVSklade2.Location = New System.Drawing.Point(0, 136)
        Me.BLayoutControlItemPozVSklade2.Name = "BLayoutControlItemPozVSklade2"
        Me.BLayoutControlItemPozVSklade2.Size = New System.Drawing.Size(680, 30)
        Me.BLayoutControlItemPozVSklade2.Text = "Pozícia 2 v sklade"
        Me.BLayoutControlItemPozVSklade2.TextSize = New System.Drawing.Size(83, 13)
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
        Me.BLookUpEditPozVSklade2.Location = New System.Drawing.Point(104, 175)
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
        Me.BLookUpEditPozVSklade2.Size = New System.Drawing.Size(582, 20)
        Me.BLookUpEditPozVSklade2.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditPozVSklade2.TabIndex = 52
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
        'BCalcEditSuma1
        '
        Me.BCalcEditSuma1.EnterIndex = 0
        Me.BCalcEditSuma1.EnterStop = False
        Me.BCalcEditSuma1.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSuma1.Location = New System.Drawing.Point(95, 154)
        Me.BCalcEditSuma1.Name = "BCalcEditSuma1"
        Me.BCalcEditSuma1.NemenitDisabledColor = False
        Me.BCalcEditSuma1.NezobrazovatKalkulacku = True
        Me.BCalcEditSuma1.NezobrazovatNulu = False
        Me.BCalcEditSuma1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSuma1.Size = New System.Drawing.Size(587, 20)
        Me.BCalcEditSuma1.StyleController = Me.BLayoutControlMain
        Me.BCalcEditSuma1.TabIndex = 47
        Me.BCalcEditSuma1.ZobrazovatNulyZaDesCiarkou = False
        '
        'laySuma1
        '
        Me.laySuma1.Control = Me.BCalcEditSuma1
        Me.laySuma1.Location = New System.Drawing.Point(0, 116)
        Me.laySuma1.Name = "laySuma1"
        Me.laySuma1.Size = New System.Drawing.Size(676, 30)
        Me.laySuma1.Text = "Suma 1"
        Me.laySuma1.TextSize = New System.Drawing.Size(50, 20)
        '
        'BCalcEditSuma2
        '
        Me.BCalcEditSuma2.EnterIndex = 0
        Me.BCalcEditSuma2.EnterStop = False
        Me.BCalcEditSuma2.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSuma2.Location = New System.Drawing.Point(600, 247)
        Me.BCalcEditSuma2.Name = "BCalcEditSuma2"
        Me.BCalcEditSuma2.NemenitDisabledColor = False
        Me.BCalcEditSuma2.NezobrazovatKalkulacku = True
        Me.BCalcEditSuma2.NezobrazovatNulu = False
        Me.BCalcEditSuma2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSuma2.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditSuma2.StyleController = Me.BLayoutControlMain
        Me.BCalcEditSuma2.TabIndex = 48
        Me.BCalcEditSuma2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditSuma2
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(505, 209)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(171, 30)
        Me.BLayoutControlItem1.Text = "Suma 2"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(50, 20)
        '
        'BSearchLookUpEditKartaZmatku
        '
        Me.BSearchLookUpEditKartaZmatku.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKartaZmatku.DajLenPrezeranie = False
        Me.BSearchLookUpEditKartaZmatku.DetailMember = Nothing
        Me.BSearchLookUpEditKartaZmatku.EditValueObject = Nothing
        Me.BSearchLookUpEditKartaZmatku.EnterIndex = 0
        Me.BSearchLookUpEditKartaZmatku.EnterMoveNextControl = True
        Me.BSearchLookUpEditKartaZmatku.EnterStop = False
        Me.BSearchLookUpEditKartaZmatku.Funkcie = Nothing
        Me.BSearchLookUpEditKartaZmatku.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditKartaZmatku.LinqIFSource = Nothing
        Me.BSearchLookUpEditKartaZmatku.Location = New System.Drawing.Point(526, 131)
        Me.BSearchLookUpEditKartaZmatku.Name = "BSearchLookUpEditKartaZmatku"
        Me.BSearchLookUpEditKartaZmatku.NoUpAndDown = True
        Me.BSearchLookUpEditKartaZmatku.OknoZVonka = False
        Me.BSearchLookUpEditKartaZmatku.ParentObject = Nothing
        Me.BSearchLookUpEditKartaZmatku.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditKartaZmatku.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKartaZmatku.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditKartaZmatku.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKartaZmatku.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKartaZmatku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditKartaZmatku.Properties.NullText = "-"
        Me.BSearchLookUpEditKartaZmatku.Properties.PopupView = Me.BSearchLookUpEditKarta1View
        Me.BSearchLookUpEditKartaZmatku.Size = New System.Drawing.Size(235, 20)
        Me.BSearchLookUpEditKartaZmatku.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditKartaZmatku.TabIndex = 102
        Me.BSearchLookUpEditKartaZmatku.View = Nothing
        Me.BSearchLookUpEditKartaZmatku.VypniEditTlacitka = False
        Me.BSearchLookUpEditKartaZmatku.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditKartaZmatku.ZapniPictureButtons = False
        '
        'layKartaZmatku
        '
        Me.layKartaZmatku.Control = Me.BSearchLookUpEditKartaZmatku
        Me.layKartaZmatku.Location = New System.Drawing.Point(414, 92)
        Me.layKartaZmatku.Name = "layKartaZmatku"
        Me.layKartaZmatku.Size = New System.Drawing.Size(341, 30)
        Me.layKartaZmatku.Text = "Karta zmätku"
        Me.layKartaZmatku.TextSize = New System.Drawing.Size(91, 13)
        '
        'BSearchLookUpEditKarta1View
        '
        Me.BSearchLookUpEditKarta1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditKarta1View.Name = "BSearchLookUpEditKarta1View"
        Me.BSearchLookUpEditKarta1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditKarta1View.OptionsView.ShowGroupPanel = False
        '
        'uPanelEditKartaSkladova
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "uPanelEditKartaSkladova"
        Me.Size = New System.Drawing.Size(775, 366)
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKartaTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZavedenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZavedenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetObstarania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetSkladovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetNakladovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetVynosovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKartaTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumZavedenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSpodnyLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDoporZasoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPLatnostKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMjPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMjPV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPozVSklade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSuvisiace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSuvisiace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGenerovatHV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenerovatHV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladnaProvizia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHrubaMarza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNaklMontaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDoprNakl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDodatStavUpr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZhotElPrud.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditInzPovolStatik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditExtraDoprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditIneSubdod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPovolitZaporNaKarte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPovolitZaporNaKarte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPovolitZapornyDisponibilnyStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPovolitZapornyDisponibilnyStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNaCpKalkulovatCenuAkoSada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxVypSadyCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetObstarania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetSkladovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetNakladovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetVynosovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisloPLU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCisloPLU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazovPLU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazovPLU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySkupinaN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKartaSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPozVSklade2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPozVSklade2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSuma1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySuma1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSuma2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKartaZmatku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKartaZmatku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKarta1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace

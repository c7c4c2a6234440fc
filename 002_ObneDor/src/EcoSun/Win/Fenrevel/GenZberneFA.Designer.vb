Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
Partial Class GenZberneFA
    Inherits ObneDor.Fw.Win.bXtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenZberneFA))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditZlucitPodlaPrevadzkyADph = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDatP = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditRozbitFaPoPrevadzkach = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditUplatnitZlavyOdberatela = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKumulovatPolNaDL = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDatV = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatDP = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditInfoPolozkaSuma = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditTriedenieDokladov = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditTriedeniePoloziek = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButtonPrijemca = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton3 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGeneruj = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSearchLookUpEditLinqHS = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq4View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqKodMeny = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq3View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqTypZber = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatUP = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditgroupByHS = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditKV = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVS = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumSplatnosti = New ObneDor.Fw.Win.bDateEdit()
        Me.layZlucitPodlaPrevadzkyADph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNeskladovaKartaPreGenerovanieFV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupVyber = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroupParametre = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemMena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPodlaHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemInfoPolozkaSuma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatUctPlnenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatVystavenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTriedeniePoloziek = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTriedenieDokladov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatDanPlnenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemTypFA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemKumulovatPolNaDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layAktualizovatDatumDanPlnPodlaZvolenychDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layUplatnitZlavyOdberatela = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layRozbitFaPoPrevadzkach = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.BCheckEditPreniestPrilohyDL = New ObneDor.Fw.Win.bCheckEdit()
        Me.layPreniestPrilohyDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridDoklady = New ObneDor.EcoSun.Win.uPanelGridZberneDoklady()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZlucitPodlaPrevadzkyADph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozbitFaPoPrevadzkach.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUplatnitZlavyOdberatela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKumulovatPolNaDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatDP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditInfoPolozkaSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTriedenieDokladov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTriedeniePoloziek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq4View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqKodMeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq3View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqTypZber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditgroupByHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSplatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSplatnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZlucitPodlaPrevadzkyADph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNeskladovaKartaPreGenerovanieFV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPodlaHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemInfoPolozkaSuma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatUctPlnenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatVystavenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTriedeniePoloziek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTriedenieDokladov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatDanPlnenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKumulovatPolNaDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAktualizovatDatumDanPlnPodlaZvolenychDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUplatnitZlavyOdberatela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRozbitFaPoPrevadzkach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPreniestPrilohyDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPreniestPrilohyDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPreniestPrilohyDL)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZlucitPodlaPrevadzkyADph)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozbitFaPoPrevadzkach)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUplatnitZlavyOdberatela)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKumulovatPolNaDL)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatV)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatDP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditInfoPolozkaSuma)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTriedenieDokladov)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTriedeniePoloziek)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrijemca)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton3)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGeneruj)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDoklady)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqHS)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqKodMeny)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqTypZber)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatUP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditgroupByHS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKV)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVS)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumSplatnosti)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layZlucitPodlaPrevadzkyADph, Me.layNeskladovaKartaPreGenerovanieFV})
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(925, 220, 858, 812)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(1034, 584)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpEditXpcNeskladovaKartaPreGenerovanieFV
        '
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.DajLenPrezeranie = False
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.EditValueObject = Nothing
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.EnterIndex = 0
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.EnterStop = False
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.Location = New System.Drawing.Point(482, 316)
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.Name = "BLookUpEditXpcNeskladovaKartaPreGenerovanieFV"
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.NoUpAndDown = True
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.Size = New System.Drawing.Size(174, 20)
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.TabIndex = 26
        Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.VypniTriBodkyTlacitka = False
        '
        'BCheckEditZlucitPodlaPrevadzkyADph
        '
        Me.BCheckEditZlucitPodlaPrevadzkyADph.EnterIndex = 0
        Me.BCheckEditZlucitPodlaPrevadzkyADph.EnterStop = False
        Me.BCheckEditZlucitPodlaPrevadzkyADph.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZlucitPodlaPrevadzkyADph.Location = New System.Drawing.Point(297, 316)
        Me.BCheckEditZlucitPodlaPrevadzkyADph.Name = "BCheckEditZlucitPodlaPrevadzkyADph"
        Me.BCheckEditZlucitPodlaPrevadzkyADph.Properties.Caption = "Zlúčiť podľa prevádzky a DPH"
        Me.BCheckEditZlucitPodlaPrevadzkyADph.Size = New System.Drawing.Size(359, 20)
        Me.BCheckEditZlucitPodlaPrevadzkyADph.StyleController = Me.BLayoutControl1
        Me.BCheckEditZlucitPodlaPrevadzkyADph.TabIndex = 25
        '
        'BDateEditDatP
        '
        Me.BDateEditDatP.EditValue = Nothing
        Me.BDateEditDatP.EnterIndex = 0
        Me.BDateEditDatP.EnterStop = False
        Me.BDateEditDatP.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatP.Location = New System.Drawing.Point(765, 173)
        Me.BDateEditDatP.Name = "BDateEditDatP"
        Me.BDateEditDatP.NoUpAndDown = True
        Me.BDateEditDatP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatP.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatP.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatP.Size = New System.Drawing.Size(245, 20)
        Me.BDateEditDatP.StyleController = Me.BLayoutControl1
        Me.BDateEditDatP.TabIndex = 24
        '
        'BCheckEditRozbitFaPoPrevadzkach
        '
        Me.BCheckEditRozbitFaPoPrevadzkach.EnterIndex = 0
        Me.BCheckEditRozbitFaPoPrevadzkach.EnterStop = False
        Me.BCheckEditRozbitFaPoPrevadzkach.HodnotaAutomatickyPamatat = False
        Me.BCheckEditRozbitFaPoPrevadzkach.Location = New System.Drawing.Point(297, 292)
        Me.BCheckEditRozbitFaPoPrevadzkach.Name = "BCheckEditRozbitFaPoPrevadzkach"
        Me.BCheckEditRozbitFaPoPrevadzkach.Properties.Caption = "Rozbiť vygenerované faktúry po prevádzkach"
        Me.BCheckEditRozbitFaPoPrevadzkach.Size = New System.Drawing.Size(359, 20)
        Me.BCheckEditRozbitFaPoPrevadzkach.StyleController = Me.BLayoutControl1
        Me.BCheckEditRozbitFaPoPrevadzkach.TabIndex = 23
        '
        'BCheckEditUplatnitZlavyOdberatela
        '
        Me.BCheckEditUplatnitZlavyOdberatela.EnterIndex = 0
        Me.BCheckEditUplatnitZlavyOdberatela.EnterStop = False
        Me.BCheckEditUplatnitZlavyOdberatela.HodnotaAutomatickyPamatat = False
        Me.BCheckEditUplatnitZlavyOdberatela.Location = New System.Drawing.Point(670, 279)
        Me.BCheckEditUplatnitZlavyOdberatela.Name = "BCheckEditUplatnitZlavyOdberatela"
        Me.BCheckEditUplatnitZlavyOdberatela.Properties.Caption = "Nastaviť odberateľskú zľavu"
        Me.BCheckEditUplatnitZlavyOdberatela.Size = New System.Drawing.Size(340, 20)
        Me.BCheckEditUplatnitZlavyOdberatela.StyleController = Me.BLayoutControl1
        Me.BCheckEditUplatnitZlavyOdberatela.TabIndex = 22
        '
        'BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL
        '
        Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL.EnterIndex = 0
        Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL.EnterStop = False
        Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL.HodnotaAutomatickyPamatat = True
        Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL.Location = New System.Drawing.Point(297, 268)
        Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL.Name = "BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL"
        Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL.Properties.Caption = "Aktualizovať daň. plnenie podľa dátumov zvolených DL"
        Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL.Size = New System.Drawing.Size(359, 20)
        Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL.StyleController = Me.BLayoutControl1
        Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL.TabIndex = 21
        '
        'BCheckEditKumulovatPolNaDL
        '
        Me.BCheckEditKumulovatPolNaDL.EnterIndex = 0
        Me.BCheckEditKumulovatPolNaDL.EnterStop = False
        Me.BCheckEditKumulovatPolNaDL.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKumulovatPolNaDL.Location = New System.Drawing.Point(297, 244)
        Me.BCheckEditKumulovatPolNaDL.Name = "BCheckEditKumulovatPolNaDL"
        Me.BCheckEditKumulovatPolNaDL.Properties.Caption = "Na zbernej FA kumulovať položky na DL"
        Me.BCheckEditKumulovatPolNaDL.Size = New System.Drawing.Size(359, 20)
        Me.BCheckEditKumulovatPolNaDL.StyleController = Me.BLayoutControl1
        Me.BCheckEditKumulovatPolNaDL.TabIndex = 20
        '
        'BDateEditDatV
        '
        Me.BDateEditDatV.EditValue = Nothing
        Me.BDateEditDatV.EnterIndex = 0
        Me.BDateEditDatV.EnterStop = False
        Me.BDateEditDatV.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatV.Location = New System.Drawing.Point(392, 104)
        Me.BDateEditDatV.Name = "BDateEditDatV"
        Me.BDateEditDatV.NoUpAndDown = True
        Me.BDateEditDatV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatV.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatV.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatV.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatV.Size = New System.Drawing.Size(264, 20)
        Me.BDateEditDatV.StyleController = Me.BLayoutControl1
        Me.BDateEditDatV.TabIndex = 6
        '
        'BDateEditDatDP
        '
        Me.BDateEditDatDP.EditValue = Nothing
        Me.BDateEditDatDP.EnterIndex = 0
        Me.BDateEditDatDP.EnterStop = False
        Me.BDateEditDatDP.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatDP.Location = New System.Drawing.Point(765, 81)
        Me.BDateEditDatDP.Name = "BDateEditDatDP"
        Me.BDateEditDatDP.NoUpAndDown = True
        Me.BDateEditDatDP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatDP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatDP.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatDP.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatDP.Size = New System.Drawing.Size(245, 20)
        Me.BDateEditDatDP.StyleController = Me.BLayoutControl1
        Me.BDateEditDatDP.TabIndex = 5
        '
        'BCheckEditInfoPolozkaSuma
        '
        Me.BCheckEditInfoPolozkaSuma.EnterIndex = 0
        Me.BCheckEditInfoPolozkaSuma.EnterStop = False
        Me.BCheckEditInfoPolozkaSuma.HodnotaAutomatickyPamatat = False
        Me.BCheckEditInfoPolozkaSuma.Location = New System.Drawing.Point(670, 231)
        Me.BCheckEditInfoPolozkaSuma.Name = "BCheckEditInfoPolozkaSuma"
        Me.BCheckEditInfoPolozkaSuma.Properties.Caption = "Pridať sumu pôvodných položiek"
        Me.BCheckEditInfoPolozkaSuma.Size = New System.Drawing.Size(340, 20)
        Me.BCheckEditInfoPolozkaSuma.StyleController = Me.BLayoutControl1
        Me.BCheckEditInfoPolozkaSuma.TabIndex = 13
        '
        'BImageComboBoxEditTriedenieDokladov
        '
        Me.BImageComboBoxEditTriedenieDokladov.EnterIndex = 0
        Me.BImageComboBoxEditTriedenieDokladov.EnterStop = False
        Me.BImageComboBoxEditTriedenieDokladov.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTriedenieDokladov.Location = New System.Drawing.Point(392, 220)
        Me.BImageComboBoxEditTriedenieDokladov.Name = "BImageComboBoxEditTriedenieDokladov"
        Me.BImageComboBoxEditTriedenieDokladov.NoUpAndDown = True
        Me.BImageComboBoxEditTriedenieDokladov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTriedenieDokladov.Size = New System.Drawing.Size(264, 20)
        Me.BImageComboBoxEditTriedenieDokladov.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTriedenieDokladov.TabIndex = 16
        '
        'BImageComboBoxEditTriedeniePoloziek
        '
        Me.BImageComboBoxEditTriedeniePoloziek.EnterIndex = 0
        Me.BImageComboBoxEditTriedeniePoloziek.EnterStop = False
        Me.BImageComboBoxEditTriedeniePoloziek.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTriedeniePoloziek.Location = New System.Drawing.Point(392, 196)
        Me.BImageComboBoxEditTriedeniePoloziek.Name = "BImageComboBoxEditTriedeniePoloziek"
        Me.BImageComboBoxEditTriedeniePoloziek.NoUpAndDown = True
        Me.BImageComboBoxEditTriedeniePoloziek.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTriedeniePoloziek.Size = New System.Drawing.Size(264, 20)
        Me.BImageComboBoxEditTriedeniePoloziek.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTriedeniePoloziek.TabIndex = 14
        '
        'BSimpleButtonPrijemca
        '
        Me.BSimpleButtonPrijemca.EnterIndex = 0
        Me.BSimpleButtonPrijemca.EnterMoveNextControl = False
        Me.BSimpleButtonPrijemca.EnterStop = False
        Me.BSimpleButtonPrijemca.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BSimpleButtonPrijemca.Location = New System.Drawing.Point(36, 127)
        Me.BSimpleButtonPrijemca.Name = "BSimpleButtonPrijemca"
        Me.BSimpleButtonPrijemca.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrijemca.Size = New System.Drawing.Size(221, 22)
        Me.BSimpleButtonPrijemca.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPrijemca.TabIndex = 2
        Me.BSimpleButtonPrijemca.Text = "Vybrať prevádzku (príjemca)"
        '
        'BSimpleButton3
        '
        Me.BSimpleButton3.EnterIndex = 0
        Me.BSimpleButton3.EnterMoveNextControl = False
        Me.BSimpleButton3.EnterStop = False
        Me.BSimpleButton3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BSimpleButton3.Location = New System.Drawing.Point(36, 163)
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.PaintDisabledAsEnabled = False
        Me.BSimpleButton3.Size = New System.Drawing.Size(221, 22)
        Me.BSimpleButton3.StyleController = Me.BLayoutControl1
        Me.BSimpleButton3.TabIndex = 3
        Me.BSimpleButton3.Text = "Vybrať typ DL"
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BSimpleButton2.Location = New System.Drawing.Point(36, 91)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.Size = New System.Drawing.Size(221, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        Me.BSimpleButton2.TabIndex = 1
        Me.BSimpleButton2.Text = "Vybrať organizáciu"
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BSimpleButton1.Location = New System.Drawing.Point(36, 55)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(221, 22)
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        Me.BSimpleButton1.TabIndex = 0
        Me.BSimpleButton1.Text = "Vybrať dátum plnenia"
        '
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrus.EnterIndex = 0
        Me.BSimpleButtonZrus.EnterMoveNextControl = False
        Me.BSimpleButtonZrus.EnterStop = False
        Me.BSimpleButtonZrus.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrus.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrus.Location = New System.Drawing.Point(835, 314)
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        Me.BSimpleButtonZrus.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrus.Size = New System.Drawing.Size(175, 22)
        Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrus.TabIndex = 18
        Me.BSimpleButtonZrus.Text = "Zrušiť"
        '
        'BSimpleButtonGeneruj
        '
        Me.BSimpleButtonGeneruj.EnterIndex = 0
        Me.BSimpleButtonGeneruj.EnterMoveNextControl = False
        Me.BSimpleButtonGeneruj.EnterStop = False
        Me.BSimpleButtonGeneruj.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGeneruj.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonGeneruj.Location = New System.Drawing.Point(670, 314)
        Me.BSimpleButtonGeneruj.Name = "BSimpleButtonGeneruj"
        Me.BSimpleButtonGeneruj.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGeneruj.Size = New System.Drawing.Size(161, 22)
        Me.BSimpleButtonGeneruj.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonGeneruj.TabIndex = 17
        Me.BSimpleButtonGeneruj.Text = "Generovať"
        '
        'BSearchLookUpEditLinqHS
        '
        Me.BSearchLookUpEditLinqHS.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqHS.DajLenPrezeranie = True
        Me.BSearchLookUpEditLinqHS.DetailMember = Nothing
        Me.BSearchLookUpEditLinqHS.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqHS.EnterIndex = 0
        Me.BSearchLookUpEditLinqHS.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqHS.EnterStop = False
        Me.BSearchLookUpEditLinqHS.Funkcie = Nothing
        Me.BSearchLookUpEditLinqHS.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqHS.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqHS.Location = New System.Drawing.Point(765, 207)
        Me.BSearchLookUpEditLinqHS.Name = "BSearchLookUpEditLinqHS"
        Me.BSearchLookUpEditLinqHS.NoUpAndDown = True
        Me.BSearchLookUpEditLinqHS.OknoZVonka = False
        Me.BSearchLookUpEditLinqHS.ParentObject = Nothing
        Me.BSearchLookUpEditLinqHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqHS.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqHS.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqHS.Properties.PopupView = Me.BSearchLookUpEditLinq4View
        Me.BSearchLookUpEditLinqHS.Size = New System.Drawing.Size(245, 20)
        Me.BSearchLookUpEditLinqHS.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqHS.TabIndex = 11
        Me.BSearchLookUpEditLinqHS.View = Nothing
        Me.BSearchLookUpEditLinqHS.VypniEditTlacitka = True
        Me.BSearchLookUpEditLinqHS.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqHS.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq4View
        '
        Me.BSearchLookUpEditLinq4View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq4View.Name = "BSearchLookUpEditLinq4View"
        Me.BSearchLookUpEditLinq4View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq4View.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqKodMeny
        '
        Me.BSearchLookUpEditLinqKodMeny.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqKodMeny.DajLenPrezeranie = True
        Me.BSearchLookUpEditLinqKodMeny.DetailMember = Nothing
        Me.BSearchLookUpEditLinqKodMeny.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqKodMeny.EnterIndex = 0
        Me.BSearchLookUpEditLinqKodMeny.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqKodMeny.EnterStop = False
        Me.BSearchLookUpEditLinqKodMeny.Funkcie = Nothing
        Me.BSearchLookUpEditLinqKodMeny.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqKodMeny.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqKodMeny.Location = New System.Drawing.Point(392, 172)
        Me.BSearchLookUpEditLinqKodMeny.Name = "BSearchLookUpEditLinqKodMeny"
        Me.BSearchLookUpEditLinqKodMeny.NoUpAndDown = True
        Me.BSearchLookUpEditLinqKodMeny.OknoZVonka = False
        Me.BSearchLookUpEditLinqKodMeny.ParentObject = Nothing
        Me.BSearchLookUpEditLinqKodMeny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqKodMeny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqKodMeny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqKodMeny.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqKodMeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqKodMeny.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqKodMeny.Properties.PopupView = Me.BSearchLookUpEditLinq3View
        Me.BSearchLookUpEditLinqKodMeny.Size = New System.Drawing.Size(264, 20)
        Me.BSearchLookUpEditLinqKodMeny.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqKodMeny.TabIndex = 12
        Me.BSearchLookUpEditLinqKodMeny.View = Nothing
        Me.BSearchLookUpEditLinqKodMeny.VypniEditTlacitka = True
        Me.BSearchLookUpEditLinqKodMeny.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqKodMeny.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq3View
        '
        Me.BSearchLookUpEditLinq3View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq3View.Name = "BSearchLookUpEditLinq3View"
        Me.BSearchLookUpEditLinq3View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq3View.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqTypZber
        '
        Me.BSearchLookUpEditLinqTypZber.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqTypZber.DajLenPrezeranie = True
        Me.BSearchLookUpEditLinqTypZber.DetailMember = Nothing
        Me.BSearchLookUpEditLinqTypZber.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqTypZber.EnterIndex = 0
        Me.BSearchLookUpEditLinqTypZber.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqTypZber.EnterStop = False
        Me.BSearchLookUpEditLinqTypZber.Funkcie = Nothing
        Me.BSearchLookUpEditLinqTypZber.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqTypZber.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqTypZber.Location = New System.Drawing.Point(392, 45)
        Me.BSearchLookUpEditLinqTypZber.Name = "BSearchLookUpEditLinqTypZber"
        Me.BSearchLookUpEditLinqTypZber.NoUpAndDown = True
        Me.BSearchLookUpEditLinqTypZber.OknoZVonka = False
        Me.BSearchLookUpEditLinqTypZber.ParentObject = Nothing
        Me.BSearchLookUpEditLinqTypZber.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqTypZber.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqTypZber.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqTypZber.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqTypZber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqTypZber.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqTypZber.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqTypZber.Size = New System.Drawing.Size(264, 20)
        Me.BSearchLookUpEditLinqTypZber.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqTypZber.TabIndex = 10
        Me.BSearchLookUpEditLinqTypZber.View = Nothing
        Me.BSearchLookUpEditLinqTypZber.VypniEditTlacitka = True
        Me.BSearchLookUpEditLinqTypZber.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqTypZber.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatUP
        '
        Me.BDateEditDatUP.EditValue = Nothing
        Me.BDateEditDatUP.EnterIndex = 0
        Me.BDateEditDatUP.EnterStop = False
        Me.BDateEditDatUP.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatUP.Location = New System.Drawing.Point(392, 80)
        Me.BDateEditDatUP.Name = "BDateEditDatUP"
        Me.BDateEditDatUP.NoUpAndDown = True
        Me.BDateEditDatUP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatUP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatUP.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatUP.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatUP.Size = New System.Drawing.Size(264, 20)
        Me.BDateEditDatUP.StyleController = Me.BLayoutControl1
        Me.BDateEditDatUP.TabIndex = 4
        '
        'BCheckEditgroupByHS
        '
        Me.BCheckEditgroupByHS.EnterIndex = 0
        Me.BCheckEditgroupByHS.EnterStop = False
        Me.BCheckEditgroupByHS.HodnotaAutomatickyPamatat = False
        Me.BCheckEditgroupByHS.Location = New System.Drawing.Point(670, 255)
        Me.BCheckEditgroupByHS.Name = "BCheckEditgroupByHS"
        Me.BCheckEditgroupByHS.Properties.Caption = "Vytvoriť zberné FA podľa HS"
        Me.BCheckEditgroupByHS.Size = New System.Drawing.Size(340, 20)
        Me.BCheckEditgroupByHS.StyleController = Me.BLayoutControl1
        Me.BCheckEditgroupByHS.TabIndex = 15
        '
        'BTextEditKV
        '
        Me.BTextEditKV.EnterIndex = 30
        Me.BTextEditKV.EnterMoveNextControl = True
        Me.BTextEditKV.EnterStop = True
        Me.BTextEditKV.HodnotaAutomatickyPamatat = False
        Me.BTextEditKV.Location = New System.Drawing.Point(392, 138)
        Me.BTextEditKV.Name = "BTextEditKV"
        Me.BTextEditKV.NoUpAndDown = True
        Me.BTextEditKV.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditKV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKV.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditKV.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditKV.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditKV.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditKV.ReadOnlyKeepNormalColors = True
        Me.BTextEditKV.Size = New System.Drawing.Size(264, 20)
        Me.BTextEditKV.StyleController = Me.BLayoutControl1
        Me.BTextEditKV.TabIndex = 8
        '
        'BTextEditVS
        '
        Me.BTextEditVS.EnterIndex = 31
        Me.BTextEditVS.EnterMoveNextControl = True
        Me.BTextEditVS.EnterStop = True
        Me.BTextEditVS.HodnotaAutomatickyPamatat = False
        Me.BTextEditVS.Location = New System.Drawing.Point(765, 139)
        Me.BTextEditVS.Name = "BTextEditVS"
        Me.BTextEditVS.NoUpAndDown = True
        Me.BTextEditVS.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditVS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVS.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditVS.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditVS.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditVS.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditVS.ReadOnlyKeepNormalColors = True
        Me.BTextEditVS.Size = New System.Drawing.Size(245, 20)
        Me.BTextEditVS.StyleController = Me.BLayoutControl1
        Me.BTextEditVS.TabIndex = 9
        '
        'BDateEditDatumSplatnosti
        '
        Me.BDateEditDatumSplatnosti.EditValue = Nothing
        Me.BDateEditDatumSplatnosti.EnterIndex = 80
        Me.BDateEditDatumSplatnosti.EnterMoveNextControl = True
        Me.BDateEditDatumSplatnosti.EnterStop = True
        Me.BDateEditDatumSplatnosti.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumSplatnosti.Location = New System.Drawing.Point(765, 105)
        Me.BDateEditDatumSplatnosti.Name = "BDateEditDatumSplatnosti"
        Me.BDateEditDatumSplatnosti.NoUpAndDown = True
        Me.BDateEditDatumSplatnosti.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumSplatnosti.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatumSplatnosti.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumSplatnosti.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BDateEditDatumSplatnosti.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatumSplatnosti.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BDateEditDatumSplatnosti.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BDateEditDatumSplatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumSplatnosti.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumSplatnosti.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumSplatnosti.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumSplatnosti.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumSplatnosti.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.BDateEditDatumSplatnosti.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.BDateEditDatumSplatnosti.Properties.MaskSettings.Set("mask", "ddd dd.MM.yyyy")
        Me.BDateEditDatumSplatnosti.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumSplatnosti.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumSplatnosti.Size = New System.Drawing.Size(245, 20)
        Me.BDateEditDatumSplatnosti.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumSplatnosti.TabIndex = 7
        '
        'layZlucitPodlaPrevadzkyADph
        '
        Me.layZlucitPodlaPrevadzkyADph.Control = Me.BCheckEditZlucitPodlaPrevadzkyADph
        Me.layZlucitPodlaPrevadzkyADph.Location = New System.Drawing.Point(0, 271)
        Me.layZlucitPodlaPrevadzkyADph.Name = "layZlucitPodlaPrevadzkyADph"
        Me.layZlucitPodlaPrevadzkyADph.Size = New System.Drawing.Size(363, 24)
        Me.layZlucitPodlaPrevadzkyADph.Text = "Zlúčiť podľa prevádzky a DPH"
        Me.layZlucitPodlaPrevadzkyADph.TextVisible = False
        '
        'layNeskladovaKartaPreGenerovanieFV
        '
        Me.layNeskladovaKartaPreGenerovanieFV.Control = Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV
        Me.layNeskladovaKartaPreGenerovanieFV.Location = New System.Drawing.Point(0, 271)
        Me.layNeskladovaKartaPreGenerovanieFV.Name = "layNeskladovaKartaPreGenerovanieFV"
        Me.layNeskladovaKartaPreGenerovanieFV.Size = New System.Drawing.Size(363, 24)
        Me.layNeskladovaKartaPreGenerovanieFV.Text = "Neskladová karta pre generovanie FV"
        Me.layNeskladovaKartaPreGenerovanieFV.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layNeskladovaKartaPreGenerovanieFV.TextSize = New System.Drawing.Size(180, 13)
        Me.layNeskladovaKartaPreGenerovanieFV.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupVyber, Me.LayoutControlGroupParametre, Me.LayoutControlItem15, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1034, 584)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupVyber
        '
        Me.LayoutControlGroupVyber.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem1, Me.LayoutControlItem20, Me.EmptySpaceItem3, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.EmptySpaceItem14, Me.EmptySpaceItem16, Me.EmptySpaceItem17, Me.BLayoutControlItem1, Me.EmptySpaceItem8})
        Me.LayoutControlGroupVyber.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupVyber.Name = "LayoutControlGroupVyber"
        Me.LayoutControlGroupVyber.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupVyber.Size = New System.Drawing.Size(273, 340)
        Me.LayoutControlGroupVyber.Text = "Výber dodacích listov pre zberné faktúry"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BSimpleButton1
        Me.LayoutControlItem19.Location = New System.Drawing.Point(12, 10)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(225, 26)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButton3
        Me.LayoutControlItem1.Location = New System.Drawing.Point(12, 118)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(225, 26)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BSimpleButton2
        Me.LayoutControlItem20.Location = New System.Drawing.Point(12, 46)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(225, 26)
        Me.LayoutControlItem20.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(237, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(12, 295)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(12, 144)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(225, 151)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(12, 0)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(225, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(12, 295)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(12, 36)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(225, 10)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(12, 108)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(225, 10)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonPrijemca
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(12, 82)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(225, 26)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(12, 72)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(225, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlGroupParametre
        '
        Me.LayoutControlGroupParametre.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemMena, Me.EmptySpaceItem4, Me.LayoutControlItem17, Me.LayoutControlItemPodlaHS, Me.LayoutControlItem16, Me.BLayoutControlItemInfoPolozkaSuma, Me.LayoutControlItemDatUctPlnenie, Me.LayoutControlItemHS, Me.LayoutControlItemDatVystavenia, Me.BLayoutControlItemTriedeniePoloziek, Me.BLayoutControlItemTriedenieDokladov, Me.LayoutControlItemDatDanPlnenie, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItemTypFA, Me.EmptySpaceItem7, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3, Me.BEmptySpaceItem4, Me.BEmptySpaceItem5, Me.BEmptySpaceItem6, Me.BLayoutControlItemKumulovatPolNaDL, Me.layAktualizovatDatumDanPlnPodlaZvolenychDL, Me.layUplatnitZlavyOdberatela, Me.layRozbitFaPoPrevadzkach, Me.BLayoutControlItem2, Me.BEmptySpaceItem7, Me.layPreniestPrilohyDL})
        Me.LayoutControlGroupParametre.Location = New System.Drawing.Point(273, 0)
        Me.LayoutControlGroupParametre.Name = "LayoutControlGroupParametre"
        Me.LayoutControlGroupParametre.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupParametre.Size = New System.Drawing.Size(741, 340)
        Me.LayoutControlGroupParametre.Text = "Parametre zbernej faktúry"
        '
        'LayoutControlItemMena
        '
        Me.LayoutControlItemMena.Control = Me.BSearchLookUpEditLinqKodMeny
        Me.LayoutControlItemMena.Location = New System.Drawing.Point(0, 127)
        Me.LayoutControlItemMena.Name = "LayoutControlItemMena"
        Me.LayoutControlItemMena.Size = New System.Drawing.Size(363, 24)
        Me.LayoutControlItemMena.Text = "Mena"
        Me.LayoutControlItemMena.TextSize = New System.Drawing.Size(90, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(363, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 295)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BSimpleButtonZrus
        Me.LayoutControlItem17.Location = New System.Drawing.Point(538, 269)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(179, 26)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItemPodlaHS
        '
        Me.LayoutControlItemPodlaHS.Control = Me.BCheckEditgroupByHS
        Me.LayoutControlItemPodlaHS.Location = New System.Drawing.Point(373, 210)
        Me.LayoutControlItemPodlaHS.Name = "LayoutControlItemPodlaHS"
        Me.LayoutControlItemPodlaHS.Size = New System.Drawing.Size(344, 24)
        Me.LayoutControlItemPodlaHS.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSimpleButtonGeneruj
        Me.LayoutControlItem16.Location = New System.Drawing.Point(373, 269)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(165, 26)
        Me.LayoutControlItem16.TextVisible = False
        '
        'BLayoutControlItemInfoPolozkaSuma
        '
        Me.BLayoutControlItemInfoPolozkaSuma.Control = Me.BCheckEditInfoPolozkaSuma
        Me.BLayoutControlItemInfoPolozkaSuma.Location = New System.Drawing.Point(373, 186)
        Me.BLayoutControlItemInfoPolozkaSuma.Name = "BLayoutControlItemInfoPolozkaSuma"
        Me.BLayoutControlItemInfoPolozkaSuma.Size = New System.Drawing.Size(344, 24)
        Me.BLayoutControlItemInfoPolozkaSuma.TextVisible = False
        '
        'LayoutControlItemDatUctPlnenie
        '
        Me.LayoutControlItemDatUctPlnenie.Control = Me.BDateEditDatUP
        Me.LayoutControlItemDatUctPlnenie.Location = New System.Drawing.Point(0, 35)
        Me.LayoutControlItemDatUctPlnenie.Name = "LayoutControlItemDatUctPlnenie"
        Me.LayoutControlItemDatUctPlnenie.Size = New System.Drawing.Size(363, 24)
        Me.LayoutControlItemDatUctPlnenie.Text = "Účtovné plnenie"
        Me.LayoutControlItemDatUctPlnenie.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItemHS
        '
        Me.LayoutControlItemHS.Control = Me.BSearchLookUpEditLinqHS
        Me.LayoutControlItemHS.Location = New System.Drawing.Point(373, 162)
        Me.LayoutControlItemHS.Name = "LayoutControlItemHS"
        Me.LayoutControlItemHS.Size = New System.Drawing.Size(344, 24)
        Me.LayoutControlItemHS.Text = "HS"
        Me.LayoutControlItemHS.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItemDatVystavenia
        '
        Me.LayoutControlItemDatVystavenia.Control = Me.BDateEditDatV
        Me.LayoutControlItemDatVystavenia.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControlItemDatVystavenia.Name = "LayoutControlItemDatVystavenia"
        Me.LayoutControlItemDatVystavenia.Size = New System.Drawing.Size(363, 24)
        Me.LayoutControlItemDatVystavenia.Text = "Vystavené"
        Me.LayoutControlItemDatVystavenia.TextSize = New System.Drawing.Size(90, 13)
        '
        'BLayoutControlItemTriedeniePoloziek
        '
        Me.BLayoutControlItemTriedeniePoloziek.Control = Me.BImageComboBoxEditTriedeniePoloziek
        Me.BLayoutControlItemTriedeniePoloziek.Location = New System.Drawing.Point(0, 151)
        Me.BLayoutControlItemTriedeniePoloziek.Name = "BLayoutControlItemTriedeniePoloziek"
        Me.BLayoutControlItemTriedeniePoloziek.Size = New System.Drawing.Size(363, 24)
        Me.BLayoutControlItemTriedeniePoloziek.Text = "Triedenie položiek"
        Me.BLayoutControlItemTriedeniePoloziek.TextSize = New System.Drawing.Size(90, 13)
        '
        'BLayoutControlItemTriedenieDokladov
        '
        Me.BLayoutControlItemTriedenieDokladov.Control = Me.BImageComboBoxEditTriedenieDokladov
        Me.BLayoutControlItemTriedenieDokladov.Location = New System.Drawing.Point(0, 175)
        Me.BLayoutControlItemTriedenieDokladov.Name = "BLayoutControlItemTriedenieDokladov"
        Me.BLayoutControlItemTriedenieDokladov.Size = New System.Drawing.Size(363, 24)
        Me.BLayoutControlItemTriedenieDokladov.Text = "Triedenie dokladov"
        Me.BLayoutControlItemTriedenieDokladov.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItemDatDanPlnenie
        '
        Me.LayoutControlItemDatDanPlnenie.Control = Me.BDateEditDatDP
        Me.LayoutControlItemDatDanPlnenie.Location = New System.Drawing.Point(373, 36)
        Me.LayoutControlItemDatDanPlnenie.Name = "LayoutControlItemDatDanPlnenie"
        Me.LayoutControlItemDatDanPlnenie.Size = New System.Drawing.Size(344, 24)
        Me.LayoutControlItemDatDanPlnenie.Text = "Daňové plnenie"
        Me.LayoutControlItemDatDanPlnenie.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditDatumSplatnosti
        Me.LayoutControlItem3.CustomizationFormText = "Splatnosť"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(373, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(344, 24)
        Me.LayoutControlItem3.Text = "Splatnosť"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditKV
        Me.LayoutControlItem2.CustomizationFormText = "Číslo pre KV"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(363, 24)
        Me.LayoutControlItem2.Text = "Číslo pre KV"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditVS
        Me.LayoutControlItem6.CustomizationFormText = "Var.symbol"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(373, 94)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(344, 24)
        Me.LayoutControlItem6.Text = "Var.symbol"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItemTypFA
        '
        Me.LayoutControlItemTypFA.Control = Me.BSearchLookUpEditLinqTypZber
        Me.LayoutControlItemTypFA.CustomizationFormText = "Typ zbernej FA"
        Me.LayoutControlItemTypFA.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTypFA.Name = "LayoutControlItemTypFA"
        Me.LayoutControlItemTypFA.Size = New System.Drawing.Size(363, 24)
        Me.LayoutControlItemTypFA.Text = "Typ zbernej FA"
        Me.LayoutControlItemTypFA.TextSize = New System.Drawing.Size(90, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(373, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 36)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 36)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(344, 36)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(373, 258)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(344, 11)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 11)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 11)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(363, 11)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 83)
        Me.BEmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(363, 10)
        Me.BEmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(373, 84)
        Me.BEmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(344, 10)
        Me.BEmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(373, 152)
        Me.BEmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(344, 10)
        Me.BEmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(0, 117)
        Me.BEmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(363, 10)
        Me.BEmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemKumulovatPolNaDL
        '
        Me.BLayoutControlItemKumulovatPolNaDL.Control = Me.BCheckEditKumulovatPolNaDL
        Me.BLayoutControlItemKumulovatPolNaDL.Location = New System.Drawing.Point(0, 199)
        Me.BLayoutControlItemKumulovatPolNaDL.Name = "BLayoutControlItemKumulovatPolNaDL"
        Me.BLayoutControlItemKumulovatPolNaDL.Size = New System.Drawing.Size(363, 24)
        Me.BLayoutControlItemKumulovatPolNaDL.TextVisible = False
        '
        'layAktualizovatDatumDanPlnPodlaZvolenychDL
        '
        Me.layAktualizovatDatumDanPlnPodlaZvolenychDL.Control = Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL
        Me.layAktualizovatDatumDanPlnPodlaZvolenychDL.CustomizationFormText = "Aktualizovať dátum DP podľa dátumov zvolených DL"
        Me.layAktualizovatDatumDanPlnPodlaZvolenychDL.Location = New System.Drawing.Point(0, 223)
        Me.layAktualizovatDatumDanPlnPodlaZvolenychDL.Name = "layAktualizovatDatumDanPlnPodlaZvolenychDL"
        Me.layAktualizovatDatumDanPlnPodlaZvolenychDL.Size = New System.Drawing.Size(363, 24)
        Me.layAktualizovatDatumDanPlnPodlaZvolenychDL.Text = "Aktualizovať dátum DP podľa dátumov zvolených DL"
        Me.layAktualizovatDatumDanPlnPodlaZvolenychDL.TextVisible = False
        '
        'layUplatnitZlavyOdberatela
        '
        Me.layUplatnitZlavyOdberatela.Control = Me.BCheckEditUplatnitZlavyOdberatela
        Me.layUplatnitZlavyOdberatela.Location = New System.Drawing.Point(373, 234)
        Me.layUplatnitZlavyOdberatela.Name = "layUplatnitZlavyOdberatela"
        Me.layUplatnitZlavyOdberatela.Size = New System.Drawing.Size(344, 24)
        Me.layUplatnitZlavyOdberatela.Text = "Zľavy odberateľa"
        Me.layUplatnitZlavyOdberatela.TextVisible = False
        '
        'layRozbitFaPoPrevadzkach
        '
        Me.layRozbitFaPoPrevadzkach.Control = Me.BCheckEditRozbitFaPoPrevadzkach
        Me.layRozbitFaPoPrevadzkach.Location = New System.Drawing.Point(0, 247)
        Me.layRozbitFaPoPrevadzkach.Name = "layRozbitFaPoPrevadzkach"
        Me.layRozbitFaPoPrevadzkach.Size = New System.Drawing.Size(363, 24)
        Me.layRozbitFaPoPrevadzkach.Text = "Rozbiť vygenerované faktúry po prevádzkach"
        Me.layRozbitFaPoPrevadzkach.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BDateEditDatP
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(373, 128)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(344, 24)
        Me.BLayoutControlItem2.Text = "Dátum prijatia FA"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(90, 13)
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(373, 118)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(344, 10)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 340)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(1014, 10)
        '
        'BCheckEditPreniestPrilohyDL
        '
        Me.BCheckEditPreniestPrilohyDL.EnterIndex = 0
        Me.BCheckEditPreniestPrilohyDL.EnterStop = False
        Me.BCheckEditPreniestPrilohyDL.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPreniestPrilohyDL.Location = New System.Drawing.Point(297, 316)
        Me.BCheckEditPreniestPrilohyDL.Name = "BCheckEditPreniestPrilohyDL"
        Me.BCheckEditPreniestPrilohyDL.Properties.Caption = "Preniesť na zbernú FA prílohy z DL"
        Me.BCheckEditPreniestPrilohyDL.Size = New System.Drawing.Size(359, 20)
        Me.BCheckEditPreniestPrilohyDL.StyleController = Me.BLayoutControl1
        Me.BCheckEditPreniestPrilohyDL.TabIndex = 27
        '
        'layPreniestPrilohyDL
        '
        Me.layPreniestPrilohyDL.Control = Me.BCheckEditPreniestPrilohyDL
        Me.layPreniestPrilohyDL.Location = New System.Drawing.Point(0, 271)
        Me.layPreniestPrilohyDL.Name = "layPreniestPrilohyDL"
        Me.layPreniestPrilohyDL.Size = New System.Drawing.Size(363, 24)
        Me.layPreniestPrilohyDL.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layPreniestPrilohyDL.TextToControlDistance = 0
        Me.layPreniestPrilohyDL.TextVisible = False
        '
        'UPanelGridDoklady
        '
        Me.UPanelGridDoklady.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDoklady.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDoklady.ChangeColumnsDict = Nothing
        Me.UPanelGridDoklady.DataObjectType = Nothing
        Me.UPanelGridDoklady.DataSource = Nothing
        Me.UPanelGridDoklady.DataTypeCollection = Nothing
        Me.UPanelGridDoklady.DC_Postfix = ""
        Me.UPanelGridDoklady.ExportImport = False
        Me.UPanelGridDoklady.filteringUIContext = Nothing
        Me.UPanelGridDoklady.FormatColumnsDict = Nothing
        Me.UPanelGridDoklady.GridID = Nothing
        Me.UPanelGridDoklady.GridStatusBar = CType(0, Byte)
        Me.UPanelGridDoklady.IsLinqDatasource = False
        Me.UPanelGridDoklady.jePrezeraciMod = False
        Me.UPanelGridDoklady.KontrolovatChybneSumare = False
        Me.UPanelGridDoklady.LinqIFSource = Nothing
        Me.UPanelGridDoklady.Location = New System.Drawing.Point(12, 362)
        Me.UPanelGridDoklady.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridDoklady.MaSumary = False
        Me.UPanelGridDoklady.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDoklady.Name = "UPanelGridDoklady"
        Me.UPanelGridDoklady.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDoklady.NechcemNacitavatPohlady = False
        Me.UPanelGridDoklady.NechcemSpravuFiltrov = False
        Me.UPanelGridDoklady.NedavatMesiacDoTextu = False
        Me.UPanelGridDoklady.NotSaveRestore = False
        Me.UPanelGridDoklady.oAplikaciaData = Nothing
        Me.UPanelGridDoklady.oAplikaciaWin = Nothing
        Me.UPanelGridDoklady.ObdobiePanelu = Nothing
        Me.UPanelGridDoklady.Oid = ""
        Me.UPanelGridDoklady.oStlpceHelper = Nothing
        Me.UPanelGridDoklady.ParentPanel = Nothing
        Me.UPanelGridDoklady.PivotForm = Nothing
        Me.UPanelGridDoklady.PomObjectType = Nothing
        Me.UPanelGridDoklady.PovolDragDropNaPaneli = False
        Me.UPanelGridDoklady.PriamaTlac = False
        Me.UPanelGridDoklady.QuickSearchEnabled = False
        Me.UPanelGridDoklady.RiadkovaEditacia = False
        Me.UPanelGridDoklady.RokVisible = False
        Me.UPanelGridDoklady.SchovavatTooBar = False
        Me.UPanelGridDoklady.SchovavatZalozku = False
        Me.UPanelGridDoklady.Size = New System.Drawing.Size(1010, 210)
        Me.UPanelGridDoklady.SpravcaRozlozeni = Nothing
        Me.UPanelGridDoklady.StlpcePostFix = Nothing
        Me.UPanelGridDoklady.StlpcePostFixPivot = Nothing
        Me.UPanelGridDoklady.TabIndex = 19
        Me.UPanelGridDoklady.Uow = Nothing
        Me.UPanelGridDoklady.UseQuickSearch = True
        Me.UPanelGridDoklady.ZakazKopia = False
        Me.UPanelGridDoklady.ZobrazitBarNadpis = True
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.UPanelGridDoklady
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 350)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(1014, 214)
        Me.LayoutControlItem15.TextVisible = False
        '
        'GenZberneFA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.BSimpleButtonZrus
        Me.ClientSize = New System.Drawing.Size(1034, 584)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "GenZberneFA"
        Me.Text = "Generovanie zberných faktúr"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZlucitPodlaPrevadzkyADph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozbitFaPoPrevadzkach.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUplatnitZlavyOdberatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKumulovatPolNaDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatDP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditInfoPolozkaSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTriedenieDokladov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTriedeniePoloziek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq4View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqKodMeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq3View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqTypZber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditgroupByHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSplatnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSplatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZlucitPodlaPrevadzkyADph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNeskladovaKartaPreGenerovanieFV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupParametre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPodlaHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemInfoPolozkaSuma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatUctPlnenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatVystavenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTriedeniePoloziek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTriedenieDokladov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatDanPlnenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKumulovatPolNaDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAktualizovatDatumDanPlnPodlaZvolenychDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUplatnitZlavyOdberatela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRozbitFaPoPrevadzkach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPreniestPrilohyDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPreniestPrilohyDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace

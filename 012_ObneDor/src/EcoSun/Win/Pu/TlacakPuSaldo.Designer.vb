Namespace EcoSun.Win.Pu

    Partial Class TlacakPuSaldo
        Inherits ObneDor.EcoSun.Win.TlacakEcoSun

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.BCheckedComboBoxEditHraniceOmeskania = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
            Me.BLayoutControlItemHraniceOmeskania = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.BDateEditKDatumu = New ObneDor.Fw.Win.bDateEdit()
            Me.BLayoutControlItemKDatumu = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCheckedComboBoxEditTypNorritec = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
            Me.BLayoutControlItemTypNorritec = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BTextEditHraniceOmeskania = New ObneDor.Fw.Win.bTextEdit()
            Me.BLayoutControlItemHraniceOmeskaniaText = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.BCalcEditHranica1 = New ObneDor.Fw.Win.bCalcEdit()
            Me.BLayoutControlItemHranica1 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCalcEditHranica2 = New ObneDor.Fw.Win.bCalcEdit()
            Me.BLayoutControlItemHranica2 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCalcEditHranica3 = New ObneDor.Fw.Win.bCalcEdit()
            Me.BLayoutControlItemHranica3 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCheckedComboBoxEditPartner = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
            Me.BLayoutControlItemPartner = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCheckEditKDatumu = New ObneDor.Fw.Win.bCheckEdit()
            Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.CheckEditOdDo = New ObneDor.Fw.Win.bCheckEdit()
            Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.DateEditOdDatumu = New ObneDor.Fw.Win.bDateEdit()
            Me.LayoutOdDatumu = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.DateEditPoDatum = New ObneDor.Fw.Win.bDateEdit()
            Me.LayoutPoDatum = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.GroupHranicaOmeskania1 = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.GroupHranicaOmeskania2 = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.GroupHranicaOmeskania3 = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.BCheckedComboBoxEditUcet = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
            Me.LayCtrlUcet = New DevExpress.XtraLayout.LayoutControlItem()
            Me.EditHospodarskeStrediska = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
            Me.BLayoutControlItemHS = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCheckEditRozpisatUhrady = New ObneDor.Fw.Win.bCheckEdit()
            Me.BLayoutControlItemRoypisatUhrady = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCheckEditudziaMena = New ObneDor.Fw.Win.bCheckEdit()
            Me.BLayoutControlItemCudziaMena = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BImageComboBoxEditCoZobrazit = New ObneDor.Fw.Win.bImageComboBoxEdit()
            Me.BLayoutControlItemCoZobrazit = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.BLookUpEditSpZoradenia = New ObneDor.Fw.Win.bLookUpEdit()
            Me.BLayoutControlItemSpZoradenia = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCheckEditSumarizovatZaPartnera = New ObneDor.Fw.Win.bCheckEdit()
            Me.BLayoutControlItemSumZaPartnera = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCheckedComboBoxEditTypyDokladov = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
            Me.layTypyDokladov = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCheckEditPridatAjOdstranenychPartnerov = New ObneDor.Fw.Win.bCheckEdit()
            Me.layPridatAjOdstranenychPartnerov = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BCalcEditHranica4 = New ObneDor.Fw.Win.bCalcEdit()
            Me.BLayoutControlItemHranica4 = New ObneDor.Fw.Win.bLayoutControlItem()
            CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.BLayoutControl1.SuspendLayout()
            CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckedComboBoxEditHraniceOmeskania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemHraniceOmeskania, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BDateEditKDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BDateEditKDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemKDatumu, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckedComboBoxEditTypNorritec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemTypNorritec, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditHraniceOmeskania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemHraniceOmeskaniaText, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCalcEditHranica1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemHranica1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCalcEditHranica2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemHranica2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCalcEditHranica3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemHranica3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckedComboBoxEditPartner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemPartner, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckEditKDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.CheckEditOdDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DateEditOdDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DateEditOdDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutOdDatumu, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DateEditPoDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DateEditPoDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutPoDatum, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GroupHranicaOmeskania1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GroupHranicaOmeskania2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GroupHranicaOmeskania3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckedComboBoxEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayCtrlUcet, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EditHospodarskeStrediska.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckEditRozpisatUhrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemRoypisatUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckEditudziaMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemCudziaMena, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BImageComboBoxEditCoZobrazit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemCoZobrazit, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLookUpEditSpZoradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemSpZoradenia, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckEditSumarizovatZaPartnera.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemSumZaPartnera, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckedComboBoxEditTypyDokladov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.layTypyDokladov, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckEditPridatAjOdstranenychPartnerov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.layPridatAjOdstranenychPartnerov, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCalcEditHranica4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemHranica4, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'BLayoutControl1
            '
            Me.BLayoutControl1.Controls.Add(Me.BCheckEditPridatAjOdstranenychPartnerov)
            Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTypyDokladov)
            Me.BLayoutControl1.Controls.Add(Me.BCheckEditSumarizovatZaPartnera)
            Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSpZoradenia)
            Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditCoZobrazit)
            Me.BLayoutControl1.Controls.Add(Me.BCheckEditudziaMena)
            Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozpisatUhrady)
            Me.BLayoutControl1.Controls.Add(Me.EditHospodarskeStrediska)
            Me.BLayoutControl1.Controls.Add(Me.DateEditPoDatum)
            Me.BLayoutControl1.Controls.Add(Me.DateEditOdDatumu)
            Me.BLayoutControl1.Controls.Add(Me.CheckEditOdDo)
            Me.BLayoutControl1.Controls.Add(Me.BCheckEditKDatumu)
            Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPartner)
            Me.BLayoutControl1.Controls.Add(Me.BCalcEditHranica3)
            Me.BLayoutControl1.Controls.Add(Me.BCalcEditHranica2)
            Me.BLayoutControl1.Controls.Add(Me.BCalcEditHranica1)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditHraniceOmeskania)
            Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTypNorritec)
            Me.BLayoutControl1.Controls.Add(Me.BDateEditKDatumu)
            Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditHraniceOmeskania)
            Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditUcet)
            Me.BLayoutControl1.Controls.Add(Me.BCalcEditHranica4)
            Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(648, 128, 650, 400)
            Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
            Me.BLayoutControl1.OptionsView.UseSkinIndents = False
            Me.BLayoutControl1.Size = New System.Drawing.Size(599, 560)
            '
            'LayoutControlGroup1
            '
            Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemHraniceOmeskania, Me.EmptySpaceItem1, Me.BLayoutControlItemTypNorritec, Me.BLayoutControlItemHraniceOmeskaniaText, Me.BEmptySpaceItem1, Me.BLayoutControlItemKDatumu, Me.BLayoutControlItemPartner, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.LayoutOdDatumu, Me.LayoutPoDatum, Me.EmptySpaceItem5, Me.GroupHranicaOmeskania1, Me.GroupHranicaOmeskania2, Me.GroupHranicaOmeskania3, Me.LayCtrlUcet, Me.BLayoutControlItemHS, Me.BLayoutControlItemRoypisatUhrady, Me.BLayoutControlItemCudziaMena, Me.BLayoutControlItemCoZobrazit, Me.BEmptySpaceItem2, Me.BLayoutControlItemSpZoradenia, Me.BLayoutControlItemSumZaPartnera, Me.layTypyDokladov, Me.layPridatAjOdstranenychPartnerov})
            Me.LayoutControlGroup1.Name = "Root"
            Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
            Me.LayoutControlGroup1.Size = New System.Drawing.Size(582, 580)
            '
            'BCheckedComboBoxEditHraniceOmeskania
            '
            Me.BCheckedComboBoxEditHraniceOmeskania.EnterMoveNextControl = True
            Me.BCheckedComboBoxEditHraniceOmeskania.HodnotaAutomatickyPamatat = True
            Me.BCheckedComboBoxEditHraniceOmeskania.Location = New System.Drawing.Point(120, 105)
            Me.BCheckedComboBoxEditHraniceOmeskania.Name = "BCheckedComboBoxEditHraniceOmeskania"
            Me.BCheckedComboBoxEditHraniceOmeskania.NoCriteriaAutoHodnota = False
            Me.BCheckedComboBoxEditHraniceOmeskania.NoUpAndDown = False
            Me.BCheckedComboBoxEditHraniceOmeskania.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
            Me.BCheckedComboBoxEditHraniceOmeskania.Properties.AppearanceFocused.Options.UseBackColor = True
            Me.BCheckedComboBoxEditHraniceOmeskania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCheckedComboBoxEditHraniceOmeskania.Properties.IncrementalSearch = True
            Me.BCheckedComboBoxEditHraniceOmeskania.Size = New System.Drawing.Size(457, 20)
            Me.BCheckedComboBoxEditHraniceOmeskania.StyleController = Me.BLayoutControl1
            Me.BCheckedComboBoxEditHraniceOmeskania.TabIndex = 4
            '
            'BLayoutControlItemHraniceOmeskania
            '
            Me.BLayoutControlItemHraniceOmeskania.Control = Me.BCheckedComboBoxEditHraniceOmeskania
            Me.BLayoutControlItemHraniceOmeskania.Location = New System.Drawing.Point(0, 120)
            Me.BLayoutControlItemHraniceOmeskania.Name = "BLayoutControlItemHraniceOmeskania"
            Me.BLayoutControlItemHraniceOmeskania.Size = New System.Drawing.Size(582, 30)
            Me.BLayoutControlItemHraniceOmeskania.Text = "Hranice omeškania"
            Me.BLayoutControlItemHraniceOmeskania.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItemHraniceOmeskania.TextSize = New System.Drawing.Size(110, 13)
            Me.BLayoutControlItemHraniceOmeskania.TextToControlDistance = 5
            '
            'EmptySpaceItem1
            '
            Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 570)
            Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
            Me.EmptySpaceItem1.Size = New System.Drawing.Size(582, 10)
            '
            'BDateEditKDatumu
            '
            Me.BDateEditKDatumu.EditValue = Nothing
            Me.BDateEditKDatumu.EnterIndex = 0
            Me.BDateEditKDatumu.EnterStop = False
            Me.BDateEditKDatumu.HodnotaAutomatickyPamatat = True
            Me.BDateEditKDatumu.Location = New System.Drawing.Point(120, 315)
            Me.BDateEditKDatumu.Name = "BDateEditKDatumu"
            Me.BDateEditKDatumu.NoUpAndDown = True
            Me.BDateEditKDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BDateEditKDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BDateEditKDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDateEditKDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.BDateEditKDatumu.Size = New System.Drawing.Size(50, 20)
            Me.BDateEditKDatumu.StyleController = Me.BLayoutControl1
            Me.BDateEditKDatumu.TabIndex = 5
            '
            'BLayoutControlItemKDatumu
            '
            Me.BLayoutControlItemKDatumu.Control = Me.BDateEditKDatumu
            Me.BLayoutControlItemKDatumu.Location = New System.Drawing.Point(115, 330)
            Me.BLayoutControlItemKDatumu.Name = "BLayoutControlItemKDatumu"
            Me.BLayoutControlItemKDatumu.Size = New System.Drawing.Size(60, 30)
            Me.BLayoutControlItemKDatumu.Text = "K dátumu"
            Me.BLayoutControlItemKDatumu.TextVisible = False
            '
            'BCheckedComboBoxEditTypNorritec
            '
            Me.BCheckedComboBoxEditTypNorritec.EnterMoveNextControl = True
            Me.BCheckedComboBoxEditTypNorritec.HodnotaAutomatickyPamatat = True
            Me.BCheckedComboBoxEditTypNorritec.Location = New System.Drawing.Point(120, -15)
            Me.BCheckedComboBoxEditTypNorritec.Name = "BCheckedComboBoxEditTypNorritec"
            Me.BCheckedComboBoxEditTypNorritec.NoCriteriaAutoHodnota = False
            Me.BCheckedComboBoxEditTypNorritec.NoUpAndDown = False
            Me.BCheckedComboBoxEditTypNorritec.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
            Me.BCheckedComboBoxEditTypNorritec.Properties.AppearanceFocused.Options.UseBackColor = True
            Me.BCheckedComboBoxEditTypNorritec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCheckedComboBoxEditTypNorritec.Properties.IncrementalSearch = True
            Me.BCheckedComboBoxEditTypNorritec.Properties.NullValuePrompt = "Všetky agendy norritec"
            Me.BCheckedComboBoxEditTypNorritec.Size = New System.Drawing.Size(457, 20)
            Me.BCheckedComboBoxEditTypNorritec.StyleController = Me.BLayoutControl1
            Me.BCheckedComboBoxEditTypNorritec.TabIndex = 7
            '
            'BLayoutControlItemTypNorritec
            '
            Me.BLayoutControlItemTypNorritec.Control = Me.BCheckedComboBoxEditTypNorritec
            Me.BLayoutControlItemTypNorritec.Location = New System.Drawing.Point(0, 0)
            Me.BLayoutControlItemTypNorritec.Name = "BLayoutControlItemTypNorritec"
            Me.BLayoutControlItemTypNorritec.Size = New System.Drawing.Size(582, 30)
            Me.BLayoutControlItemTypNorritec.Text = "Agenda"
            Me.BLayoutControlItemTypNorritec.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItemTypNorritec.TextSize = New System.Drawing.Size(110, 13)
            Me.BLayoutControlItemTypNorritec.TextToControlDistance = 5
            '
            'BTextEditHraniceOmeskania
            '
            Me.BTextEditHraniceOmeskania.EnterIndex = 0
            Me.BTextEditHraniceOmeskania.EnterStop = False
            Me.BTextEditHraniceOmeskania.HodnotaAutomatickyPamatat = True
            Me.BTextEditHraniceOmeskania.Location = New System.Drawing.Point(191, 135)
            Me.BTextEditHraniceOmeskania.Name = "BTextEditHraniceOmeskania"
            Me.BTextEditHraniceOmeskania.NoUpAndDown = True
            Me.BTextEditHraniceOmeskania.ReadOnlyKeepNormalColors = True
            Me.BTextEditHraniceOmeskania.Size = New System.Drawing.Size(386, 20)
            Me.BTextEditHraniceOmeskania.StyleController = Me.BLayoutControl1
            Me.BTextEditHraniceOmeskania.TabIndex = 8
            '
            'BLayoutControlItemHraniceOmeskaniaText
            '
            Me.BLayoutControlItemHraniceOmeskaniaText.Control = Me.BTextEditHraniceOmeskania
            Me.BLayoutControlItemHraniceOmeskaniaText.Location = New System.Drawing.Point(0, 150)
            Me.BLayoutControlItemHraniceOmeskaniaText.Name = "BLayoutControlItemHraniceOmeskaniaText"
            Me.BLayoutControlItemHraniceOmeskaniaText.Size = New System.Drawing.Size(582, 30)
            Me.BLayoutControlItemHraniceOmeskaniaText.Text = "Hranice omeškania (oddelené čiarkou)"
            Me.BLayoutControlItemHraniceOmeskaniaText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
            Me.BLayoutControlItemHraniceOmeskaniaText.TextSize = New System.Drawing.Size(181, 13)
            Me.BLayoutControlItemHraniceOmeskaniaText.TextToControlDistance = 5
            '
            'BEmptySpaceItem1
            '
            Me.BEmptySpaceItem1.Location = New System.Drawing.Point(407, 180)
            Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
            Me.BEmptySpaceItem1.Size = New System.Drawing.Size(175, 180)
            '
            'BCalcEditHranica1
            '
            Me.BCalcEditHranica1.EnterIndex = 0
            Me.BCalcEditHranica1.EnterStop = False
            Me.BCalcEditHranica1.HodnotaAutomatickyPamatat = True
            Me.BCalcEditHranica1.Location = New System.Drawing.Point(120, 165)
            Me.BCalcEditHranica1.Name = "BCalcEditHranica1"
            Me.BCalcEditHranica1.NemenitDisabledColor = False
            Me.BCalcEditHranica1.NezobrazovatKalkulacku = True
            Me.BCalcEditHranica1.NezobrazovatNulu = False
            Me.BCalcEditHranica1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditHranica1.Properties.Mask.EditMask = "n0"
            Me.BCalcEditHranica1.Properties.Mask.UseMaskAsDisplayFormat = True
            Me.BCalcEditHranica1.Size = New System.Drawing.Size(78, 20)
            Me.BCalcEditHranica1.StyleController = Me.BLayoutControl1
            Me.BCalcEditHranica1.TabIndex = 12
            Me.BCalcEditHranica1.ZobrazovatNulyZaDesCiarkou = False
            '
            'BLayoutControlItemHranica1
            '
            Me.BLayoutControlItemHranica1.Control = Me.BCalcEditHranica1
            Me.BLayoutControlItemHranica1.Location = New System.Drawing.Point(0, 0)
            Me.BLayoutControlItemHranica1.Name = "BLayoutControlItemHranica1"
            Me.BLayoutControlItemHranica1.Size = New System.Drawing.Size(203, 30)
            Me.BLayoutControlItemHranica1.Text = "Hranica omeškania 1"
            Me.BLayoutControlItemHranica1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItemHranica1.TextSize = New System.Drawing.Size(110, 13)
            Me.BLayoutControlItemHranica1.TextToControlDistance = 5
            '
            'BCalcEditHranica2
            '
            Me.BCalcEditHranica2.EnterIndex = 0
            Me.BCalcEditHranica2.EnterStop = False
            Me.BCalcEditHranica2.HodnotaAutomatickyPamatat = True
            Me.BCalcEditHranica2.Location = New System.Drawing.Point(120, 195)
            Me.BCalcEditHranica2.Name = "BCalcEditHranica2"
            Me.BCalcEditHranica2.NemenitDisabledColor = False
            Me.BCalcEditHranica2.NezobrazovatKalkulacku = True
            Me.BCalcEditHranica2.NezobrazovatNulu = False
            Me.BCalcEditHranica2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditHranica2.Properties.Mask.EditMask = "n0"
            Me.BCalcEditHranica2.Properties.Mask.UseMaskAsDisplayFormat = True
            Me.BCalcEditHranica2.Size = New System.Drawing.Size(80, 20)
            Me.BCalcEditHranica2.StyleController = Me.BLayoutControl1
            Me.BCalcEditHranica2.TabIndex = 13
            Me.BCalcEditHranica2.ZobrazovatNulyZaDesCiarkou = False
            '
            'BLayoutControlItemHranica2
            '
            Me.BLayoutControlItemHranica2.Control = Me.BCalcEditHranica2
            Me.BLayoutControlItemHranica2.Location = New System.Drawing.Point(0, 0)
            Me.BLayoutControlItemHranica2.Name = "BLayoutControlItemHranica2"
            Me.BLayoutControlItemHranica2.Size = New System.Drawing.Size(205, 30)
            Me.BLayoutControlItemHranica2.Text = "Hranica omeškania 2"
            Me.BLayoutControlItemHranica2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItemHranica2.TextSize = New System.Drawing.Size(110, 13)
            Me.BLayoutControlItemHranica2.TextToControlDistance = 5
            '
            'BCalcEditHranica3
            '
            Me.BCalcEditHranica3.EnterIndex = 0
            Me.BCalcEditHranica3.EnterStop = False
            Me.BCalcEditHranica3.HodnotaAutomatickyPamatat = True
            Me.BCalcEditHranica3.Location = New System.Drawing.Point(120, 225)
            Me.BCalcEditHranica3.Name = "BCalcEditHranica3"
            Me.BCalcEditHranica3.NemenitDisabledColor = False
            Me.BCalcEditHranica3.NezobrazovatKalkulacku = True
            Me.BCalcEditHranica3.NezobrazovatNulu = False
            Me.BCalcEditHranica3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditHranica3.Properties.Mask.EditMask = "n0"
            Me.BCalcEditHranica3.Properties.Mask.UseMaskAsDisplayFormat = True
            Me.BCalcEditHranica3.Size = New System.Drawing.Size(81, 20)
            Me.BCalcEditHranica3.StyleController = Me.BLayoutControl1
            Me.BCalcEditHranica3.TabIndex = 14
            Me.BCalcEditHranica3.ZobrazovatNulyZaDesCiarkou = False
            '
            'BLayoutControlItemHranica3
            '
            Me.BLayoutControlItemHranica3.Control = Me.BCalcEditHranica3
            Me.BLayoutControlItemHranica3.Location = New System.Drawing.Point(0, 0)
            Me.BLayoutControlItemHranica3.Name = "BLayoutControlItemHranica3"
            Me.BLayoutControlItemHranica3.Size = New System.Drawing.Size(206, 30)
            Me.BLayoutControlItemHranica3.Text = "Hranica omeškania 3"
            Me.BLayoutControlItemHranica3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItemHranica3.TextSize = New System.Drawing.Size(110, 13)
            Me.BLayoutControlItemHranica3.TextToControlDistance = 5
            '
            'BCheckedComboBoxEditPartner
            '
            Me.BCheckedComboBoxEditPartner.EnterMoveNextControl = True
            Me.BCheckedComboBoxEditPartner.HodnotaAutomatickyPamatat = False
            Me.BCheckedComboBoxEditPartner.Location = New System.Drawing.Point(120, 15)
            Me.BCheckedComboBoxEditPartner.Name = "BCheckedComboBoxEditPartner"
            Me.BCheckedComboBoxEditPartner.NoCriteriaAutoHodnota = False
            Me.BCheckedComboBoxEditPartner.NoUpAndDown = False
            Me.BCheckedComboBoxEditPartner.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
            Me.BCheckedComboBoxEditPartner.Properties.AppearanceFocused.Options.UseBackColor = True
            Me.BCheckedComboBoxEditPartner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCheckedComboBoxEditPartner.Properties.IncrementalSearch = True
            Me.BCheckedComboBoxEditPartner.Properties.NullValuePrompt = "Všetci partneri"
            Me.BCheckedComboBoxEditPartner.Size = New System.Drawing.Size(457, 20)
            Me.BCheckedComboBoxEditPartner.StyleController = Me.BLayoutControl1
            Me.BCheckedComboBoxEditPartner.TabIndex = 15
            '
            'BLayoutControlItemPartner
            '
            Me.BLayoutControlItemPartner.Control = Me.BCheckedComboBoxEditPartner
            Me.BLayoutControlItemPartner.Location = New System.Drawing.Point(0, 30)
            Me.BLayoutControlItemPartner.Name = "BLayoutControlItemPartner"
            Me.BLayoutControlItemPartner.Size = New System.Drawing.Size(582, 30)
            Me.BLayoutControlItemPartner.Text = "Partner"
            Me.BLayoutControlItemPartner.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItemPartner.TextSize = New System.Drawing.Size(110, 13)
            Me.BLayoutControlItemPartner.TextToControlDistance = 5
            '
            'BCheckEditKDatumu
            '
            Me.BCheckEditKDatumu.EnterIndex = 0
            Me.BCheckEditKDatumu.EnterStop = False
            Me.BCheckEditKDatumu.HodnotaAutomatickyPamatat = True
            Me.BCheckEditKDatumu.Location = New System.Drawing.Point(5, 315)
            Me.BCheckEditKDatumu.Name = "BCheckEditKDatumu"
            Me.BCheckEditKDatumu.Properties.Caption = "Úhrady k dátumu"
            Me.BCheckEditKDatumu.Size = New System.Drawing.Size(105, 20)
            Me.BCheckEditKDatumu.StyleController = Me.BLayoutControl1
            Me.BCheckEditKDatumu.TabIndex = 16
            '
            'BLayoutControlItem1
            '
            Me.BLayoutControlItem1.Control = Me.BCheckEditKDatumu
            Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 330)
            Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(115, 30)
            Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(115, 30)
            Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
            Me.BLayoutControlItem1.Size = New System.Drawing.Size(115, 30)
            Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItem1.TextToControlDistance = 0
            Me.BLayoutControlItem1.TextVisible = False
            '
            'CheckEditOdDo
            '
            Me.CheckEditOdDo.EnterIndex = 0
            Me.CheckEditOdDo.EnterStop = False
            Me.CheckEditOdDo.HodnotaAutomatickyPamatat = True
            Me.CheckEditOdDo.Location = New System.Drawing.Point(5, 285)
            Me.CheckEditOdDo.Name = "CheckEditOdDo"
            Me.CheckEditOdDo.Properties.Caption = "Doklady od - do"
            Me.CheckEditOdDo.Size = New System.Drawing.Size(105, 20)
            Me.CheckEditOdDo.StyleController = Me.BLayoutControl1
            Me.CheckEditOdDo.TabIndex = 17
            '
            'BLayoutControlItem2
            '
            Me.BLayoutControlItem2.Control = Me.CheckEditOdDo
            Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 300)
            Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(115, 30)
            Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(115, 30)
            Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
            Me.BLayoutControlItem2.Size = New System.Drawing.Size(115, 30)
            Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItem2.TextToControlDistance = 0
            Me.BLayoutControlItem2.TextVisible = False
            '
            'DateEditOdDatumu
            '
            Me.DateEditOdDatumu.EditValue = Nothing
            Me.DateEditOdDatumu.EnterIndex = 0
            Me.DateEditOdDatumu.EnterStop = False
            Me.DateEditOdDatumu.HodnotaAutomatickyPamatat = True
            Me.DateEditOdDatumu.Location = New System.Drawing.Point(120, 285)
            Me.DateEditOdDatumu.Name = "DateEditOdDatumu"
            Me.DateEditOdDatumu.NoUpAndDown = True
            Me.DateEditOdDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.DateEditOdDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.DateEditOdDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.DateEditOdDatumu.Properties.MinValue = New Date(1753, 1, 1, 0, 0, 0, 0)
            Me.DateEditOdDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.DateEditOdDatumu.Size = New System.Drawing.Size(50, 20)
            Me.DateEditOdDatumu.StyleController = Me.BLayoutControl1
            Me.DateEditOdDatumu.TabIndex = 18
            '
            'LayoutOdDatumu
            '
            Me.LayoutOdDatumu.Control = Me.DateEditOdDatumu
            Me.LayoutOdDatumu.Location = New System.Drawing.Point(115, 300)
            Me.LayoutOdDatumu.Name = "LayoutOdDatumu"
            Me.LayoutOdDatumu.Size = New System.Drawing.Size(60, 30)
            Me.LayoutOdDatumu.TextVisible = False
            '
            'EmptySpaceItem2
            '
            Me.EmptySpaceItem2.Location = New System.Drawing.Point(203, 0)
            Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
            Me.EmptySpaceItem2.Size = New System.Drawing.Size(204, 30)
            '
            'EmptySpaceItem3
            '
            Me.EmptySpaceItem3.Location = New System.Drawing.Point(205, 0)
            Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
            Me.EmptySpaceItem3.Size = New System.Drawing.Size(202, 30)
            '
            'EmptySpaceItem4
            '
            Me.EmptySpaceItem4.Location = New System.Drawing.Point(206, 0)
            Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
            Me.EmptySpaceItem4.Size = New System.Drawing.Size(201, 60)
            '
            'DateEditPoDatum
            '
            Me.DateEditPoDatum.EditValue = Nothing
            Me.DateEditPoDatum.EnterIndex = 0
            Me.DateEditPoDatum.EnterStop = False
            Me.DateEditPoDatum.HodnotaAutomatickyPamatat = True
            Me.DateEditPoDatum.Location = New System.Drawing.Point(180, 285)
            Me.DateEditPoDatum.Name = "DateEditPoDatum"
            Me.DateEditPoDatum.NoUpAndDown = True
            Me.DateEditPoDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.DateEditPoDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.DateEditPoDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.DateEditPoDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.DateEditPoDatum.Size = New System.Drawing.Size(222, 20)
            Me.DateEditPoDatum.StyleController = Me.BLayoutControl1
            Me.DateEditPoDatum.TabIndex = 19
            '
            'LayoutPoDatum
            '
            Me.LayoutPoDatum.Control = Me.DateEditPoDatum
            Me.LayoutPoDatum.Location = New System.Drawing.Point(175, 300)
            Me.LayoutPoDatum.Name = "LayoutPoDatum"
            Me.LayoutPoDatum.Size = New System.Drawing.Size(232, 30)
            Me.LayoutPoDatum.TextVisible = False
            '
            'EmptySpaceItem5
            '
            Me.EmptySpaceItem5.Location = New System.Drawing.Point(175, 330)
            Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
            Me.EmptySpaceItem5.Size = New System.Drawing.Size(232, 30)
            '
            'GroupHranicaOmeskania1
            '
            Me.GroupHranicaOmeskania1.GroupBordersVisible = False
            Me.GroupHranicaOmeskania1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemHranica1, Me.EmptySpaceItem2})
            Me.GroupHranicaOmeskania1.Location = New System.Drawing.Point(0, 180)
            Me.GroupHranicaOmeskania1.Name = "GroupHranicaOmeskania1"
            Me.GroupHranicaOmeskania1.OptionsItemText.TextToControlDistance = 5
            Me.GroupHranicaOmeskania1.Size = New System.Drawing.Size(407, 30)
            Me.GroupHranicaOmeskania1.TextVisible = False
            '
            'GroupHranicaOmeskania2
            '
            Me.GroupHranicaOmeskania2.GroupBordersVisible = False
            Me.GroupHranicaOmeskania2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemHranica2, Me.EmptySpaceItem3})
            Me.GroupHranicaOmeskania2.Location = New System.Drawing.Point(0, 210)
            Me.GroupHranicaOmeskania2.Name = "GroupHranicaOmeskania2"
            Me.GroupHranicaOmeskania2.OptionsItemText.TextToControlDistance = 5
            Me.GroupHranicaOmeskania2.Size = New System.Drawing.Size(407, 30)
            Me.GroupHranicaOmeskania2.TextVisible = False
            '
            'GroupHranicaOmeskania3
            '
            Me.GroupHranicaOmeskania3.GroupBordersVisible = False
            Me.GroupHranicaOmeskania3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemHranica3, Me.EmptySpaceItem4, Me.BLayoutControlItemHranica4})
            Me.GroupHranicaOmeskania3.Location = New System.Drawing.Point(0, 240)
            Me.GroupHranicaOmeskania3.Name = "GroupHranicaOmeskania3"
            Me.GroupHranicaOmeskania3.OptionsItemText.TextToControlDistance = 5
            Me.GroupHranicaOmeskania3.Size = New System.Drawing.Size(407, 60)
            Me.GroupHranicaOmeskania3.TextVisible = False
            '
            'BCheckedComboBoxEditUcet
            '
            Me.BCheckedComboBoxEditUcet.EditValue = ""
            Me.BCheckedComboBoxEditUcet.EnterMoveNextControl = True
            Me.BCheckedComboBoxEditUcet.HodnotaAutomatickyPamatat = True
            Me.BCheckedComboBoxEditUcet.Location = New System.Drawing.Point(120, 345)
            Me.BCheckedComboBoxEditUcet.Name = "BCheckedComboBoxEditUcet"
            Me.BCheckedComboBoxEditUcet.NoCriteriaAutoHodnota = False
            Me.BCheckedComboBoxEditUcet.NoUpAndDown = True
            Me.BCheckedComboBoxEditUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BCheckedComboBoxEditUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BCheckedComboBoxEditUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BCheckedComboBoxEditUcet.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
            Me.BCheckedComboBoxEditUcet.Properties.AppearanceFocused.Options.UseBackColor = True
            Me.BCheckedComboBoxEditUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCheckedComboBoxEditUcet.Properties.IncrementalSearch = True
            Me.BCheckedComboBoxEditUcet.Properties.NullText = "Všetky účty"
            Me.BCheckedComboBoxEditUcet.Properties.NullValuePrompt = "Všetky účty"
            Me.BCheckedComboBoxEditUcet.Size = New System.Drawing.Size(457, 20)
            Me.BCheckedComboBoxEditUcet.StyleController = Me.BLayoutControl1
            Me.BCheckedComboBoxEditUcet.TabIndex = 23
            '
            'LayCtrlUcet
            '
            Me.LayCtrlUcet.Control = Me.BCheckedComboBoxEditUcet
            Me.LayCtrlUcet.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
            Me.LayCtrlUcet.CustomizationFormText = "Typ dokladu"
            Me.LayCtrlUcet.Location = New System.Drawing.Point(0, 360)
            Me.LayCtrlUcet.Name = "LayCtrlUcet"
            Me.LayCtrlUcet.Size = New System.Drawing.Size(582, 30)
            Me.LayCtrlUcet.Text = "Účet"
            Me.LayCtrlUcet.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.LayCtrlUcet.TextSize = New System.Drawing.Size(110, 13)
            Me.LayCtrlUcet.TextToControlDistance = 5
            '
            'EditHospodarskeStrediska
            '
            Me.EditHospodarskeStrediska.EnterMoveNextControl = True
            Me.EditHospodarskeStrediska.HodnotaAutomatickyPamatat = False
            Me.EditHospodarskeStrediska.Location = New System.Drawing.Point(120, 375)
            Me.EditHospodarskeStrediska.Name = "EditHospodarskeStrediska"
            Me.EditHospodarskeStrediska.NoCriteriaAutoHodnota = False
            Me.EditHospodarskeStrediska.NoUpAndDown = False
            Me.EditHospodarskeStrediska.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
            Me.EditHospodarskeStrediska.Properties.AppearanceFocused.Options.UseBackColor = True
            Me.EditHospodarskeStrediska.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.EditHospodarskeStrediska.Properties.IncrementalSearch = True
            Me.EditHospodarskeStrediska.Size = New System.Drawing.Size(457, 20)
            Me.EditHospodarskeStrediska.StyleController = Me.BLayoutControl1
            Me.EditHospodarskeStrediska.TabIndex = 24
            '
            'BLayoutControlItemHS
            '
            Me.BLayoutControlItemHS.Control = Me.EditHospodarskeStrediska
            Me.BLayoutControlItemHS.CustomizationFormText = "HS"
            Me.BLayoutControlItemHS.Location = New System.Drawing.Point(0, 390)
            Me.BLayoutControlItemHS.Name = "BLayoutControlItemHS"
            Me.BLayoutControlItemHS.Size = New System.Drawing.Size(582, 30)
            Me.BLayoutControlItemHS.Text = "HS  "
            Me.BLayoutControlItemHS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItemHS.TextSize = New System.Drawing.Size(110, 13)
            Me.BLayoutControlItemHS.TextToControlDistance = 5
            '
            'BCheckEditRozpisatUhrady
            '
            Me.BCheckEditRozpisatUhrady.EnterIndex = 0
            Me.BCheckEditRozpisatUhrady.EnterStop = False
            Me.BCheckEditRozpisatUhrady.HodnotaAutomatickyPamatat = True
            Me.BCheckEditRozpisatUhrady.Location = New System.Drawing.Point(5, 435)
            Me.BCheckEditRozpisatUhrady.Name = "BCheckEditRozpisatUhrady"
            Me.BCheckEditRozpisatUhrady.Properties.Caption = "Rozpísať úhrady"
            Me.BCheckEditRozpisatUhrady.Size = New System.Drawing.Size(572, 20)
            Me.BCheckEditRozpisatUhrady.StyleController = Me.BLayoutControl1
            Me.BCheckEditRozpisatUhrady.TabIndex = 25
            '
            'BLayoutControlItemRoypisatUhrady
            '
            Me.BLayoutControlItemRoypisatUhrady.Control = Me.BCheckEditRozpisatUhrady
            Me.BLayoutControlItemRoypisatUhrady.Location = New System.Drawing.Point(0, 450)
            Me.BLayoutControlItemRoypisatUhrady.Name = "BLayoutControlItemRoypisatUhrady"
            Me.BLayoutControlItemRoypisatUhrady.Size = New System.Drawing.Size(582, 30)
            Me.BLayoutControlItemRoypisatUhrady.TextVisible = False
            '
            'BCheckEditudziaMena
            '
            Me.BCheckEditudziaMena.EnterIndex = 0
            Me.BCheckEditudziaMena.EnterStop = False
            Me.BCheckEditudziaMena.HodnotaAutomatickyPamatat = False
            Me.BCheckEditudziaMena.Location = New System.Drawing.Point(5, 495)
            Me.BCheckEditudziaMena.Name = "BCheckEditudziaMena"
            Me.BCheckEditudziaMena.Properties.Caption = "V cudzej mene"
            Me.BCheckEditudziaMena.Size = New System.Drawing.Size(572, 20)
            Me.BCheckEditudziaMena.StyleController = Me.BLayoutControl1
            Me.BCheckEditudziaMena.TabIndex = 26
            '
            'BLayoutControlItemCudziaMena
            '
            Me.BLayoutControlItemCudziaMena.Control = Me.BCheckEditudziaMena
            Me.BLayoutControlItemCudziaMena.Location = New System.Drawing.Point(0, 510)
            Me.BLayoutControlItemCudziaMena.Name = "BLayoutControlItemCudziaMena"
            Me.BLayoutControlItemCudziaMena.Size = New System.Drawing.Size(582, 30)
            Me.BLayoutControlItemCudziaMena.TextVisible = False
            Me.BLayoutControlItemCudziaMena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            '
            'BImageComboBoxEditCoZobrazit
            '
            Me.BImageComboBoxEditCoZobrazit.EnterIndex = 0
            Me.BImageComboBoxEditCoZobrazit.EnterStop = False
            Me.BImageComboBoxEditCoZobrazit.HodnotaAutomatickyPamatat = False
            Me.BImageComboBoxEditCoZobrazit.Location = New System.Drawing.Point(120, 525)
            Me.BImageComboBoxEditCoZobrazit.Name = "BImageComboBoxEditCoZobrazit"
            Me.BImageComboBoxEditCoZobrazit.NoUpAndDown = True
            Me.BImageComboBoxEditCoZobrazit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BImageComboBoxEditCoZobrazit.Size = New System.Drawing.Size(70, 20)
            Me.BImageComboBoxEditCoZobrazit.StyleController = Me.BLayoutControl1
            Me.BImageComboBoxEditCoZobrazit.TabIndex = 27
            '
            'BLayoutControlItemCoZobrazit
            '
            Me.BLayoutControlItemCoZobrazit.Control = Me.BImageComboBoxEditCoZobrazit
            Me.BLayoutControlItemCoZobrazit.Location = New System.Drawing.Point(0, 540)
            Me.BLayoutControlItemCoZobrazit.Name = "BLayoutControlItemCoZobrazit"
            Me.BLayoutControlItemCoZobrazit.Size = New System.Drawing.Size(195, 30)
            Me.BLayoutControlItemCoZobrazit.Text = "Zobraziť"
            Me.BLayoutControlItemCoZobrazit.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItemCoZobrazit.TextSize = New System.Drawing.Size(110, 13)
            Me.BLayoutControlItemCoZobrazit.TextToControlDistance = 5
            '
            'BEmptySpaceItem2
            '
            Me.BEmptySpaceItem2.Location = New System.Drawing.Point(195, 540)
            Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
            Me.BEmptySpaceItem2.Size = New System.Drawing.Size(387, 30)
            '
            'BLookUpEditSpZoradenia
            '
            Me.BLookUpEditSpZoradenia.DajLenPrezeranie = False
            Me.BLookUpEditSpZoradenia.EditValueObject = Nothing
            Me.BLookUpEditSpZoradenia.EnterIndex = 0
            Me.BLookUpEditSpZoradenia.EnterStop = False
            Me.BLookUpEditSpZoradenia.HodnotaAutomatickyPamatat = False
            Me.BLookUpEditSpZoradenia.Location = New System.Drawing.Point(120, 405)
            Me.BLookUpEditSpZoradenia.Name = "BLookUpEditSpZoradenia"
            Me.BLookUpEditSpZoradenia.NoCriteriaAutoHodnota = False
            Me.BLookUpEditSpZoradenia.NoUpAndDown = True
            Me.BLookUpEditSpZoradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BLookUpEditSpZoradenia.Size = New System.Drawing.Size(457, 20)
            Me.BLookUpEditSpZoradenia.StyleController = Me.BLayoutControl1
            Me.BLookUpEditSpZoradenia.TabIndex = 28
            Me.BLookUpEditSpZoradenia.VypniTriBodkyTlacitka = False
            '
            'BLayoutControlItemSpZoradenia
            '
            Me.BLayoutControlItemSpZoradenia.Control = Me.BLookUpEditSpZoradenia
            Me.BLayoutControlItemSpZoradenia.Location = New System.Drawing.Point(0, 420)
            Me.BLayoutControlItemSpZoradenia.Name = "BLayoutControlItemSpZoradenia"
            Me.BLayoutControlItemSpZoradenia.Size = New System.Drawing.Size(582, 30)
            Me.BLayoutControlItemSpZoradenia.Text = "Spôsob zoradenia"
            Me.BLayoutControlItemSpZoradenia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.BLayoutControlItemSpZoradenia.TextSize = New System.Drawing.Size(110, 13)
            Me.BLayoutControlItemSpZoradenia.TextToControlDistance = 5
            '
            'BCheckEditSumarizovatZaPartnera
            '
            Me.BCheckEditSumarizovatZaPartnera.EnterIndex = 0
            Me.BCheckEditSumarizovatZaPartnera.EnterStop = False
            Me.BCheckEditSumarizovatZaPartnera.HodnotaAutomatickyPamatat = False
            Me.BCheckEditSumarizovatZaPartnera.Location = New System.Drawing.Point(5, 465)
            Me.BCheckEditSumarizovatZaPartnera.Name = "BCheckEditSumarizovatZaPartnera"
            Me.BCheckEditSumarizovatZaPartnera.Properties.Caption = "Sumarizovať za partnera"
            Me.BCheckEditSumarizovatZaPartnera.Size = New System.Drawing.Size(572, 20)
            Me.BCheckEditSumarizovatZaPartnera.StyleController = Me.BLayoutControl1
            Me.BCheckEditSumarizovatZaPartnera.TabIndex = 29
            '
            'BLayoutControlItemSumZaPartnera
            '
            Me.BLayoutControlItemSumZaPartnera.Control = Me.BCheckEditSumarizovatZaPartnera
            Me.BLayoutControlItemSumZaPartnera.Location = New System.Drawing.Point(0, 480)
            Me.BLayoutControlItemSumZaPartnera.Name = "BLayoutControlItemSumZaPartnera"
            Me.BLayoutControlItemSumZaPartnera.Size = New System.Drawing.Size(582, 30)
            Me.BLayoutControlItemSumZaPartnera.TextVisible = False
            '
            'BCheckedComboBoxEditTypyDokladov
            '
            Me.BCheckedComboBoxEditTypyDokladov.EnterMoveNextControl = True
            Me.BCheckedComboBoxEditTypyDokladov.HodnotaAutomatickyPamatat = False
            Me.BCheckedComboBoxEditTypyDokladov.Location = New System.Drawing.Point(120, 75)
            Me.BCheckedComboBoxEditTypyDokladov.Name = "BCheckedComboBoxEditTypyDokladov"
            Me.BCheckedComboBoxEditTypyDokladov.NoCriteriaAutoHodnota = False
            Me.BCheckedComboBoxEditTypyDokladov.NoUpAndDown = False
            Me.BCheckedComboBoxEditTypyDokladov.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
            Me.BCheckedComboBoxEditTypyDokladov.Properties.AppearanceFocused.Options.UseBackColor = True
            Me.BCheckedComboBoxEditTypyDokladov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCheckedComboBoxEditTypyDokladov.Properties.IncrementalSearch = True
            Me.BCheckedComboBoxEditTypyDokladov.Properties.NullValuePrompt = "Všetky typy"
            Me.BCheckedComboBoxEditTypyDokladov.Size = New System.Drawing.Size(457, 20)
            Me.BCheckedComboBoxEditTypyDokladov.StyleController = Me.BLayoutControl1
            Me.BCheckedComboBoxEditTypyDokladov.TabIndex = 30
            '
            'layTypyDokladov
            '
            Me.layTypyDokladov.Control = Me.BCheckedComboBoxEditTypyDokladov
            Me.layTypyDokladov.Location = New System.Drawing.Point(0, 90)
            Me.layTypyDokladov.Name = "layTypyDokladov"
            Me.layTypyDokladov.Size = New System.Drawing.Size(582, 30)
            Me.layTypyDokladov.Text = "Typy dokladov"
            Me.layTypyDokladov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.layTypyDokladov.TextSize = New System.Drawing.Size(110, 13)
            Me.layTypyDokladov.TextToControlDistance = 5
            '
            'BCheckEditPridatAjOdstranenychPartnerov
            '
            Me.BCheckEditPridatAjOdstranenychPartnerov.EnterIndex = 0
            Me.BCheckEditPridatAjOdstranenychPartnerov.EnterStop = False
            Me.BCheckEditPridatAjOdstranenychPartnerov.HodnotaAutomatickyPamatat = False
            Me.BCheckEditPridatAjOdstranenychPartnerov.Location = New System.Drawing.Point(5, 45)
            Me.BCheckEditPridatAjOdstranenychPartnerov.Name = "BCheckEditPridatAjOdstranenychPartnerov"
            Me.BCheckEditPridatAjOdstranenychPartnerov.Properties.Caption = "Pridať aj odstránených partnerov"
            Me.BCheckEditPridatAjOdstranenychPartnerov.Size = New System.Drawing.Size(572, 20)
            Me.BCheckEditPridatAjOdstranenychPartnerov.StyleController = Me.BLayoutControl1
            Me.BCheckEditPridatAjOdstranenychPartnerov.TabIndex = 31
            '
            'layPridatAjOdstranenychPartnerov
            '
            Me.layPridatAjOdstranenychPartnerov.Control = Me.BCheckEditPridatAjOdstranenychPartnerov
            Me.layPridatAjOdstranenychPartnerov.Location = New System.Drawing.Point(0, 60)
            Me.layPridatAjOdstranenychPartnerov.Name = "layPridatAjOdstranenychPartnerov"
            Me.layPridatAjOdstranenychPartnerov.Size = New System.Drawing.Size(582, 30)
            Me.layPridatAjOdstranenychPartnerov.Text = "Pridať aj odstránených partnerov"
            Me.layPridatAjOdstranenychPartnerov.TextVisible = False
            '
            'BCalcEditHranica4
            '
            Me.BCalcEditHranica4.EnterIndex = 0
            Me.BCalcEditHranica4.EnterStop = False
            Me.BCalcEditHranica4.HodnotaAutomatickyPamatat = True
            Me.BCalcEditHranica4.Location = New System.Drawing.Point(120, 255)
            Me.BCalcEditHranica4.Name = "BCalcEditHranica4"
            Me.BCalcEditHranica4.NemenitDisabledColor = False
            Me.BCalcEditHranica4.NezobrazovatKalkulacku = True
            Me.BCalcEditHranica4.NezobrazovatNulu = False
            Me.BCalcEditHranica4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.BCalcEditHranica4.Properties.Mask.UseMaskAsDisplayFormat = True
            Me.BCalcEditHranica4.Properties.MaskSettings.Set("mask", "n0")
            Me.BCalcEditHranica4.Size = New System.Drawing.Size(81, 20)
            Me.BCalcEditHranica4.StyleController = Me.BLayoutControl1
            Me.BCalcEditHranica4.TabIndex = 14
            Me.BCalcEditHranica4.ZobrazovatNulyZaDesCiarkou = False
            '
            'BLayoutControlItemHranica4
            '
            Me.BLayoutControlItemHranica4.Control = Me.BCalcEditHranica4
            Me.BLayoutControlItemHranica4.CustomizationFormText = "Hranica omeškania 3"
            Me.BLayoutControlItemHranica4.Location = New System.Drawing.Point(0, 30)
            Me.BLayoutControlItemHranica4.Name = "BLayoutControlItemHranica4"
            Me.BLayoutControlItemHranica4.Size = New System.Drawing.Size(206, 30)
            Me.BLayoutControlItemHranica4.Text = "Hranica omeškania 4    "
            Me.BLayoutControlItemHranica4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
            Me.BLayoutControlItemHranica4.TextSize = New System.Drawing.Size(110, 13)
            Me.BLayoutControlItemHranica4.TextToControlDistance = 5
            '
            'TlacakPuSaldo
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.Name = "TlacakPuSaldo"
            Me.Size = New System.Drawing.Size(599, 560)
            CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.BLayoutControl1.ResumeLayout(False)
            CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckedComboBoxEditHraniceOmeskania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemHraniceOmeskania, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BDateEditKDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BDateEditKDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemKDatumu, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckedComboBoxEditTypNorritec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemTypNorritec, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditHraniceOmeskania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemHraniceOmeskaniaText, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCalcEditHranica1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemHranica1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCalcEditHranica2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemHranica2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCalcEditHranica3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemHranica3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckedComboBoxEditPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemPartner, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckEditKDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.CheckEditOdDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DateEditOdDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DateEditOdDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutOdDatumu, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DateEditPoDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DateEditPoDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutPoDatum, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GroupHranicaOmeskania1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GroupHranicaOmeskania2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GroupHranicaOmeskania3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckedComboBoxEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayCtrlUcet, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EditHospodarskeStrediska.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckEditRozpisatUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemRoypisatUhrady, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckEditudziaMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemCudziaMena, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BImageComboBoxEditCoZobrazit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemCoZobrazit, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLookUpEditSpZoradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemSpZoradenia, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckEditSumarizovatZaPartnera.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemSumZaPartnera, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckedComboBoxEditTypyDokladov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.layTypyDokladov, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckEditPridatAjOdstranenychPartnerov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.layPridatAjOdstranenychPartnerov, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCalcEditHranica4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemHranica4, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace

Partial Class EditCestovnePravo
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCestovnePravo))
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditCenaPalivaSDph = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditSadzbaDPHPalivo = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCalcEditNahrStratCasAdvSDph = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditSadzbaDPHCas = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCalcEditNahrCestAdvSDph = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditSadzbaDPHCest = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLinkLabelUloha = New ObneDor.Fw.Win.bLinkLabel()
        Me.BSimpleButtonCesty = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZM = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonDM = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditPocKm = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNahrStratCasAdv = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNahrCestAdv = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButtonRezijnyPausal = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditKazPolhod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPriemSpotreba = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocZacKm = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCenaPaliva = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditaSpet = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcUkoncenieSC = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoNastupSC = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoUkon = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXpcStupen = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSimpleButtonZNahrada1Km = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditNepocitat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditZakNah1Km = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditCenaPalivaSDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSadzbaDPHPalivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNahrStratCasAdvSDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSadzbaDPHCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNahrCestAdvSDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSadzbaDPHCest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocKm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNahrStratCasAdv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNahrCestAdv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKazPolhod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPriemSpotreba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocZacKm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaPaliva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditaSpet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUkoncenieSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoNastupSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoUkon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcStupen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNepocitat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakNah1Km.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaPalivaSDph)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSadzbaDPHPalivo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNahrStratCasAdvSDph)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSadzbaDPHCas)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNahrCestAdvSDph)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSadzbaDPHCest)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelUloha)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonCesty)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZM)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocKm)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNahrStratCasAdv)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNahrCestAdv)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRezijnyPausal)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKazPolhod)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPriemSpotreba)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocZacKm)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaPaliva)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditaSpet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUkoncenieSC)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoNastupSC)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoUkon)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcStupen)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZNahrada1Km)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepocitat)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakNah1Km)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(559, 342, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditCenaPalivaSDph
        '
        Me.BCalcEditCenaPalivaSDph.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditCenaPalivaSDph, "BCalcEditCenaPalivaSDph")
        Me.BCalcEditCenaPalivaSDph.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCenaPalivaSDph.Name = "BCalcEditCenaPalivaSDph"
        Me.BCalcEditCenaPalivaSDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCenaPalivaSDph.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCenaPalivaSDph.Properties.Precision = 3
        Me.BCalcEditCenaPalivaSDph.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditSadzbaDPHPalivo
        '
        Me.BLookUpEditSadzbaDPHPalivo.EnterMoveNextControl = True
        Me.BLookUpEditSadzbaDPHPalivo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSadzbaDPHPalivo, "BLookUpEditSadzbaDPHPalivo")
        Me.BLookUpEditSadzbaDPHPalivo.Name = "BLookUpEditSadzbaDPHPalivo"
        Me.BLookUpEditSadzbaDPHPalivo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditSadzbaDPHPalivo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditSadzbaDPHPalivo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditSadzbaDPHPalivo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditSadzbaDPHPalivo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSadzbaDPHPalivo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSadzbaDPHPalivo.Properties.NullText = resources.GetString("BLookUpEditSadzbaDPHPalivo.Properties.NullText")
        Me.BLookUpEditSadzbaDPHPalivo.StyleController = Me.BLayoutControl1
        '
        'BCalcEditNahrStratCasAdvSDph
        '
        Me.BCalcEditNahrStratCasAdvSDph.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditNahrStratCasAdvSDph, "BCalcEditNahrStratCasAdvSDph")
        Me.BCalcEditNahrStratCasAdvSDph.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNahrStratCasAdvSDph.Name = "BCalcEditNahrStratCasAdvSDph"
        Me.BCalcEditNahrStratCasAdvSDph.Properties.Appearance.ForeColor = CType(resources.GetObject("BCalcEditNahrStratCasAdvSDph.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.BCalcEditNahrStratCasAdvSDph.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditNahrStratCasAdvSDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNahrStratCasAdvSDph.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNahrStratCasAdvSDph.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNahrStratCasAdvSDph.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNahrStratCasAdvSDph.Properties.Precision = 2
        Me.BCalcEditNahrStratCasAdvSDph.Properties.ReadOnly = True
        Me.BCalcEditNahrStratCasAdvSDph.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditSadzbaDPHCas
        '
        Me.BLookUpEditSadzbaDPHCas.EnterMoveNextControl = True
        Me.BLookUpEditSadzbaDPHCas.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSadzbaDPHCas, "BLookUpEditSadzbaDPHCas")
        Me.BLookUpEditSadzbaDPHCas.Name = "BLookUpEditSadzbaDPHCas"
        Me.BLookUpEditSadzbaDPHCas.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditSadzbaDPHCas.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditSadzbaDPHCas.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditSadzbaDPHCas.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditSadzbaDPHCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSadzbaDPHCas.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSadzbaDPHCas.Properties.NullText = resources.GetString("BLookUpEditSadzbaDPHCas.Properties.NullText")
        Me.BLookUpEditSadzbaDPHCas.StyleController = Me.BLayoutControl1
        '
        'BCalcEditNahrCestAdvSDph
        '
        Me.BCalcEditNahrCestAdvSDph.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditNahrCestAdvSDph, "BCalcEditNahrCestAdvSDph")
        Me.BCalcEditNahrCestAdvSDph.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNahrCestAdvSDph.Name = "BCalcEditNahrCestAdvSDph"
        Me.BCalcEditNahrCestAdvSDph.Properties.Appearance.ForeColor = CType(resources.GetObject("BCalcEditNahrCestAdvSDph.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.BCalcEditNahrCestAdvSDph.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditNahrCestAdvSDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNahrCestAdvSDph.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNahrCestAdvSDph.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNahrCestAdvSDph.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNahrCestAdvSDph.Properties.Precision = 2
        Me.BCalcEditNahrCestAdvSDph.Properties.ReadOnly = True
        Me.BCalcEditNahrCestAdvSDph.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditSadzbaDPHCest
        '
        Me.BLookUpEditSadzbaDPHCest.EnterMoveNextControl = True
        Me.BLookUpEditSadzbaDPHCest.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSadzbaDPHCest, "BLookUpEditSadzbaDPHCest")
        Me.BLookUpEditSadzbaDPHCest.Name = "BLookUpEditSadzbaDPHCest"
        Me.BLookUpEditSadzbaDPHCest.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditSadzbaDPHCest.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditSadzbaDPHCest.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditSadzbaDPHCest.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditSadzbaDPHCest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSadzbaDPHCest.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSadzbaDPHCest.Properties.NullText = resources.GetString("BLookUpEditSadzbaDPHCest.Properties.NullText")
        Me.BLookUpEditSadzbaDPHCest.StyleController = Me.BLayoutControl1
        '
        'BLinkLabelUloha
        '
        Me.BLinkLabelUloha.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelUloha, "BLinkLabelUloha")
        Me.BLinkLabelUloha.Name = "BLinkLabelUloha"
        '
        'BSimpleButtonCesty
        '
        resources.ApplyResources(Me.BSimpleButtonCesty, "BSimpleButtonCesty")
        Me.BSimpleButtonCesty.Name = "BSimpleButtonCesty"
        Me.BSimpleButtonCesty.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonZM
        '
        Me.BSimpleButtonZM.Image = CType(resources.GetObject("BSimpleButtonZM.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonZM, "BSimpleButtonZM")
        Me.BSimpleButtonZM.Name = "BSimpleButtonZM"
        Me.BSimpleButtonZM.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonDM
        '
        Me.BSimpleButtonDM.Image = CType(resources.GetObject("BSimpleButtonDM.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonDM, "BSimpleButtonDM")
        Me.BSimpleButtonDM.Name = "BSimpleButtonDM"
        Me.BSimpleButtonDM.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPocKm
        '
        Me.BCalcEditPocKm.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditPocKm, "BCalcEditPocKm")
        Me.BCalcEditPocKm.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocKm.Name = "BCalcEditPocKm"
        Me.BCalcEditPocKm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocKm.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocKm.Properties.DisplayFormat.FormatString = "###,###.##"
        Me.BCalcEditPocKm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPocKm.Properties.EditFormat.FormatString = "###,###.##"
        Me.BCalcEditPocKm.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPocKm.Properties.Mask.EditMask = resources.GetString("BCalcEditPocKm.Properties.Mask.EditMask")
        Me.BCalcEditPocKm.Properties.Precision = 2
        Me.BCalcEditPocKm.StyleController = Me.BLayoutControl1
        '
        'BCalcEditNahrStratCasAdv
        '
        Me.BCalcEditNahrStratCasAdv.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditNahrStratCasAdv, "BCalcEditNahrStratCasAdv")
        Me.BCalcEditNahrStratCasAdv.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNahrStratCasAdv.Name = "BCalcEditNahrStratCasAdv"
        Me.BCalcEditNahrStratCasAdv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNahrStratCasAdv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNahrStratCasAdv.Properties.Precision = 2
        Me.BCalcEditNahrStratCasAdv.Properties.ReadOnly = True
        Me.BCalcEditNahrStratCasAdv.StyleController = Me.BLayoutControl1
        '
        'BCalcEditNahrCestAdv
        '
        Me.BCalcEditNahrCestAdv.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditNahrCestAdv, "BCalcEditNahrCestAdv")
        Me.BCalcEditNahrCestAdv.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNahrCestAdv.Name = "BCalcEditNahrCestAdv"
        Me.BCalcEditNahrCestAdv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNahrCestAdv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNahrCestAdv.Properties.Precision = 2
        Me.BCalcEditNahrCestAdv.Properties.ReadOnly = True
        Me.BCalcEditNahrCestAdv.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonRezijnyPausal
        '
        Me.BSimpleButtonRezijnyPausal.Image = CType(resources.GetObject("BSimpleButtonRezijnyPausal.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonRezijnyPausal, "BSimpleButtonRezijnyPausal")
        Me.BSimpleButtonRezijnyPausal.Name = "BSimpleButtonRezijnyPausal"
        Me.BSimpleButtonRezijnyPausal.StyleController = Me.BLayoutControl1
        '
        'BCalcEditKazPolhod
        '
        Me.BCalcEditKazPolhod.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditKazPolhod, "BCalcEditKazPolhod")
        Me.BCalcEditKazPolhod.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKazPolhod.Name = "BCalcEditKazPolhod"
        Me.BCalcEditKazPolhod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKazPolhod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKazPolhod.Properties.Precision = 2
        Me.BCalcEditKazPolhod.Properties.ReadOnly = True
        Me.BCalcEditKazPolhod.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPriemSpotreba
        '
        Me.BCalcEditPriemSpotreba.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditPriemSpotreba, "BCalcEditPriemSpotreba")
        Me.BCalcEditPriemSpotreba.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPriemSpotreba.Name = "BCalcEditPriemSpotreba"
        Me.BCalcEditPriemSpotreba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPriemSpotreba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPriemSpotreba.Properties.Precision = 2
        Me.BCalcEditPriemSpotreba.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPocZacKm
        '
        Me.BCalcEditPocZacKm.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditPocZacKm, "BCalcEditPocZacKm")
        Me.BCalcEditPocZacKm.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocZacKm.Name = "BCalcEditPocZacKm"
        Me.BCalcEditPocZacKm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocZacKm.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocZacKm.Properties.DisplayFormat.FormatString = "###,###"
        Me.BCalcEditPocZacKm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPocZacKm.Properties.EditFormat.FormatString = "###,###"
        Me.BCalcEditPocZacKm.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPocZacKm.Properties.Mask.EditMask = resources.GetString("BCalcEditPocZacKm.Properties.Mask.EditMask")
        Me.BCalcEditPocZacKm.Properties.Precision = 0
        Me.BCalcEditPocZacKm.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCenaPaliva
        '
        Me.BCalcEditCenaPaliva.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditCenaPaliva, "BCalcEditCenaPaliva")
        Me.BCalcEditCenaPaliva.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCenaPaliva.Name = "BCalcEditCenaPaliva"
        Me.BCalcEditCenaPaliva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCenaPaliva.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCenaPaliva.Properties.Precision = 3
        Me.BCalcEditCenaPaliva.Properties.ReadOnly = True
        Me.BCalcEditCenaPaliva.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BCheckEditaSpet
        '
        Me.BCheckEditaSpet.EnterMoveNextControl = True
        Me.BCheckEditaSpet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditaSpet, "BCheckEditaSpet")
        Me.BCheckEditaSpet.MenuManager = Me.BarManagerEdit
        Me.BCheckEditaSpet.Name = "BCheckEditaSpet"
        Me.BCheckEditaSpet.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditaSpet.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditaSpet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditaSpet.Properties.Caption = resources.GetString("BCheckEditaSpet.Properties.Caption")
        Me.BCheckEditaSpet.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcUkoncenieSC
        '
        Me.BLookUpEditXpcUkoncenieSC.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcUkoncenieSC, "BLookUpEditXpcUkoncenieSC")
        Me.BLookUpEditXpcUkoncenieSC.EnterMoveNextControl = True
        Me.BLookUpEditXpcUkoncenieSC.Funkcie = Nothing
        Me.BLookUpEditXpcUkoncenieSC.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcUkoncenieSC.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcUkoncenieSC.Name = "BLookUpEditXpcUkoncenieSC"
        Me.BLookUpEditXpcUkoncenieSC.ParentObject = Nothing
        Me.BLookUpEditXpcUkoncenieSC.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcUkoncenieSC.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcUkoncenieSC.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcUkoncenieSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcUkoncenieSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUkoncenieSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUkoncenieSC.Properties.ImmediatePopup = True
        Me.BLookUpEditXpcUkoncenieSC.Properties.NullText = resources.GetString("BLookUpEditXpcUkoncenieSC.Properties.NullText")
        Me.BLookUpEditXpcUkoncenieSC.Properties.View = Me.GridView2
        Me.BLookUpEditXpcUkoncenieSC.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUkoncenieSC.VypniEditTlacitka = False
        Me.BLookUpEditXpcUkoncenieSC.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXpcUkoncenieSC.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXnoNastupSC
        '
        Me.BLookUpEditXnoNastupSC.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditXnoNastupSC, "BLookUpEditXnoNastupSC")
        Me.BLookUpEditXnoNastupSC.EnterMoveNextControl = True
        Me.BLookUpEditXnoNastupSC.Funkcie = Nothing
        Me.BLookUpEditXnoNastupSC.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoNastupSC.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoNastupSC.Name = "BLookUpEditXnoNastupSC"
        Me.BLookUpEditXnoNastupSC.ParentObject = Nothing
        Me.BLookUpEditXnoNastupSC.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoNastupSC.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoNastupSC.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoNastupSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoNastupSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoNastupSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoNastupSC.Properties.ImmediatePopup = True
        Me.BLookUpEditXnoNastupSC.Properties.NullText = resources.GetString("BLookUpEditXnoNastupSC.Properties.NullText")
        Me.BLookUpEditXnoNastupSC.Properties.View = Me.GridView1
        Me.BLookUpEditXnoNastupSC.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoNastupSC.VypniEditTlacitka = False
        Me.BLookUpEditXnoNastupSC.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXnoNastupSC.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditXnoUkon
        '
        Me.BGridLookUpEditXnoUkon.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoUkon, "BGridLookUpEditXnoUkon")
        Me.BGridLookUpEditXnoUkon.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoUkon.Funkcie = Nothing
        Me.BGridLookUpEditXnoUkon.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoUkon.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoUkon.Name = "BGridLookUpEditXnoUkon"
        Me.BGridLookUpEditXnoUkon.ParentObject = Nothing
        Me.BGridLookUpEditXnoUkon.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoUkon.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoUkon.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoUkon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoUkon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoUkon.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoUkon.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoUkon.Properties.NullText = resources.GetString("BGridLookUpEditXnoUkon.Properties.NullText")
        Me.BGridLookUpEditXnoUkon.Properties.View = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoUkon.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoUkon.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoUkon.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoUkon.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXpcStupen
        '
        Me.BLookUpEditXpcStupen.EnterMoveNextControl = True
        Me.BLookUpEditXpcStupen.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcStupen, "BLookUpEditXpcStupen")
        Me.BLookUpEditXpcStupen.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcStupen.Name = "BLookUpEditXpcStupen"
        Me.BLookUpEditXpcStupen.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcStupen.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcStupen.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcStupen.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcStupen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcStupen.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcStupen.Properties.NullText = resources.GetString("BLookUpEditXpcStupen.Properties.NullText")
        Me.BLookUpEditXpcStupen.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonZNahrada1Km
        '
        Me.BSimpleButtonZNahrada1Km.Image = CType(resources.GetObject("BSimpleButtonZNahrada1Km.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonZNahrada1Km, "BSimpleButtonZNahrada1Km")
        Me.BSimpleButtonZNahrada1Km.Name = "BSimpleButtonZNahrada1Km"
        Me.BSimpleButtonZNahrada1Km.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNepocitat
        '
        Me.BCheckEditNepocitat.EnterMoveNextControl = True
        Me.BCheckEditNepocitat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNepocitat, "BCheckEditNepocitat")
        Me.BCheckEditNepocitat.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNepocitat.Name = "BCheckEditNepocitat"
        Me.BCheckEditNepocitat.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditNepocitat.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditNepocitat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNepocitat.Properties.Caption = resources.GetString("BCheckEditNepocitat.Properties.Caption")
        Me.BCheckEditNepocitat.StyleController = Me.BLayoutControl1
        '
        'BCalcEditZakNah1Km
        '
        Me.BCalcEditZakNah1Km.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCalcEditZakNah1Km, "BCalcEditZakNah1Km")
        Me.BCalcEditZakNah1Km.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZakNah1Km.Name = "BCalcEditZakNah1Km"
        Me.BCalcEditZakNah1Km.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZakNah1Km.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZakNah1Km.Properties.Precision = 3
        Me.BCalcEditZakNah1Km.Properties.ReadOnly = True
        Me.BCalcEditZakNah1Km.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.BDateEditDatum.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
        Me.BDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum.Properties.NullDate = New Date(0)
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem22, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(853, 418)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem17, Me.LayoutControlItem9, Me.LayoutControlItem15, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 261)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(851, 117)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCalcEditNahrCestAdv
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(107, 32)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(298, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditZakNah1Km
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(369, 32)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonZNahrada1Km
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(369, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCalcEditNahrStratCasAdv
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(512, 32)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(333, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditKazPolhod
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(404, 32)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BSimpleButtonRezijnyPausal
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(809, 0)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BLookUpEditSadzbaDPHCest
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(107, 30)
        Me.LayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(20, 13)
        Me.LayoutControlItem23.TextToControlDistance = 5
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCalcEditNahrCestAdvSDph
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(107, 62)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(298, 30)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem24.TextToControlDistance = 5
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BLookUpEditSadzbaDPHCas
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(405, 62)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(107, 30)
        Me.LayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(20, 13)
        Me.LayoutControlItem25.TextToControlDistance = 5
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCalcEditNahrStratCasAdvSDph
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(512, 62)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(333, 30)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem26.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(405, 32)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(107, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 32)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(107, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BLinkLabelUloha
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 378)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(851, 38)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem7})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(851, 85)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(427, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXpcStupen
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(427, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(279, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(845, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditNepocitat
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(706, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(139, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup4.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem6, Me.EmptySpaceItem6, Me.LayoutControlItem13, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.EmptySpaceItem7})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 85)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(851, 87)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BGridLookUpEditXnoUkon
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(431, 32)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditPriemSpotreba
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(431, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(234, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(665, 32)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(180, 30)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditCenaPaliva
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(431, 32)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(234, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BLookUpEditSadzbaDPHPalivo
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(247, 32)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(184, 30)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem27.TextToControlDistance = 5
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BCalcEditCenaPalivaSDph
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(247, 30)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem28.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(665, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(180, 32)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup5.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem20, Me.LayoutControlItem3, Me.LayoutControlItem19, Me.LayoutControlItem4, Me.LayoutControlItem21, Me.EmptySpaceItem1, Me.LayoutControlItem14, Me.LayoutControlItem18})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 172)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(851, 89)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoNastupSC
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(364, 32)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(38, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BSimpleButtonZM
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(364, 0)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXpcUkoncenieSC
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(400, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(342, 32)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(45, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BSimpleButtonDM
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(742, 0)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditaSpet
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(778, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(67, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BSimpleButtonCesty
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(646, 32)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(199, 32)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(447, 32)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(199, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditPocZacKm
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(260, 32)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(187, 32)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCalcEditPocKm
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(260, 32)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'EditCestovnePravo
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditCestovnePravo"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditCenaPalivaSDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSadzbaDPHPalivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNahrStratCasAdvSDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSadzbaDPHCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNahrCestAdvSDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSadzbaDPHCest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocKm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNahrStratCasAdv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNahrCestAdv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKazPolhod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriemSpotreba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocZacKm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaPaliva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditaSpet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUkoncenieSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoNastupSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoUkon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStupen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepocitat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakNah1Km.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

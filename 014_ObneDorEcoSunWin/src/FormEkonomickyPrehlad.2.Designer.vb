Partial Class FormEkonomickyPrehlad
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    'Do not modify the contents of this method with the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEkonomickyPrehlad))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditTrzbaDnes = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditTrzbaMesiac = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMarzaDnes = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMarzaMesiac = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPohladavkyFA = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPohladavkyPoSplatnostiFA = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZavazkyFA = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZavazkyPoSplatnostiFA = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPokladne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditBanky = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDPH = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPercMarzeDnes = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPercMarzeMesiac = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPohladavkyIne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPohladavkyPoSplatnostiIne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPohladavkyPF = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPohladavkyPoSplatnostiPF = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZavazkyIne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZavazkyPoSplatnostiIne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZavazkyPF = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZavazkyPoSplatnostiPF = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMarzaDLPelmevex = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMarzaPokPelmevex = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpTrzba = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layTrzbaDnes = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layMarzaMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layTrzbaMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layMarzaDnes = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPercMarzeDnes = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layPercMarzeMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpPohladavkyZavazky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layPohladavkyCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPohladavkyFAPoSplatnosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layPohladavkyCelkom1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPohladavkyPoSplatnosti1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layPohladavkyCelkom2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPohladavkyPoSplatnosti2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layZavazkyCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZavazkyPoSplatnosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZavazkyCelkom1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layZavazkyPoSplatnosti1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layZavazkyCelkom2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZavazkyPoSplatnosti2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpPokladneBanky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layPokladne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layBanky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpDPH = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layDPH = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpPelmevex = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layMarzaDLPelmevex = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layMarzaPokPelmevex = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BarButtonItemRefresh = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditTrzbaDnes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTrzbaMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMarzaDnes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMarzaMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPohladavkyFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPohladavkyPoSplatnostiFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZavazkyFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZavazkyPoSplatnostiFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPokladne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditBanky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercMarzeDnes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercMarzeMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPohladavkyIne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPohladavkyPoSplatnostiIne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPohladavkyPF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPohladavkyPoSplatnostiPF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZavazkyIne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZavazkyPoSplatnostiIne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZavazkyPF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZavazkyPoSplatnostiPF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMarzaDLPelmevex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMarzaPokPelmevex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTrzba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTrzbaDnes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMarzaMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTrzbaMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMarzaDnes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPercMarzeDnes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPercMarzeMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPohladavkyZavazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPohladavkyCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPohladavkyFAPoSplatnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPohladavkyCelkom1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPohladavkyPoSplatnosti1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPohladavkyCelkom2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPohladavkyPoSplatnosti2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZavazkyCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZavazkyPoSplatnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZavazkyCelkom1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZavazkyPoSplatnosti1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZavazkyCelkom2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZavazkyPoSplatnosti2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPokladneBanky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPokladne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBanky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPelmevex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMarzaDLPelmevex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMarzaPokPelmevex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarManagerEdit
        '
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemRefresh})
        Me.BarManagerEdit.MaxItemId = 20
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRefresh)})
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), Integer), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTrzbaDnes)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTrzbaMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMarzaDnes)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMarzaMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPohladavkyFA)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPohladavkyPoSplatnostiFA)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZavazkyFA)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZavazkyPoSplatnostiFA)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPokladne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditBanky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercMarzeDnes)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercMarzeMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPohladavkyIne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPohladavkyPoSplatnostiIne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPohladavkyPF)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPohladavkyPoSplatnostiPF)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZavazkyIne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZavazkyPoSplatnostiIne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZavazkyPF)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZavazkyPoSplatnostiPF)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMarzaDLPelmevex)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMarzaPokPelmevex)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(763, 457, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditTrzbaDnes
        '
        Me.BCalcEditTrzbaDnes.EnterIndex = 0
        Me.BCalcEditTrzbaDnes.EnterStop = False
        Me.BCalcEditTrzbaDnes.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditTrzbaDnes, "BCalcEditTrzbaDnes")
        Me.BCalcEditTrzbaDnes.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTrzbaDnes.Name = "BCalcEditTrzbaDnes"
        Me.BCalcEditTrzbaDnes.NemenitDisabledColor = True
        Me.BCalcEditTrzbaDnes.NezobrazovatKalkulacku = True
        Me.BCalcEditTrzbaDnes.NezobrazovatNulu = False
        Me.BCalcEditTrzbaDnes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditTrzbaDnes.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditTrzbaDnes.Properties.DisplayFormat.FormatString = "# ##0.00"
        Me.BCalcEditTrzbaDnes.Properties.EditFormat.FormatString = """# ##0.00"""
        Me.BCalcEditTrzbaDnes.Properties.ReadOnly = True
        Me.BCalcEditTrzbaDnes.StyleController = Me.BLayoutControl1
        Me.BCalcEditTrzbaDnes.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditTrzbaMesiac
        '
        Me.BCalcEditTrzbaMesiac.EnterIndex = 0
        Me.BCalcEditTrzbaMesiac.EnterStop = False
        Me.BCalcEditTrzbaMesiac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditTrzbaMesiac, "BCalcEditTrzbaMesiac")
        Me.BCalcEditTrzbaMesiac.Name = "BCalcEditTrzbaMesiac"
        Me.BCalcEditTrzbaMesiac.NemenitDisabledColor = True
        Me.BCalcEditTrzbaMesiac.NezobrazovatKalkulacku = True
        Me.BCalcEditTrzbaMesiac.NezobrazovatNulu = False
        Me.BCalcEditTrzbaMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditTrzbaMesiac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditTrzbaMesiac.Properties.ReadOnly = True
        Me.BCalcEditTrzbaMesiac.StyleController = Me.BLayoutControl1
        Me.BCalcEditTrzbaMesiac.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMarzaDnes
        '
        Me.BCalcEditMarzaDnes.EnterIndex = 0
        Me.BCalcEditMarzaDnes.EnterStop = False
        Me.BCalcEditMarzaDnes.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMarzaDnes, "BCalcEditMarzaDnes")
        Me.BCalcEditMarzaDnes.Name = "BCalcEditMarzaDnes"
        Me.BCalcEditMarzaDnes.NemenitDisabledColor = True
        Me.BCalcEditMarzaDnes.NezobrazovatKalkulacku = True
        Me.BCalcEditMarzaDnes.NezobrazovatNulu = False
        Me.BCalcEditMarzaDnes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMarzaDnes.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMarzaDnes.Properties.ReadOnly = True
        Me.BCalcEditMarzaDnes.StyleController = Me.BLayoutControl1
        Me.BCalcEditMarzaDnes.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMarzaMesiac
        '
        Me.BCalcEditMarzaMesiac.EnterIndex = 0
        Me.BCalcEditMarzaMesiac.EnterStop = False
        Me.BCalcEditMarzaMesiac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMarzaMesiac, "BCalcEditMarzaMesiac")
        Me.BCalcEditMarzaMesiac.Name = "BCalcEditMarzaMesiac"
        Me.BCalcEditMarzaMesiac.NemenitDisabledColor = True
        Me.BCalcEditMarzaMesiac.NezobrazovatKalkulacku = True
        Me.BCalcEditMarzaMesiac.NezobrazovatNulu = False
        Me.BCalcEditMarzaMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMarzaMesiac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMarzaMesiac.Properties.ReadOnly = True
        Me.BCalcEditMarzaMesiac.StyleController = Me.BLayoutControl1
        Me.BCalcEditMarzaMesiac.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPohladavkyFA
        '
        Me.BCalcEditPohladavkyFA.EnterIndex = 0
        Me.BCalcEditPohladavkyFA.EnterStop = False
        Me.BCalcEditPohladavkyFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPohladavkyFA, "BCalcEditPohladavkyFA")
        Me.BCalcEditPohladavkyFA.Name = "BCalcEditPohladavkyFA"
        Me.BCalcEditPohladavkyFA.NemenitDisabledColor = True
        Me.BCalcEditPohladavkyFA.NezobrazovatKalkulacku = True
        Me.BCalcEditPohladavkyFA.NezobrazovatNulu = False
        Me.BCalcEditPohladavkyFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPohladavkyFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPohladavkyFA.Properties.ReadOnly = True
        Me.BCalcEditPohladavkyFA.StyleController = Me.BLayoutControl1
        Me.BCalcEditPohladavkyFA.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPohladavkyPoSplatnostiFA
        '
        Me.BCalcEditPohladavkyPoSplatnostiFA.EnterIndex = 0
        Me.BCalcEditPohladavkyPoSplatnostiFA.EnterStop = False
        Me.BCalcEditPohladavkyPoSplatnostiFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPohladavkyPoSplatnostiFA, "BCalcEditPohladavkyPoSplatnostiFA")
        Me.BCalcEditPohladavkyPoSplatnostiFA.Name = "BCalcEditPohladavkyPoSplatnostiFA"
        Me.BCalcEditPohladavkyPoSplatnostiFA.NemenitDisabledColor = True
        Me.BCalcEditPohladavkyPoSplatnostiFA.NezobrazovatKalkulacku = True
        Me.BCalcEditPohladavkyPoSplatnostiFA.NezobrazovatNulu = False
        Me.BCalcEditPohladavkyPoSplatnostiFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPohladavkyPoSplatnostiFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPohladavkyPoSplatnostiFA.Properties.ReadOnly = True
        Me.BCalcEditPohladavkyPoSplatnostiFA.StyleController = Me.BLayoutControl1
        Me.BCalcEditPohladavkyPoSplatnostiFA.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZavazkyFA
        '
        Me.BCalcEditZavazkyFA.EnterIndex = 0
        Me.BCalcEditZavazkyFA.EnterStop = False
        Me.BCalcEditZavazkyFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZavazkyFA, "BCalcEditZavazkyFA")
        Me.BCalcEditZavazkyFA.Name = "BCalcEditZavazkyFA"
        Me.BCalcEditZavazkyFA.NemenitDisabledColor = True
        Me.BCalcEditZavazkyFA.NezobrazovatKalkulacku = True
        Me.BCalcEditZavazkyFA.NezobrazovatNulu = False
        Me.BCalcEditZavazkyFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZavazkyFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZavazkyFA.Properties.ReadOnly = True
        Me.BCalcEditZavazkyFA.StyleController = Me.BLayoutControl1
        Me.BCalcEditZavazkyFA.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZavazkyPoSplatnostiFA
        '
        Me.BCalcEditZavazkyPoSplatnostiFA.EnterIndex = 0
        Me.BCalcEditZavazkyPoSplatnostiFA.EnterStop = False
        Me.BCalcEditZavazkyPoSplatnostiFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZavazkyPoSplatnostiFA, "BCalcEditZavazkyPoSplatnostiFA")
        Me.BCalcEditZavazkyPoSplatnostiFA.Name = "BCalcEditZavazkyPoSplatnostiFA"
        Me.BCalcEditZavazkyPoSplatnostiFA.NemenitDisabledColor = True
        Me.BCalcEditZavazkyPoSplatnostiFA.NezobrazovatKalkulacku = True
        Me.BCalcEditZavazkyPoSplatnostiFA.NezobrazovatNulu = False
        Me.BCalcEditZavazkyPoSplatnostiFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZavazkyPoSplatnostiFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZavazkyPoSplatnostiFA.Properties.ReadOnly = True
        Me.BCalcEditZavazkyPoSplatnostiFA.StyleController = Me.BLayoutControl1
        Me.BCalcEditZavazkyPoSplatnostiFA.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPokladne
        '
        Me.BCalcEditPokladne.EnterIndex = 0
        Me.BCalcEditPokladne.EnterStop = False
        Me.BCalcEditPokladne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPokladne, "BCalcEditPokladne")
        Me.BCalcEditPokladne.Name = "BCalcEditPokladne"
        Me.BCalcEditPokladne.NemenitDisabledColor = True
        Me.BCalcEditPokladne.NezobrazovatKalkulacku = True
        Me.BCalcEditPokladne.NezobrazovatNulu = False
        Me.BCalcEditPokladne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPokladne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPokladne.Properties.ReadOnly = True
        Me.BCalcEditPokladne.StyleController = Me.BLayoutControl1
        Me.BCalcEditPokladne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditBanky
        '
        Me.BCalcEditBanky.EnterIndex = 0
        Me.BCalcEditBanky.EnterStop = False
        Me.BCalcEditBanky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditBanky, "BCalcEditBanky")
        Me.BCalcEditBanky.Name = "BCalcEditBanky"
        Me.BCalcEditBanky.NemenitDisabledColor = True
        Me.BCalcEditBanky.NezobrazovatKalkulacku = True
        Me.BCalcEditBanky.NezobrazovatNulu = False
        Me.BCalcEditBanky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditBanky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditBanky.Properties.ReadOnly = True
        Me.BCalcEditBanky.StyleController = Me.BLayoutControl1
        Me.BCalcEditBanky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDPH
        '
        Me.BCalcEditDPH.EnterIndex = 0
        Me.BCalcEditDPH.EnterStop = False
        Me.BCalcEditDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDPH, "BCalcEditDPH")
        Me.BCalcEditDPH.Name = "BCalcEditDPH"
        Me.BCalcEditDPH.NemenitDisabledColor = True
        Me.BCalcEditDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditDPH.NezobrazovatNulu = False
        Me.BCalcEditDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDPH.Properties.ReadOnly = True
        Me.BCalcEditDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPercMarzeDnes
        '
        Me.BCalcEditPercMarzeDnes.EnterIndex = 0
        Me.BCalcEditPercMarzeDnes.EnterStop = False
        Me.BCalcEditPercMarzeDnes.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercMarzeDnes, "BCalcEditPercMarzeDnes")
        Me.BCalcEditPercMarzeDnes.Name = "BCalcEditPercMarzeDnes"
        Me.BCalcEditPercMarzeDnes.NemenitDisabledColor = True
        Me.BCalcEditPercMarzeDnes.NezobrazovatKalkulacku = True
        Me.BCalcEditPercMarzeDnes.NezobrazovatNulu = False
        Me.BCalcEditPercMarzeDnes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercMarzeDnes.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercMarzeDnes.Properties.DisplayFormat.FormatString = "# ##0.00"
        Me.BCalcEditPercMarzeDnes.Properties.EditFormat.FormatString = """# ##0.00"""
        Me.BCalcEditPercMarzeDnes.Properties.ReadOnly = True
        Me.BCalcEditPercMarzeDnes.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercMarzeDnes.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPercMarzeMesiac
        '
        Me.BCalcEditPercMarzeMesiac.EnterIndex = 0
        Me.BCalcEditPercMarzeMesiac.EnterStop = False
        Me.BCalcEditPercMarzeMesiac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercMarzeMesiac, "BCalcEditPercMarzeMesiac")
        Me.BCalcEditPercMarzeMesiac.Name = "BCalcEditPercMarzeMesiac"
        Me.BCalcEditPercMarzeMesiac.NemenitDisabledColor = True
        Me.BCalcEditPercMarzeMesiac.NezobrazovatKalkulacku = True
        Me.BCalcEditPercMarzeMesiac.NezobrazovatNulu = False
        Me.BCalcEditPercMarzeMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercMarzeMesiac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercMarzeMesiac.Properties.DisplayFormat.FormatString = "# ##0.00"
        Me.BCalcEditPercMarzeMesiac.Properties.EditFormat.FormatString = """# ##0.00"""
        Me.BCalcEditPercMarzeMesiac.Properties.ReadOnly = True
        Me.BCalcEditPercMarzeMesiac.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercMarzeMesiac.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPohladavkyIne
        '
        Me.BCalcEditPohladavkyIne.EnterIndex = 0
        Me.BCalcEditPohladavkyIne.EnterStop = False
        Me.BCalcEditPohladavkyIne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPohladavkyIne, "BCalcEditPohladavkyIne")
        Me.BCalcEditPohladavkyIne.Name = "BCalcEditPohladavkyIne"
        Me.BCalcEditPohladavkyIne.NemenitDisabledColor = True
        Me.BCalcEditPohladavkyIne.NezobrazovatKalkulacku = True
        Me.BCalcEditPohladavkyIne.NezobrazovatNulu = False
        Me.BCalcEditPohladavkyIne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPohladavkyIne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPohladavkyIne.Properties.ReadOnly = True
        Me.BCalcEditPohladavkyIne.StyleController = Me.BLayoutControl1
        Me.BCalcEditPohladavkyIne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPohladavkyPoSplatnostiIne
        '
        Me.BCalcEditPohladavkyPoSplatnostiIne.EnterIndex = 0
        Me.BCalcEditPohladavkyPoSplatnostiIne.EnterStop = False
        Me.BCalcEditPohladavkyPoSplatnostiIne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPohladavkyPoSplatnostiIne, "BCalcEditPohladavkyPoSplatnostiIne")
        Me.BCalcEditPohladavkyPoSplatnostiIne.Name = "BCalcEditPohladavkyPoSplatnostiIne"
        Me.BCalcEditPohladavkyPoSplatnostiIne.NemenitDisabledColor = True
        Me.BCalcEditPohladavkyPoSplatnostiIne.NezobrazovatKalkulacku = True
        Me.BCalcEditPohladavkyPoSplatnostiIne.NezobrazovatNulu = False
        Me.BCalcEditPohladavkyPoSplatnostiIne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPohladavkyPoSplatnostiIne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPohladavkyPoSplatnostiIne.Properties.ReadOnly = True
        Me.BCalcEditPohladavkyPoSplatnostiIne.StyleController = Me.BLayoutControl1
        Me.BCalcEditPohladavkyPoSplatnostiIne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPohladavkyPF
        '
        Me.BCalcEditPohladavkyPF.EnterIndex = 0
        Me.BCalcEditPohladavkyPF.EnterStop = False
        Me.BCalcEditPohladavkyPF.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPohladavkyPF, "BCalcEditPohladavkyPF")
        Me.BCalcEditPohladavkyPF.Name = "BCalcEditPohladavkyPF"
        Me.BCalcEditPohladavkyPF.NemenitDisabledColor = True
        Me.BCalcEditPohladavkyPF.NezobrazovatKalkulacku = True
        Me.BCalcEditPohladavkyPF.NezobrazovatNulu = False
        Me.BCalcEditPohladavkyPF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPohladavkyPF.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPohladavkyPF.Properties.ReadOnly = True
        Me.BCalcEditPohladavkyPF.StyleController = Me.BLayoutControl1
        Me.BCalcEditPohladavkyPF.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPohladavkyPoSplatnostiPF
        '
        Me.BCalcEditPohladavkyPoSplatnostiPF.EnterIndex = 0
        Me.BCalcEditPohladavkyPoSplatnostiPF.EnterStop = False
        Me.BCalcEditPohladavkyPoSplatnostiPF.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPohladavkyPoSplatnostiPF, "BCalcEditPohladavkyPoSplatnostiPF")
        Me.BCalcEditPohladavkyPoSplatnostiPF.Name = "BCalcEditPohladavkyPoSplatnostiPF"
        Me.BCalcEditPohladavkyPoSplatnostiPF.NemenitDisabledColor = True
        Me.BCalcEditPohladavkyPoSplatnostiPF.NezobrazovatKalkulacku = True
        Me.BCalcEditPohladavkyPoSplatnostiPF.NezobrazovatNulu = False
        Me.BCalcEditPohladavkyPoSplatnostiPF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPohladavkyPoSplatnostiPF.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPohladavkyPoSplatnostiPF.Properties.ReadOnly = True
        Me.BCalcEditPohladavkyPoSplatnostiPF.StyleController = Me.BLayoutControl1
        Me.BCalcEditPohladavkyPoSplatnostiPF.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZavazkyIne
        '
        Me.BCalcEditZavazkyIne.EnterIndex = 0
        Me.BCalcEditZavazkyIne.EnterStop = False
        Me.BCalcEditZavazkyIne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZavazkyIne, "BCalcEditZavazkyIne")
        Me.BCalcEditZavazkyIne.Name = "BCalcEditZavazkyIne"
        Me.BCalcEditZavazkyIne.NemenitDisabledColor = True
        Me.BCalcEditZavazkyIne.NezobrazovatKalkulacku = True
        Me.BCalcEditZavazkyIne.NezobrazovatNulu = False
        Me.BCalcEditZavazkyIne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZavazkyIne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZavazkyIne.Properties.ReadOnly = True
        Me.BCalcEditZavazkyIne.StyleController = Me.BLayoutControl1
        Me.BCalcEditZavazkyIne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZavazkyPoSplatnostiIne
        '
        Me.BCalcEditZavazkyPoSplatnostiIne.EnterIndex = 0
        Me.BCalcEditZavazkyPoSplatnostiIne.EnterStop = False
        Me.BCalcEditZavazkyPoSplatnostiIne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZavazkyPoSplatnostiIne, "BCalcEditZavazkyPoSplatnostiIne")
        Me.BCalcEditZavazkyPoSplatnostiIne.Name = "BCalcEditZavazkyPoSplatnostiIne"
        Me.BCalcEditZavazkyPoSplatnostiIne.NemenitDisabledColor = True
        Me.BCalcEditZavazkyPoSplatnostiIne.NezobrazovatKalkulacku = True
        Me.BCalcEditZavazkyPoSplatnostiIne.NezobrazovatNulu = False
        Me.BCalcEditZavazkyPoSplatnostiIne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZavazkyPoSplatnostiIne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZavazkyPoSplatnostiIne.Properties.ReadOnly = True
        Me.BCalcEditZavazkyPoSplatnostiIne.StyleController = Me.BLayoutControl1
        Me.BCalcEditZavazkyPoSplatnostiIne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZavazkyPF
        '
        Me.BCalcEditZavazkyPF.EnterIndex = 0
        Me.BCalcEditZavazkyPF.EnterStop = False
        Me.BCalcEditZavazkyPF.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZavazkyPF, "BCalcEditZavazkyPF")
        Me.BCalcEditZavazkyPF.Name = "BCalcEditZavazkyPF"
        Me.BCalcEditZavazkyPF.NemenitDisabledColor = True
        Me.BCalcEditZavazkyPF.NezobrazovatKalkulacku = True
        Me.BCalcEditZavazkyPF.NezobrazovatNulu = False
        Me.BCalcEditZavazkyPF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZavazkyPF.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZavazkyPF.Properties.ReadOnly = True
        Me.BCalcEditZavazkyPF.StyleController = Me.BLayoutControl1
        Me.BCalcEditZavazkyPF.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZavazkyPoSplatnostiPF
        '
        Me.BCalcEditZavazkyPoSplatnostiPF.EnterIndex = 0
        Me.BCalcEditZavazkyPoSplatnostiPF.EnterStop = False
        Me.BCalcEditZavazkyPoSplatnostiPF.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZavazkyPoSplatnostiPF, "BCalcEditZavazkyPoSplatnostiPF")
        Me.BCalcEditZavazkyPoSplatnostiPF.Name = "BCalcEditZavazkyPoSplatnostiPF"
        Me.BCalcEditZavazkyPoSplatnostiPF.NemenitDisabledColor = True
        Me.BCalcEditZavazkyPoSplatnostiPF.NezobrazovatKalkulacku = True
        Me.BCalcEditZavazkyPoSplatnostiPF.NezobrazovatNulu = False
        Me.BCalcEditZavazkyPoSplatnostiPF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZavazkyPoSplatnostiPF.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZavazkyPoSplatnostiPF.Properties.ReadOnly = True
        Me.BCalcEditZavazkyPoSplatnostiPF.StyleController = Me.BLayoutControl1
        Me.BCalcEditZavazkyPoSplatnostiPF.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMarzaDLPelmevex
        '
        Me.BCalcEditMarzaDLPelmevex.EnterIndex = 0
        Me.BCalcEditMarzaDLPelmevex.EnterStop = False
        Me.BCalcEditMarzaDLPelmevex.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMarzaDLPelmevex, "BCalcEditMarzaDLPelmevex")
        Me.BCalcEditMarzaDLPelmevex.Name = "BCalcEditMarzaDLPelmevex"
        Me.BCalcEditMarzaDLPelmevex.NemenitDisabledColor = True
        Me.BCalcEditMarzaDLPelmevex.NezobrazovatKalkulacku = True
        Me.BCalcEditMarzaDLPelmevex.NezobrazovatNulu = False
        Me.BCalcEditMarzaDLPelmevex.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMarzaDLPelmevex.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMarzaDLPelmevex.Properties.DisplayFormat.FormatString = "# ##0.00"
        Me.BCalcEditMarzaDLPelmevex.Properties.EditFormat.FormatString = """# ##0.00"""
        Me.BCalcEditMarzaDLPelmevex.Properties.ReadOnly = True
        Me.BCalcEditMarzaDLPelmevex.StyleController = Me.BLayoutControl1
        Me.BCalcEditMarzaDLPelmevex.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMarzaPokPelmevex
        '
        Me.BCalcEditMarzaPokPelmevex.EnterIndex = 0
        Me.BCalcEditMarzaPokPelmevex.EnterStop = False
        Me.BCalcEditMarzaPokPelmevex.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMarzaPokPelmevex, "BCalcEditMarzaPokPelmevex")
        Me.BCalcEditMarzaPokPelmevex.Name = "BCalcEditMarzaPokPelmevex"
        Me.BCalcEditMarzaPokPelmevex.NemenitDisabledColor = True
        Me.BCalcEditMarzaPokPelmevex.NezobrazovatKalkulacku = True
        Me.BCalcEditMarzaPokPelmevex.NezobrazovatNulu = False
        Me.BCalcEditMarzaPokPelmevex.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMarzaPokPelmevex.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMarzaPokPelmevex.Properties.DisplayFormat.FormatString = "# ##0.00"
        Me.BCalcEditMarzaPokPelmevex.Properties.EditFormat.FormatString = """# ##0.00"""
        Me.BCalcEditMarzaPokPelmevex.Properties.ReadOnly = True
        Me.BCalcEditMarzaPokPelmevex.StyleController = Me.BLayoutControl1
        Me.BCalcEditMarzaPokPelmevex.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.grpTrzba, Me.grpPohladavkyZavazky, Me.BLayoutControlGroup1, Me.grpPokladneBanky, Me.grpDPH, Me.EmptySpaceItem12, Me.EmptySpaceItem13, Me.grpPelmevex})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1344, 452)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 278)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1324, 154)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpTrzba
        '
        Me.grpTrzba.CaptionImageOptions.Image = My.Resources.Resources.faktury
        Me.grpTrzba.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.grpTrzba.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layTrzbaDnes, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.layMarzaMesiac, Me.EmptySpaceItem5, Me.layTrzbaMesiac, Me.layMarzaDnes, Me.layPercMarzeDnes, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.layPercMarzeMesiac})
        Me.grpTrzba.Location = New System.Drawing.Point(0, 0)
        Me.grpTrzba.Name = "grpTrzba"
        Me.grpTrzba.Size = New System.Drawing.Size(382, 139)
        resources.ApplyResources(Me.grpTrzba, "grpTrzba")
        '
        'layTrzbaDnes
        '
        Me.layTrzbaDnes.Control = Me.BCalcEditTrzbaDnes
        resources.ApplyResources(Me.layTrzbaDnes, "layTrzbaDnes")
        Me.layTrzbaDnes.Location = New System.Drawing.Point(0, 0)
        Me.layTrzbaDnes.MaxSize = New System.Drawing.Size(139, 42)
        Me.layTrzbaDnes.MinSize = New System.Drawing.Size(139, 42)
        Me.layTrzbaDnes.Name = "layTrzbaDnes"
        Me.layTrzbaDnes.Size = New System.Drawing.Size(139, 42)
        Me.layTrzbaDnes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layTrzbaDnes.TextLocation = DevExpress.Utils.Locations.Top
        Me.layTrzbaDnes.TextSize = New System.Drawing.Size(127, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(139, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 94)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 42)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(139, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'layMarzaMesiac
        '
        Me.layMarzaMesiac.Control = Me.BCalcEditMarzaMesiac
        resources.ApplyResources(Me.layMarzaMesiac, "layMarzaMesiac")
        Me.layMarzaMesiac.Location = New System.Drawing.Point(149, 52)
        Me.layMarzaMesiac.MaxSize = New System.Drawing.Size(139, 42)
        Me.layMarzaMesiac.MinSize = New System.Drawing.Size(139, 42)
        Me.layMarzaMesiac.Name = "layMarzaMesiac"
        Me.layMarzaMesiac.Size = New System.Drawing.Size(139, 42)
        Me.layMarzaMesiac.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layMarzaMesiac.TextLocation = DevExpress.Utils.Locations.Top
        Me.layMarzaMesiac.TextSize = New System.Drawing.Size(127, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(149, 42)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(139, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'layTrzbaMesiac
        '
        Me.layTrzbaMesiac.Control = Me.BCalcEditTrzbaMesiac
        resources.ApplyResources(Me.layTrzbaMesiac, "layTrzbaMesiac")
        Me.layTrzbaMesiac.Location = New System.Drawing.Point(0, 52)
        Me.layTrzbaMesiac.MaxSize = New System.Drawing.Size(139, 42)
        Me.layTrzbaMesiac.MinSize = New System.Drawing.Size(139, 42)
        Me.layTrzbaMesiac.Name = "layTrzbaMesiac"
        Me.layTrzbaMesiac.Size = New System.Drawing.Size(139, 42)
        Me.layTrzbaMesiac.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layTrzbaMesiac.TextLocation = DevExpress.Utils.Locations.Top
        Me.layTrzbaMesiac.TextSize = New System.Drawing.Size(127, 13)
        '
        'layMarzaDnes
        '
        Me.layMarzaDnes.Control = Me.BCalcEditMarzaDnes
        resources.ApplyResources(Me.layMarzaDnes, "layMarzaDnes")
        Me.layMarzaDnes.Location = New System.Drawing.Point(149, 0)
        Me.layMarzaDnes.MaxSize = New System.Drawing.Size(139, 42)
        Me.layMarzaDnes.MinSize = New System.Drawing.Size(139, 42)
        Me.layMarzaDnes.Name = "layMarzaDnes"
        Me.layMarzaDnes.Size = New System.Drawing.Size(139, 42)
        Me.layMarzaDnes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layMarzaDnes.TextLocation = DevExpress.Utils.Locations.Top
        Me.layMarzaDnes.TextSize = New System.Drawing.Size(127, 13)
        '
        'layPercMarzeDnes
        '
        Me.layPercMarzeDnes.Control = Me.BCalcEditPercMarzeDnes
        resources.ApplyResources(Me.layPercMarzeDnes, "layPercMarzeDnes")
        Me.layPercMarzeDnes.Location = New System.Drawing.Point(298, 0)
        Me.layPercMarzeDnes.MaxSize = New System.Drawing.Size(60, 42)
        Me.layPercMarzeDnes.MinSize = New System.Drawing.Size(60, 42)
        Me.layPercMarzeDnes.Name = "layPercMarzeDnes"
        Me.layPercMarzeDnes.Size = New System.Drawing.Size(60, 42)
        Me.layPercMarzeDnes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPercMarzeDnes.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layPercMarzeDnes.TextLocation = DevExpress.Utils.Locations.Top
        Me.layPercMarzeDnes.TextSize = New System.Drawing.Size(50, 13)
        Me.layPercMarzeDnes.TextToControlDistance = 5
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(288, 0)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 94)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(298, 42)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(60, 10)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'layPercMarzeMesiac
        '
        Me.layPercMarzeMesiac.Control = Me.BCalcEditPercMarzeMesiac
        resources.ApplyResources(Me.layPercMarzeMesiac, "layPercMarzeMesiac")
        Me.layPercMarzeMesiac.Location = New System.Drawing.Point(298, 52)
        Me.layPercMarzeMesiac.MaxSize = New System.Drawing.Size(60, 42)
        Me.layPercMarzeMesiac.MinSize = New System.Drawing.Size(60, 42)
        Me.layPercMarzeMesiac.Name = "layPercMarzeMesiac"
        Me.layPercMarzeMesiac.Size = New System.Drawing.Size(60, 42)
        Me.layPercMarzeMesiac.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPercMarzeMesiac.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layPercMarzeMesiac.TextLocation = DevExpress.Utils.Locations.Top
        Me.layPercMarzeMesiac.TextSize = New System.Drawing.Size(50, 13)
        Me.layPercMarzeMesiac.TextToControlDistance = 5
        '
        'grpPohladavkyZavazky
        '
        Me.grpPohladavkyZavazky.CaptionImageOptions.Image = My.Resources.Resources.saldokonto
        Me.grpPohladavkyZavazky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layPohladavkyCelkom, Me.layPohladavkyFAPoSplatnosti, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.layPohladavkyCelkom1, Me.layPohladavkyPoSplatnosti1, Me.EmptySpaceItem14, Me.layPohladavkyCelkom2, Me.layPohladavkyPoSplatnosti2, Me.EmptySpaceItem15})
        Me.grpPohladavkyZavazky.Location = New System.Drawing.Point(382, 0)
        Me.grpPohladavkyZavazky.Name = "grpPohladavkyZavazky"
        Me.grpPohladavkyZavazky.Size = New System.Drawing.Size(461, 139)
        resources.ApplyResources(Me.grpPohladavkyZavazky, "grpPohladavkyZavazky")
        '
        'layPohladavkyCelkom
        '
        Me.layPohladavkyCelkom.Control = Me.BCalcEditPohladavkyFA
        resources.ApplyResources(Me.layPohladavkyCelkom, "layPohladavkyCelkom")
        Me.layPohladavkyCelkom.Location = New System.Drawing.Point(0, 0)
        Me.layPohladavkyCelkom.MaxSize = New System.Drawing.Size(139, 42)
        Me.layPohladavkyCelkom.MinSize = New System.Drawing.Size(139, 42)
        Me.layPohladavkyCelkom.Name = "layPohladavkyCelkom"
        Me.layPohladavkyCelkom.Size = New System.Drawing.Size(139, 42)
        Me.layPohladavkyCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPohladavkyCelkom.TextLocation = DevExpress.Utils.Locations.Top
        Me.layPohladavkyCelkom.TextSize = New System.Drawing.Size(127, 13)
        '
        'layPohladavkyFAPoSplatnosti
        '
        Me.layPohladavkyFAPoSplatnosti.Control = Me.BCalcEditPohladavkyPoSplatnostiFA
        resources.ApplyResources(Me.layPohladavkyFAPoSplatnosti, "layPohladavkyFAPoSplatnosti")
        Me.layPohladavkyFAPoSplatnosti.Location = New System.Drawing.Point(0, 52)
        Me.layPohladavkyFAPoSplatnosti.MaxSize = New System.Drawing.Size(139, 42)
        Me.layPohladavkyFAPoSplatnosti.MinSize = New System.Drawing.Size(139, 42)
        Me.layPohladavkyFAPoSplatnosti.Name = "layPohladavkyFAPoSplatnosti"
        Me.layPohladavkyFAPoSplatnosti.Size = New System.Drawing.Size(139, 42)
        Me.layPohladavkyFAPoSplatnosti.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPohladavkyFAPoSplatnosti.TextLocation = DevExpress.Utils.Locations.Top
        Me.layPohladavkyFAPoSplatnosti.TextSize = New System.Drawing.Size(127, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 42)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(139, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(139, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 94)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(149, 42)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(139, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'layPohladavkyCelkom1
        '
        Me.layPohladavkyCelkom1.Control = Me.BCalcEditPohladavkyIne
        resources.ApplyResources(Me.layPohladavkyCelkom1, "layPohladavkyCelkom1")
        Me.layPohladavkyCelkom1.Location = New System.Drawing.Point(149, 0)
        Me.layPohladavkyCelkom1.MaxSize = New System.Drawing.Size(139, 42)
        Me.layPohladavkyCelkom1.MinSize = New System.Drawing.Size(139, 42)
        Me.layPohladavkyCelkom1.Name = "layPohladavkyCelkom1"
        Me.layPohladavkyCelkom1.Size = New System.Drawing.Size(139, 42)
        Me.layPohladavkyCelkom1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPohladavkyCelkom1.TextLocation = DevExpress.Utils.Locations.Top
        Me.layPohladavkyCelkom1.TextSize = New System.Drawing.Size(127, 13)
        '
        'layPohladavkyPoSplatnosti1
        '
        Me.layPohladavkyPoSplatnosti1.Control = Me.BCalcEditPohladavkyPoSplatnostiIne
        resources.ApplyResources(Me.layPohladavkyPoSplatnosti1, "layPohladavkyPoSplatnosti1")
        Me.layPohladavkyPoSplatnosti1.Location = New System.Drawing.Point(149, 52)
        Me.layPohladavkyPoSplatnosti1.MaxSize = New System.Drawing.Size(139, 42)
        Me.layPohladavkyPoSplatnosti1.MinSize = New System.Drawing.Size(139, 42)
        Me.layPohladavkyPoSplatnosti1.Name = "layPohladavkyPoSplatnosti1"
        Me.layPohladavkyPoSplatnosti1.Size = New System.Drawing.Size(139, 42)
        Me.layPohladavkyPoSplatnosti1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPohladavkyPoSplatnosti1.TextLocation = DevExpress.Utils.Locations.Top
        Me.layPohladavkyPoSplatnosti1.TextSize = New System.Drawing.Size(127, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(288, 0)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 94)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'layPohladavkyCelkom2
        '
        Me.layPohladavkyCelkom2.Control = Me.BCalcEditPohladavkyPF
        resources.ApplyResources(Me.layPohladavkyCelkom2, "layPohladavkyCelkom2")
        Me.layPohladavkyCelkom2.Location = New System.Drawing.Point(298, 0)
        Me.layPohladavkyCelkom2.MaxSize = New System.Drawing.Size(139, 42)
        Me.layPohladavkyCelkom2.MinSize = New System.Drawing.Size(139, 42)
        Me.layPohladavkyCelkom2.Name = "layPohladavkyCelkom2"
        Me.layPohladavkyCelkom2.Size = New System.Drawing.Size(139, 42)
        Me.layPohladavkyCelkom2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPohladavkyCelkom2.TextLocation = DevExpress.Utils.Locations.Top
        Me.layPohladavkyCelkom2.TextSize = New System.Drawing.Size(127, 13)
        '
        'layPohladavkyPoSplatnosti2
        '
        Me.layPohladavkyPoSplatnosti2.Control = Me.BCalcEditPohladavkyPoSplatnostiPF
        resources.ApplyResources(Me.layPohladavkyPoSplatnosti2, "layPohladavkyPoSplatnosti2")
        Me.layPohladavkyPoSplatnosti2.Location = New System.Drawing.Point(298, 52)
        Me.layPohladavkyPoSplatnosti2.MaxSize = New System.Drawing.Size(139, 42)
        Me.layPohladavkyPoSplatnosti2.MinSize = New System.Drawing.Size(139, 42)
        Me.layPohladavkyPoSplatnosti2.Name = "layPohladavkyPoSplatnosti2"
        Me.layPohladavkyPoSplatnosti2.Size = New System.Drawing.Size(139, 42)
        Me.layPohladavkyPoSplatnosti2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPohladavkyPoSplatnosti2.TextLocation = DevExpress.Utils.Locations.Top
        Me.layPohladavkyPoSplatnosti2.TextSize = New System.Drawing.Size(127, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(298, 42)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(139, 10)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.CaptionImageOptions.Image = My.Resources.Resources.saldokonto
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem9, Me.layZavazkyCelkom, Me.layZavazkyPoSplatnosti, Me.layZavazkyCelkom1, Me.EmptySpaceItem16, Me.EmptySpaceItem17, Me.layZavazkyPoSplatnosti1, Me.EmptySpaceItem18, Me.layZavazkyCelkom2, Me.layZavazkyPoSplatnosti2, Me.EmptySpaceItem19})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(843, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(461, 139)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 42)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(139, 10)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'layZavazkyCelkom
        '
        Me.layZavazkyCelkom.Control = Me.BCalcEditZavazkyFA
        resources.ApplyResources(Me.layZavazkyCelkom, "layZavazkyCelkom")
        Me.layZavazkyCelkom.Location = New System.Drawing.Point(0, 0)
        Me.layZavazkyCelkom.MaxSize = New System.Drawing.Size(139, 42)
        Me.layZavazkyCelkom.MinSize = New System.Drawing.Size(139, 42)
        Me.layZavazkyCelkom.Name = "layZavazkyCelkom"
        Me.layZavazkyCelkom.Size = New System.Drawing.Size(139, 42)
        Me.layZavazkyCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layZavazkyCelkom.TextLocation = DevExpress.Utils.Locations.Top
        Me.layZavazkyCelkom.TextSize = New System.Drawing.Size(127, 13)
        '
        'layZavazkyPoSplatnosti
        '
        Me.layZavazkyPoSplatnosti.Control = Me.BCalcEditZavazkyPoSplatnostiFA
        resources.ApplyResources(Me.layZavazkyPoSplatnosti, "layZavazkyPoSplatnosti")
        Me.layZavazkyPoSplatnosti.Location = New System.Drawing.Point(0, 52)
        Me.layZavazkyPoSplatnosti.MaxSize = New System.Drawing.Size(139, 42)
        Me.layZavazkyPoSplatnosti.MinSize = New System.Drawing.Size(139, 42)
        Me.layZavazkyPoSplatnosti.Name = "layZavazkyPoSplatnosti"
        Me.layZavazkyPoSplatnosti.Size = New System.Drawing.Size(139, 42)
        Me.layZavazkyPoSplatnosti.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layZavazkyPoSplatnosti.TextLocation = DevExpress.Utils.Locations.Top
        Me.layZavazkyPoSplatnosti.TextSize = New System.Drawing.Size(127, 13)
        '
        'layZavazkyCelkom1
        '
        Me.layZavazkyCelkom1.Control = Me.BCalcEditZavazkyIne
        resources.ApplyResources(Me.layZavazkyCelkom1, "layZavazkyCelkom1")
        Me.layZavazkyCelkom1.Location = New System.Drawing.Point(149, 0)
        Me.layZavazkyCelkom1.MaxSize = New System.Drawing.Size(139, 42)
        Me.layZavazkyCelkom1.MinSize = New System.Drawing.Size(139, 42)
        Me.layZavazkyCelkom1.Name = "layZavazkyCelkom1"
        Me.layZavazkyCelkom1.Size = New System.Drawing.Size(139, 42)
        Me.layZavazkyCelkom1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layZavazkyCelkom1.TextLocation = DevExpress.Utils.Locations.Top
        Me.layZavazkyCelkom1.TextSize = New System.Drawing.Size(127, 13)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(139, 0)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 94)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(288, 0)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(10, 94)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'layZavazkyPoSplatnosti1
        '
        Me.layZavazkyPoSplatnosti1.Control = Me.BCalcEditZavazkyPoSplatnostiIne
        resources.ApplyResources(Me.layZavazkyPoSplatnosti1, "layZavazkyPoSplatnosti1")
        Me.layZavazkyPoSplatnosti1.Location = New System.Drawing.Point(149, 52)
        Me.layZavazkyPoSplatnosti1.MaxSize = New System.Drawing.Size(139, 42)
        Me.layZavazkyPoSplatnosti1.MinSize = New System.Drawing.Size(139, 42)
        Me.layZavazkyPoSplatnosti1.Name = "layZavazkyPoSplatnosti1"
        Me.layZavazkyPoSplatnosti1.Size = New System.Drawing.Size(139, 42)
        Me.layZavazkyPoSplatnosti1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layZavazkyPoSplatnosti1.TextLocation = DevExpress.Utils.Locations.Top
        Me.layZavazkyPoSplatnosti1.TextSize = New System.Drawing.Size(127, 13)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(149, 42)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(139, 10)
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'layZavazkyCelkom2
        '
        Me.layZavazkyCelkom2.Control = Me.BCalcEditZavazkyPF
        resources.ApplyResources(Me.layZavazkyCelkom2, "layZavazkyCelkom2")
        Me.layZavazkyCelkom2.Location = New System.Drawing.Point(298, 0)
        Me.layZavazkyCelkom2.MaxSize = New System.Drawing.Size(139, 42)
        Me.layZavazkyCelkom2.MinSize = New System.Drawing.Size(139, 42)
        Me.layZavazkyCelkom2.Name = "layZavazkyCelkom2"
        Me.layZavazkyCelkom2.Size = New System.Drawing.Size(139, 42)
        Me.layZavazkyCelkom2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layZavazkyCelkom2.TextLocation = DevExpress.Utils.Locations.Top
        Me.layZavazkyCelkom2.TextSize = New System.Drawing.Size(127, 13)
        '
        'layZavazkyPoSplatnosti2
        '
        Me.layZavazkyPoSplatnosti2.Control = Me.BCalcEditZavazkyPoSplatnostiPF
        resources.ApplyResources(Me.layZavazkyPoSplatnosti2, "layZavazkyPoSplatnosti2")
        Me.layZavazkyPoSplatnosti2.Location = New System.Drawing.Point(298, 52)
        Me.layZavazkyPoSplatnosti2.MaxSize = New System.Drawing.Size(139, 42)
        Me.layZavazkyPoSplatnosti2.MinSize = New System.Drawing.Size(139, 42)
        Me.layZavazkyPoSplatnosti2.Name = "layZavazkyPoSplatnosti2"
        Me.layZavazkyPoSplatnosti2.Size = New System.Drawing.Size(139, 42)
        Me.layZavazkyPoSplatnosti2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layZavazkyPoSplatnosti2.TextLocation = DevExpress.Utils.Locations.Top
        Me.layZavazkyPoSplatnosti2.TextSize = New System.Drawing.Size(127, 13)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(298, 42)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(139, 10)
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpPokladneBanky
        '
        Me.grpPokladneBanky.CaptionImageOptions.Image = My.Resources.Resources.pokladnaMenu
        Me.grpPokladneBanky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layPokladne, Me.layBanky, Me.EmptySpaceItem2})
        Me.grpPokladneBanky.Location = New System.Drawing.Point(0, 139)
        Me.grpPokladneBanky.Name = "grpPokladneBanky"
        Me.grpPokladneBanky.Size = New System.Drawing.Size(163, 139)
        resources.ApplyResources(Me.grpPokladneBanky, "grpPokladneBanky")
        '
        'layPokladne
        '
        Me.layPokladne.Control = Me.BCalcEditPokladne
        resources.ApplyResources(Me.layPokladne, "layPokladne")
        Me.layPokladne.Location = New System.Drawing.Point(0, 0)
        Me.layPokladne.MaxSize = New System.Drawing.Size(139, 42)
        Me.layPokladne.MinSize = New System.Drawing.Size(139, 42)
        Me.layPokladne.Name = "layPokladne"
        Me.layPokladne.Size = New System.Drawing.Size(139, 42)
        Me.layPokladne.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPokladne.TextLocation = DevExpress.Utils.Locations.Top
        Me.layPokladne.TextSize = New System.Drawing.Size(127, 13)
        '
        'layBanky
        '
        Me.layBanky.Control = Me.BCalcEditBanky
        resources.ApplyResources(Me.layBanky, "layBanky")
        Me.layBanky.Location = New System.Drawing.Point(0, 52)
        Me.layBanky.MaxSize = New System.Drawing.Size(139, 42)
        Me.layBanky.MinSize = New System.Drawing.Size(139, 42)
        Me.layBanky.Name = "layBanky"
        Me.layBanky.Size = New System.Drawing.Size(139, 42)
        Me.layBanky.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layBanky.TextLocation = DevExpress.Utils.Locations.Top
        Me.layBanky.TextSize = New System.Drawing.Size(127, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 42)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(139, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpDPH
        '
        Me.grpDPH.CaptionImageOptions.Image = My.Resources.Resources.DphBase
        Me.grpDPH.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layDPH})
        Me.grpDPH.Location = New System.Drawing.Point(163, 139)
        Me.grpDPH.Name = "grpDPH"
        Me.grpDPH.Size = New System.Drawing.Size(163, 139)
        resources.ApplyResources(Me.grpDPH, "grpDPH")
        '
        'layDPH
        '
        Me.layDPH.Control = Me.BCalcEditDPH
        resources.ApplyResources(Me.layDPH, "layDPH")
        Me.layDPH.Location = New System.Drawing.Point(0, 0)
        Me.layDPH.MaxSize = New System.Drawing.Size(139, 42)
        Me.layDPH.MinSize = New System.Drawing.Size(139, 42)
        Me.layDPH.Name = "layDPH"
        Me.layDPH.Size = New System.Drawing.Size(139, 94)
        Me.layDPH.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layDPH.TextLocation = DevExpress.Utils.Locations.Top
        Me.layDPH.TextSize = New System.Drawing.Size(127, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(489, 139)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(835, 139)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(1304, 0)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(20, 139)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpPelmevex
        '
        Me.grpPelmevex.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layMarzaDLPelmevex, Me.layMarzaPokPelmevex, Me.EmptySpaceItem20})
        Me.grpPelmevex.Location = New System.Drawing.Point(326, 139)
        Me.grpPelmevex.Name = "grpPelmevex"
        Me.grpPelmevex.Size = New System.Drawing.Size(163, 139)
        resources.ApplyResources(Me.grpPelmevex, "grpPelmevex")
        '
        'layMarzaDLPelmevex
        '
        Me.layMarzaDLPelmevex.Control = Me.BCalcEditMarzaDLPelmevex
        resources.ApplyResources(Me.layMarzaDLPelmevex, "layMarzaDLPelmevex")
        Me.layMarzaDLPelmevex.Location = New System.Drawing.Point(0, 0)
        Me.layMarzaDLPelmevex.MaxSize = New System.Drawing.Size(139, 42)
        Me.layMarzaDLPelmevex.MinSize = New System.Drawing.Size(139, 42)
        Me.layMarzaDLPelmevex.Name = "layMarzaDLPelmevex"
        Me.layMarzaDLPelmevex.Size = New System.Drawing.Size(139, 42)
        Me.layMarzaDLPelmevex.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layMarzaDLPelmevex.TextLocation = DevExpress.Utils.Locations.Top
        Me.layMarzaDLPelmevex.TextSize = New System.Drawing.Size(127, 13)
        '
        'layMarzaPokPelmevex
        '
        Me.layMarzaPokPelmevex.Control = Me.BCalcEditMarzaPokPelmevex
        resources.ApplyResources(Me.layMarzaPokPelmevex, "layMarzaPokPelmevex")
        Me.layMarzaPokPelmevex.Location = New System.Drawing.Point(0, 52)
        Me.layMarzaPokPelmevex.MaxSize = New System.Drawing.Size(139, 42)
        Me.layMarzaPokPelmevex.MinSize = New System.Drawing.Size(139, 42)
        Me.layMarzaPokPelmevex.Name = "layMarzaPokPelmevex"
        Me.layMarzaPokPelmevex.Size = New System.Drawing.Size(139, 42)
        Me.layMarzaPokPelmevex.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layMarzaPokPelmevex.TextLocation = DevExpress.Utils.Locations.Top
        Me.layMarzaPokPelmevex.TextSize = New System.Drawing.Size(127, 13)
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(0, 42)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(139, 10)
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'BarButtonItemRefresh
        '
        resources.ApplyResources(Me.BarButtonItemRefresh, "BarButtonItemRefresh")
        Me.BarButtonItemRefresh.Id = 19
        Me.BarButtonItemRefresh.ImageOptions.Image = My.Resources.Resources.refresh2_16x16
        Me.BarButtonItemRefresh.Name = "BarButtonItemRefresh"
        Me.BarButtonItemRefresh.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FormEkonomickyPrehlad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("FormEkonomickyPrehlad.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FormEkonomickyPrehlad"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditTrzbaDnes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTrzbaMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMarzaDnes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMarzaMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPohladavkyFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPohladavkyPoSplatnostiFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZavazkyFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZavazkyPoSplatnostiFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPokladne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditBanky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercMarzeDnes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercMarzeMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPohladavkyIne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPohladavkyPoSplatnostiIne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPohladavkyPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPohladavkyPoSplatnostiPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZavazkyIne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZavazkyPoSplatnostiIne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZavazkyPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZavazkyPoSplatnostiPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMarzaDLPelmevex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMarzaPokPelmevex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTrzba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTrzbaDnes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMarzaMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTrzbaMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMarzaDnes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPercMarzeDnes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPercMarzeMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPohladavkyZavazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPohladavkyCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPohladavkyFAPoSplatnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPohladavkyCelkom1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPohladavkyPoSplatnosti1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPohladavkyCelkom2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPohladavkyPoSplatnosti2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZavazkyCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZavazkyPoSplatnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZavazkyCelkom1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZavazkyPoSplatnosti1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZavazkyCelkom2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZavazkyPoSplatnosti2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPokladneBanky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPokladne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBanky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPelmevex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMarzaDLPelmevex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMarzaPokPelmevex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Class EditPredkontaciaOasis
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Vyzaduje sa pre Windows Form  Designer
    'Neda sa modifikovat pomocou editora kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPredkontaciaOasis))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabelControlFaDL = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControlFaMD = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditTypPoh = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLabelControl9 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl8 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl7 = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcUcet_k2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcet_k1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcDruhK = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLabelControl6 = New ObneDor.Fw.Win.bLabelControl()
        Me.BMemoEdit1 = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLookUpEditHSSklDL = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditHSSklMD = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetSklDL = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetSklMD = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLabelControl5 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl4 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl2 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLookUpEditHSFaPolMD = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetFaPolMD = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditTypKarty = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditUcetFaPolDL = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditHSFaPolDL = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemFaPolMD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHSFaPolMD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemFaPolDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHSFaPolDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator5 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator6 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItemDoklMD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDoklDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetSklMD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcetSklDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHSSklMD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHSSklDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator4 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupKomis = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditTypPoh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcet_k2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcet_k1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDruhK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHSSklDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHSSklMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetSklDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetSklMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHSFaPolMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetFaPolMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetFaPolDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHSFaPolDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFaPolMD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHSFaPolMD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFaPolDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHSFaPolDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDoklMD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDoklDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetSklMD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetSklDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHSSklMD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHSSklDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupKomis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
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
        CType(Me.BarSubItemFnc, DevExpress.XtraBars.BarItem).ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.Options.UseFont = True
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlFaDL)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlFaMD)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypPoh)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl9)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl8)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl7)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcet_k2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcet_k1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDruhK)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl6)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHSSklDL)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHSSklMD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetSklDL)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetSklMD)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl5)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl4)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHSFaPolMD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetFaPolMD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypKarty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetFaPolDL)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHSFaPolDL)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(858, 164, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLabelControlFaDL
        '
        Me.BLabelControlFaDL.Appearance.Options.UseTextOptions = True
        Me.BLabelControlFaDL.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControlFaDL.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControlFaDL, "BLabelControlFaDL")
        Me.BLabelControlFaDL.Name = "BLabelControlFaDL"
        Me.BLabelControlFaDL.StyleController = Me.BLayoutControl1
        '
        'BLabelControlFaMD
        '
        Me.BLabelControlFaMD.Appearance.Options.UseTextOptions = True
        Me.BLabelControlFaMD.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControlFaMD.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControlFaMD, "BLabelControlFaMD")
        Me.BLabelControlFaMD.Name = "BLabelControlFaMD"
        Me.BLabelControlFaMD.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypPoh
        '
        Me.BTextEditTypPoh.EnterIndex = 0
        Me.BTextEditTypPoh.EnterStop = False
        Me.BTextEditTypPoh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypPoh, "BTextEditTypPoh")
        Me.BTextEditTypPoh.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypPoh.Name = "BTextEditTypPoh"
        Me.BTextEditTypPoh.NoUpAndDown = True
        Me.BTextEditTypPoh.Properties.ReadOnly = True
        Me.BTextEditTypPoh.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypPoh.StyleController = Me.BLayoutControl1
        Me.BTextEditTypPoh.TabStop = False
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterMoveNextControl = True
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditTypDokladu, "BLookUpEditTypDokladu")
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditTypDokladu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditTypDokladu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditTypDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypDokladu.Properties.NullText = resources.GetString("BLookUpEditTypDokladu.Properties.NullText")
        Me.BLookUpEditTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = True
        '
        'BLabelControl9
        '
        Me.BLabelControl9.Appearance.Options.UseTextOptions = True
        Me.BLabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControl9.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl9, "BLabelControl9")
        Me.BLabelControl9.Name = "BLabelControl9"
        Me.BLabelControl9.StyleController = Me.BLayoutControl1
        '
        'BLabelControl8
        '
        Me.BLabelControl8.Appearance.Options.UseTextOptions = True
        Me.BLabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControl8.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl8, "BLabelControl8")
        Me.BLabelControl8.Name = "BLabelControl8"
        Me.BLabelControl8.StyleController = Me.BLayoutControl1
        '
        'BLabelControl7
        '
        Me.BLabelControl7.Appearance.Options.UseTextOptions = True
        Me.BLabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControl7.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl7, "BLabelControl7")
        Me.BLabelControl7.Name = "BLabelControl7"
        Me.BLabelControl7.StyleController = Me.BLayoutControl1
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.MenuManager = Me.BarManagerEdit
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcUcet_k2
        '
        Me.BLookUpEditXpcUcet_k2.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcet_k2.EditValueObject = Nothing
        Me.BLookUpEditXpcUcet_k2.EnterIndex = 0
        Me.BLookUpEditXpcUcet_k2.EnterMoveNextControl = True
        Me.BLookUpEditXpcUcet_k2.EnterStop = False
        Me.BLookUpEditXpcUcet_k2.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcUcet_k2, "BLookUpEditXpcUcet_k2")
        Me.BLookUpEditXpcUcet_k2.Name = "BLookUpEditXpcUcet_k2"
        Me.BLookUpEditXpcUcet_k2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcet_k2.NoUpAndDown = True
        Me.BLookUpEditXpcUcet_k2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXpcUcet_k2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcUcet_k2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcUcet_k2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcUcet_k2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUcet_k2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcet_k2.Properties.NullText = resources.GetString("BLookUpEditXpcUcet_k2.Properties.NullText")
        Me.BLookUpEditXpcUcet_k2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcet_k2.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcUcet_k1
        '
        Me.BLookUpEditXpcUcet_k1.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcet_k1.EditValueObject = Nothing
        Me.BLookUpEditXpcUcet_k1.EnterIndex = 0
        Me.BLookUpEditXpcUcet_k1.EnterMoveNextControl = True
        Me.BLookUpEditXpcUcet_k1.EnterStop = False
        Me.BLookUpEditXpcUcet_k1.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcUcet_k1, "BLookUpEditXpcUcet_k1")
        Me.BLookUpEditXpcUcet_k1.Name = "BLookUpEditXpcUcet_k1"
        Me.BLookUpEditXpcUcet_k1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcet_k1.NoUpAndDown = True
        Me.BLookUpEditXpcUcet_k1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXpcUcet_k1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcUcet_k1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcUcet_k1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcUcet_k1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUcet_k1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcet_k1.Properties.NullText = resources.GetString("BLookUpEditXpcUcet_k1.Properties.NullText")
        Me.BLookUpEditXpcUcet_k1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcet_k1.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcDruhK
        '
        Me.BLookUpEditXpcDruhK.DajLenPrezeranie = False
        Me.BLookUpEditXpcDruhK.EditValueObject = Nothing
        Me.BLookUpEditXpcDruhK.EnterIndex = 0
        Me.BLookUpEditXpcDruhK.EnterMoveNextControl = True
        Me.BLookUpEditXpcDruhK.EnterStop = False
        Me.BLookUpEditXpcDruhK.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcDruhK, "BLookUpEditXpcDruhK")
        Me.BLookUpEditXpcDruhK.Name = "BLookUpEditXpcDruhK"
        Me.BLookUpEditXpcDruhK.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDruhK.NoUpAndDown = True
        Me.BLookUpEditXpcDruhK.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXpcDruhK.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcDruhK.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcDruhK.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcDruhK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDruhK.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDruhK.Properties.NullText = resources.GetString("BLookUpEditXpcDruhK.Properties.NullText")
        Me.BLookUpEditXpcDruhK.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDruhK.VypniTriBodkyTlacitka = True
        '
        'BLabelControl6
        '
        Me.BLabelControl6.Appearance.Options.UseTextOptions = True
        Me.BLabelControl6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLabelControl6.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl6, "BLabelControl6")
        Me.BLabelControl6.Name = "BLabelControl6"
        Me.BLabelControl6.StyleController = Me.BLayoutControl1
        '
        'BMemoEdit1
        '
        resources.ApplyResources(Me.BMemoEdit1, "BMemoEdit1")
        Me.BMemoEdit1.MenuManager = Me.BarManagerEdit
        Me.BMemoEdit1.Name = "BMemoEdit1"
        Me.BMemoEdit1.NoUpAndDown = False
        Me.BMemoEdit1.Properties.ReadOnly = True
        Me.BMemoEdit1.StyleController = Me.BLayoutControl1
        Me.BMemoEdit1.TabStop = False
        '
        'BLookUpEditHSSklDL
        '
        Me.BLookUpEditHSSklDL.DajLenPrezeranie = False
        Me.BLookUpEditHSSklDL.EditValueObject = Nothing
        Me.BLookUpEditHSSklDL.EnterIndex = 0
        Me.BLookUpEditHSSklDL.EnterMoveNextControl = True
        Me.BLookUpEditHSSklDL.EnterStop = False
        Me.BLookUpEditHSSklDL.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditHSSklDL, "BLookUpEditHSSklDL")
        Me.BLookUpEditHSSklDL.Name = "BLookUpEditHSSklDL"
        Me.BLookUpEditHSSklDL.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHSSklDL.NoUpAndDown = True
        Me.BLookUpEditHSSklDL.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditHSSklDL.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditHSSklDL.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditHSSklDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHSSklDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHSSklDL.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHSSklDL.Properties.NullText = resources.GetString("BLookUpEditHSSklDL.Properties.NullText")
        Me.BLookUpEditHSSklDL.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHSSklDL.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditHSSklMD
        '
        Me.BLookUpEditHSSklMD.DajLenPrezeranie = False
        Me.BLookUpEditHSSklMD.EditValueObject = Nothing
        Me.BLookUpEditHSSklMD.EnterIndex = 0
        Me.BLookUpEditHSSklMD.EnterMoveNextControl = True
        Me.BLookUpEditHSSklMD.EnterStop = False
        Me.BLookUpEditHSSklMD.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditHSSklMD, "BLookUpEditHSSklMD")
        Me.BLookUpEditHSSklMD.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditHSSklMD.Name = "BLookUpEditHSSklMD"
        Me.BLookUpEditHSSklMD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHSSklMD.NoUpAndDown = True
        Me.BLookUpEditHSSklMD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditHSSklMD.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditHSSklMD.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditHSSklMD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHSSklMD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHSSklMD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHSSklMD.Properties.NullText = resources.GetString("BLookUpEditHSSklMD.Properties.NullText")
        Me.BLookUpEditHSSklMD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHSSklMD.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditUcetSklDL
        '
        Me.BLookUpEditUcetSklDL.DajLenPrezeranie = False
        Me.BLookUpEditUcetSklDL.EditValueObject = Nothing
        Me.BLookUpEditUcetSklDL.EnterIndex = 0
        Me.BLookUpEditUcetSklDL.EnterMoveNextControl = True
        Me.BLookUpEditUcetSklDL.EnterStop = False
        Me.BLookUpEditUcetSklDL.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditUcetSklDL, "BLookUpEditUcetSklDL")
        Me.BLookUpEditUcetSklDL.Name = "BLookUpEditUcetSklDL"
        Me.BLookUpEditUcetSklDL.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetSklDL.NoUpAndDown = True
        Me.BLookUpEditUcetSklDL.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditUcetSklDL.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditUcetSklDL.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditUcetSklDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetSklDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetSklDL.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetSklDL.Properties.NullText = resources.GetString("BLookUpEditUcetSklDL.Properties.NullText")
        Me.BLookUpEditUcetSklDL.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetSklDL.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditUcetSklMD
        '
        Me.BLookUpEditUcetSklMD.DajLenPrezeranie = False
        Me.BLookUpEditUcetSklMD.EditValueObject = Nothing
        Me.BLookUpEditUcetSklMD.EnterIndex = 0
        Me.BLookUpEditUcetSklMD.EnterMoveNextControl = True
        Me.BLookUpEditUcetSklMD.EnterStop = False
        Me.BLookUpEditUcetSklMD.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditUcetSklMD, "BLookUpEditUcetSklMD")
        Me.BLookUpEditUcetSklMD.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcetSklMD.Name = "BLookUpEditUcetSklMD"
        Me.BLookUpEditUcetSklMD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetSklMD.NoUpAndDown = True
        Me.BLookUpEditUcetSklMD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditUcetSklMD.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditUcetSklMD.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditUcetSklMD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetSklMD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetSklMD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetSklMD.Properties.NullText = resources.GetString("BLookUpEditUcetSklMD.Properties.NullText")
        Me.BLookUpEditUcetSklMD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetSklMD.VypniTriBodkyTlacitka = True
        '
        'BLabelControl5
        '
        Me.BLabelControl5.Appearance.FontStyleDelta = CType(resources.GetObject("BLabelControl5.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLabelControl5.Appearance.Options.UseFont = True
        Me.BLabelControl5.Appearance.Options.UseTextOptions = True
        Me.BLabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControl5.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl5, "BLabelControl5")
        Me.BLabelControl5.Name = "BLabelControl5"
        Me.BLabelControl5.StyleController = Me.BLayoutControl1
        '
        'BLabelControl4
        '
        Me.BLabelControl4.Appearance.FontStyleDelta = CType(resources.GetObject("BLabelControl4.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLabelControl4.Appearance.Options.UseFont = True
        Me.BLabelControl4.Appearance.Options.UseTextOptions = True
        Me.BLabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControl4.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl4, "BLabelControl4")
        Me.BLabelControl4.Name = "BLabelControl4"
        Me.BLabelControl4.StyleController = Me.BLayoutControl1
        '
        'BLabelControl2
        '
        Me.BLabelControl2.Appearance.FontStyleDelta = CType(resources.GetObject("BLabelControl2.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLabelControl2.Appearance.Options.UseFont = True
        Me.BLabelControl2.Appearance.Options.UseTextOptions = True
        Me.BLabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControl2.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl2, "BLabelControl2")
        Me.BLabelControl2.Name = "BLabelControl2"
        Me.BLabelControl2.StyleController = Me.BLayoutControl1
        '
        'BLabelControl1
        '
        Me.BLabelControl1.Appearance.FontStyleDelta = CType(resources.GetObject("BLabelControl1.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLabelControl1.Appearance.Options.UseFont = True
        Me.BLabelControl1.Appearance.Options.UseTextOptions = True
        Me.BLabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControl1.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditHSFaPolMD
        '
        Me.BLookUpEditHSFaPolMD.DajLenPrezeranie = False
        Me.BLookUpEditHSFaPolMD.EditValueObject = Nothing
        Me.BLookUpEditHSFaPolMD.EnterIndex = 0
        Me.BLookUpEditHSFaPolMD.EnterMoveNextControl = True
        Me.BLookUpEditHSFaPolMD.EnterStop = False
        Me.BLookUpEditHSFaPolMD.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditHSFaPolMD, "BLookUpEditHSFaPolMD")
        Me.BLookUpEditHSFaPolMD.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditHSFaPolMD.Name = "BLookUpEditHSFaPolMD"
        Me.BLookUpEditHSFaPolMD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHSFaPolMD.NoUpAndDown = True
        Me.BLookUpEditHSFaPolMD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditHSFaPolMD.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditHSFaPolMD.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditHSFaPolMD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHSFaPolMD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHSFaPolMD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHSFaPolMD.Properties.NullText = resources.GetString("BLookUpEditHSFaPolMD.Properties.NullText")
        Me.BLookUpEditHSFaPolMD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHSFaPolMD.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditUcetFaPolMD
        '
        Me.BLookUpEditUcetFaPolMD.DajLenPrezeranie = False
        Me.BLookUpEditUcetFaPolMD.EditValueObject = Nothing
        Me.BLookUpEditUcetFaPolMD.EnterIndex = 0
        Me.BLookUpEditUcetFaPolMD.EnterMoveNextControl = True
        Me.BLookUpEditUcetFaPolMD.EnterStop = False
        Me.BLookUpEditUcetFaPolMD.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditUcetFaPolMD, "BLookUpEditUcetFaPolMD")
        Me.BLookUpEditUcetFaPolMD.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcetFaPolMD.Name = "BLookUpEditUcetFaPolMD"
        Me.BLookUpEditUcetFaPolMD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetFaPolMD.NoUpAndDown = True
        Me.BLookUpEditUcetFaPolMD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditUcetFaPolMD.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditUcetFaPolMD.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditUcetFaPolMD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetFaPolMD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetFaPolMD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetFaPolMD.Properties.NullText = resources.GetString("BLookUpEditUcetFaPolMD.Properties.NullText")
        Me.BLookUpEditUcetFaPolMD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetFaPolMD.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditTypKarty
        '
        Me.BLookUpEditTypKarty.EnterIndex = 0
        Me.BLookUpEditTypKarty.EnterMoveNextControl = True
        Me.BLookUpEditTypKarty.EnterStop = False
        Me.BLookUpEditTypKarty.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditTypKarty, "BLookUpEditTypKarty")
        Me.BLookUpEditTypKarty.Name = "BLookUpEditTypKarty"
        Me.BLookUpEditTypKarty.NoUpAndDown = True
        Me.BLookUpEditTypKarty.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditTypKarty.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditTypKarty.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditTypKarty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypKarty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypKarty.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypKarty.Properties.NullText = resources.GetString("BLookUpEditTypKarty.Properties.NullText")
        Me.BLookUpEditTypKarty.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterMoveNextControl = True
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditKod.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditUcetFaPolDL
        '
        Me.BLookUpEditUcetFaPolDL.DajLenPrezeranie = False
        Me.BLookUpEditUcetFaPolDL.EditValueObject = Nothing
        Me.BLookUpEditUcetFaPolDL.EnterIndex = 0
        Me.BLookUpEditUcetFaPolDL.EnterMoveNextControl = True
        Me.BLookUpEditUcetFaPolDL.EnterStop = False
        Me.BLookUpEditUcetFaPolDL.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditUcetFaPolDL, "BLookUpEditUcetFaPolDL")
        Me.BLookUpEditUcetFaPolDL.Name = "BLookUpEditUcetFaPolDL"
        Me.BLookUpEditUcetFaPolDL.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetFaPolDL.NoUpAndDown = True
        Me.BLookUpEditUcetFaPolDL.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditUcetFaPolDL.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditUcetFaPolDL.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditUcetFaPolDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetFaPolDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetFaPolDL.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetFaPolDL.Properties.NullText = resources.GetString("BLookUpEditUcetFaPolDL.Properties.NullText")
        Me.BLookUpEditUcetFaPolDL.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetFaPolDL.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditHSFaPolDL
        '
        Me.BLookUpEditHSFaPolDL.DajLenPrezeranie = False
        Me.BLookUpEditHSFaPolDL.EditValueObject = Nothing
        Me.BLookUpEditHSFaPolDL.EnterIndex = 0
        Me.BLookUpEditHSFaPolDL.EnterMoveNextControl = True
        Me.BLookUpEditHSFaPolDL.EnterStop = False
        Me.BLookUpEditHSFaPolDL.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditHSFaPolDL, "BLookUpEditHSFaPolDL")
        Me.BLookUpEditHSFaPolDL.Name = "BLookUpEditHSFaPolDL"
        Me.BLookUpEditHSFaPolDL.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHSFaPolDL.NoUpAndDown = True
        Me.BLookUpEditHSFaPolDL.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditHSFaPolDL.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditHSFaPolDL.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditHSFaPolDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHSFaPolDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHSFaPolDL.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHSFaPolDL.Properties.NullText = resources.GetString("BLookUpEditHSFaPolDL.Properties.NullText")
        Me.BLookUpEditHSFaPolDL.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHSFaPolDL.VypniTriBodkyTlacitka = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem22, Me.EmptySpaceItem7, Me.LayoutControlGroup2, Me.LayoutControlGroup4, Me.EmptySpaceItem12, Me.LayoutControlGroupKomis, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.EmptySpaceItem5, Me.EmptySpaceItem3, Me.LayoutControlItem23, Me.LayoutControlItem13, Me.LayoutControlItem3, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.EmptySpaceItem6, Me.EmptySpaceItem8})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(619, 372)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(195, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(205, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(394, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BMemoEdit1
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 255)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(20, 26)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(599, 97)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(195, 113)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 142)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 142)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 142)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseTextOptions = True
        Me.LayoutControlGroup2.AppearanceGroup.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemFaPolMD, Me.LayoutControlItemHSFaPolMD, Me.LayoutControlItemFaPolDL, Me.LayoutControlItemHSFaPolDL, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.SimpleSeparator1, Me.SimpleSeparator5, Me.SimpleSeparator6, Me.LayoutControlItemDoklMD, Me.LayoutControlItemDoklDL})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 133)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 10, 10, 10)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(195, 122)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItemFaPolMD
        '
        Me.LayoutControlItemFaPolMD.Control = Me.BLookUpEditUcetFaPolMD
        Me.LayoutControlItemFaPolMD.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItemFaPolMD.Name = "LayoutControlItemFaPolMD"
        Me.LayoutControlItemFaPolMD.Size = New System.Drawing.Size(89, 24)
        Me.LayoutControlItemFaPolMD.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemFaPolMD.TextVisible = False
        '
        'LayoutControlItemHSFaPolMD
        '
        Me.LayoutControlItemHSFaPolMD.Control = Me.BLookUpEditHSFaPolMD
        Me.LayoutControlItemHSFaPolMD.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItemHSFaPolMD.Name = "LayoutControlItemHSFaPolMD"
        Me.LayoutControlItemHSFaPolMD.Size = New System.Drawing.Size(89, 24)
        resources.ApplyResources(Me.LayoutControlItemHSFaPolMD, "LayoutControlItemHSFaPolMD")
        Me.LayoutControlItemHSFaPolMD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemHSFaPolMD.TextSize = New System.Drawing.Size(13, 13)
        Me.LayoutControlItemHSFaPolMD.TextToControlDistance = 5
        '
        'LayoutControlItemFaPolDL
        '
        Me.LayoutControlItemFaPolDL.Control = Me.BLookUpEditUcetFaPolDL
        resources.ApplyResources(Me.LayoutControlItemFaPolDL, "LayoutControlItemFaPolDL")
        Me.LayoutControlItemFaPolDL.Location = New System.Drawing.Point(91, 50)
        Me.LayoutControlItemFaPolDL.Name = "LayoutControlItemFaPolDL"
        Me.LayoutControlItemFaPolDL.Size = New System.Drawing.Size(92, 24)
        Me.LayoutControlItemFaPolDL.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemFaPolDL.TextVisible = False
        '
        'LayoutControlItemHSFaPolDL
        '
        Me.LayoutControlItemHSFaPolDL.Control = Me.BLookUpEditHSFaPolDL
        resources.ApplyResources(Me.LayoutControlItemHSFaPolDL, "LayoutControlItemHSFaPolDL")
        Me.LayoutControlItemHSFaPolDL.Location = New System.Drawing.Point(91, 74)
        Me.LayoutControlItemHSFaPolDL.Name = "LayoutControlItemHSFaPolDL"
        Me.LayoutControlItemHSFaPolDL.Size = New System.Drawing.Size(92, 24)
        Me.LayoutControlItemHSFaPolDL.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemHSFaPolDL.TextSize = New System.Drawing.Size(13, 13)
        Me.LayoutControlItemHSFaPolDL.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLabelControl1
        Me.LayoutControlItem7.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(28, 23)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(89, 23)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLabelControl2
        Me.LayoutControlItem8.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem8.Location = New System.Drawing.Point(91, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(18, 23)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(92, 23)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(89, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(2, 98)
        '
        'SimpleSeparator5
        '
        Me.SimpleSeparator5.AllowHotTrack = False
        Me.SimpleSeparator5.Location = New System.Drawing.Point(0, 23)
        Me.SimpleSeparator5.Name = "SimpleSeparator5"
        Me.SimpleSeparator5.Size = New System.Drawing.Size(89, 2)
        '
        'SimpleSeparator6
        '
        Me.SimpleSeparator6.AllowHotTrack = False
        Me.SimpleSeparator6.Location = New System.Drawing.Point(91, 23)
        Me.SimpleSeparator6.Name = "SimpleSeparator6"
        Me.SimpleSeparator6.Size = New System.Drawing.Size(92, 2)
        '
        'LayoutControlItemDoklMD
        '
        Me.LayoutControlItemDoklMD.Control = Me.BLabelControlFaMD
        Me.LayoutControlItemDoklMD.Location = New System.Drawing.Point(0, 25)
        Me.LayoutControlItemDoklMD.MinSize = New System.Drawing.Size(28, 23)
        Me.LayoutControlItemDoklMD.Name = "LayoutControlItem5"
        Me.LayoutControlItemDoklMD.Size = New System.Drawing.Size(89, 25)
        Me.LayoutControlItemDoklMD.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDoklMD.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDoklMD.TextVisible = False
        '
        'LayoutControlItemDoklDL
        '
        Me.LayoutControlItemDoklDL.Control = Me.BLabelControlFaDL
        Me.LayoutControlItemDoklDL.Location = New System.Drawing.Point(91, 25)
        Me.LayoutControlItemDoklDL.MinSize = New System.Drawing.Size(18, 23)
        Me.LayoutControlItemDoklDL.Name = "LayoutControlItem6"
        Me.LayoutControlItemDoklDL.Size = New System.Drawing.Size(92, 25)
        Me.LayoutControlItemDoklDL.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDoklDL.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDoklDL.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseTextOptions = True
        Me.LayoutControlGroup4.AppearanceGroup.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem16, Me.LayoutControlItemUcetSklMD, Me.LayoutControlItemUcetSklDL, Me.LayoutControlItemHSSklMD, Me.LayoutControlItemHSSklDL, Me.SimpleSeparator2, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.SimpleSeparator3, Me.SimpleSeparator4})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(205, 133)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 10, 10, 10)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(183, 122)
        Me.LayoutControlGroup4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BLabelControl5
        Me.LayoutControlItem17.Location = New System.Drawing.Point(86, 0)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(18, 23)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(85, 24)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLabelControl4
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(28, 23)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(84, 24)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItemUcetSklMD
        '
        Me.LayoutControlItemUcetSklMD.Control = Me.BLookUpEditUcetSklMD
        Me.LayoutControlItemUcetSklMD.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItemUcetSklMD.Name = "LayoutControlItemUcetSklMD"
        Me.LayoutControlItemUcetSklMD.Size = New System.Drawing.Size(84, 24)
        Me.LayoutControlItemUcetSklMD.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemUcetSklMD.TextVisible = False
        '
        'LayoutControlItemUcetSklDL
        '
        Me.LayoutControlItemUcetSklDL.Control = Me.BLookUpEditUcetSklDL
        Me.LayoutControlItemUcetSklDL.Location = New System.Drawing.Point(86, 50)
        Me.LayoutControlItemUcetSklDL.Name = "LayoutControlItemUcetSklDL"
        Me.LayoutControlItemUcetSklDL.Size = New System.Drawing.Size(85, 24)
        Me.LayoutControlItemUcetSklDL.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemUcetSklDL.TextVisible = False
        '
        'LayoutControlItemHSSklMD
        '
        Me.LayoutControlItemHSSklMD.Control = Me.BLookUpEditHSSklMD
        Me.LayoutControlItemHSSklMD.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItemHSSklMD.Name = "LayoutControlItemHSSklMD"
        Me.LayoutControlItemHSSklMD.Size = New System.Drawing.Size(84, 24)
        resources.ApplyResources(Me.LayoutControlItemHSSklMD, "LayoutControlItemHSSklMD")
        Me.LayoutControlItemHSSklMD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemHSSklMD.TextSize = New System.Drawing.Size(13, 13)
        Me.LayoutControlItemHSSklMD.TextToControlDistance = 5
        '
        'LayoutControlItemHSSklDL
        '
        Me.LayoutControlItemHSSklDL.Control = Me.BLookUpEditHSSklDL
        Me.LayoutControlItemHSSklDL.Location = New System.Drawing.Point(86, 74)
        Me.LayoutControlItemHSSklDL.Name = "LayoutControlItemHSSklDL"
        Me.LayoutControlItemHSSklDL.Size = New System.Drawing.Size(85, 24)
        resources.ApplyResources(Me.LayoutControlItemHSSklDL, "LayoutControlItemHSSklDL")
        Me.LayoutControlItemHSSklDL.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemHSSklDL.TextSize = New System.Drawing.Size(13, 13)
        Me.LayoutControlItemHSSklDL.TextToControlDistance = 5
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.Location = New System.Drawing.Point(84, 0)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(2, 98)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 26)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(84, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(86, 26)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(85, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.Location = New System.Drawing.Point(0, 24)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(84, 2)
        '
        'SimpleSeparator4
        '
        Me.SimpleSeparator4.AllowHotTrack = False
        Me.SimpleSeparator4.Location = New System.Drawing.Point(86, 24)
        Me.SimpleSeparator4.Name = "SimpleSeparator4"
        Me.SimpleSeparator4.Size = New System.Drawing.Size(85, 2)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(388, 113)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 142)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupKomis
        '
        Me.LayoutControlGroupKomis.AppearanceGroup.Options.UseTextOptions = True
        Me.LayoutControlGroupKomis.AppearanceGroup.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlGroupKomis.AppearanceGroup.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LayoutControlGroupKomis.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroupKomis.GroupBordersVisible = False
        Me.LayoutControlGroupKomis.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem30, Me.LayoutControlItem24, Me.LayoutControlItem26, Me.LayoutControlItem12, Me.LayoutControlItem25, Me.LayoutControlItem28, Me.LayoutControlItem27})
        Me.LayoutControlGroupKomis.Location = New System.Drawing.Point(398, 133)
        Me.LayoutControlGroupKomis.Name = "LayoutControlGroupKomis"
        Me.LayoutControlGroupKomis.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupKomis.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 10, 10, 10)
        Me.LayoutControlGroupKomis.Size = New System.Drawing.Size(201, 122)
        Me.LayoutControlGroupKomis.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        resources.ApplyResources(Me.LayoutControlGroupKomis, "LayoutControlGroupKomis")
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BLookUpEditXpcUcet_k2
        Me.LayoutControlItem30.Location = New System.Drawing.Point(67, 74)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BTextEdit1
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(54, 22)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(189, 26)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BLabelControl7
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(67, 17)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(67, 24)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLabelControl9
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(35, 17)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(67, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BLookUpEditXpcDruhK
        Me.LayoutControlItem25.Location = New System.Drawing.Point(67, 26)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BLookUpEditXpcUcet_k1
        Me.LayoutControlItem28.Location = New System.Drawing.Point(67, 50)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BLabelControl8
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(36, 17)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(67, 24)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditTypKarty
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 79)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(195, 24)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(58, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(195, 55)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(404, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(195, 79)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(388, 79)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(211, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BLabelControl6
        Me.LayoutControlItem23.ControlAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(495, 31)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(599, 31)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpEditTypDokladu
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(195, 24)
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditTypPoh
        Me.LayoutControlItem3.Location = New System.Drawing.Point(205, 79)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(183, 24)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(58, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 113)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(195, 20)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(102, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(205, 113)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(183, 20)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(135, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(398, 113)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(201, 20)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(171, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(195, 0)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 103)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(599, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPredkontaciaOasis
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPredkontaciaOasis"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditTypPoh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcet_k2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcet_k1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDruhK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHSSklDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHSSklMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetSklDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetSklMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHSFaPolMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetFaPolMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetFaPolDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHSFaPolDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFaPolMD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHSFaPolMD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFaPolDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHSFaPolDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDoklMD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDoklDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetSklMD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetSklDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHSSklMD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHSSklDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupKomis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
End Namespace

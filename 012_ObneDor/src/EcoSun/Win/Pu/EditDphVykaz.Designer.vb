Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditDphVykaz
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDphVykaz))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BLookUpEditHSno = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditHSdp = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetNO = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetDP = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditOrganizacia = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditNeuplatnitNO = New ObneDor.Fw.Win.bCheckEdit()
        Me.BRadioGroupStav = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCalcEditMesKvart = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditONOPO = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCheckEditUzavrety = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSplPodm79 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditDefinicia = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditNO = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditDP = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDodatocneDP = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXpcKontrolnyVykaz = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditNevzniklaPovinnost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDatumVyhlasenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BRadioGroupPlatitelDane = New ObneDor.Fw.Win.bRadioGroup()
        Me.ButtonEditCestaNaUlozenieDanPrehladov = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMesKvart = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayKontrolnyVykaz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layDatumDodatocne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayNevzniklaPovinnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayPlatitelDane = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layDatumVyhlasenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayCestanaUlozenieDanPrehladov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditHSno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHSdp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeuplatnitNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMesKvart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditONOPO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUzavrety.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSplPodm79.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDefinicia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDodatocneDP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDodatocneDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcKontrolnyVykaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNevzniklaPovinnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyhlasenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyhlasenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupPlatitelDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditCestaNaUlozenieDanPrehladov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMesKvart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayKontrolnyVykaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumDodatocne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayNevzniklaPovinnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayPlatitelDane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumVyhlasenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayCestanaUlozenieDanPrehladov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNovy.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemUlozZavri.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.Name = "UcStyriEditTlacitka1"
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemStromObjektu.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.LargeImage"), System.Drawing.Image)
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
        Me.BarButtonItemTlacUni.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemFnc.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemFnc.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemUloz.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHSno)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHSdp)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetNO)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetDP)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeuplatnitNO)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupStav)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMesKvart)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditONOPO)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUzavrety)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSplPodm79)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDefinicia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxTyp)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNO)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDP)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDodatocneDP)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcKontrolnyVykaz)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNevzniklaPovinnost)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVyhlasenia)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupPlatitelDane)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditCestaNaUlozenieDanPrehladov)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(859, 408, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BLookUpEditHSno
        '
        Me.BLookUpEditHSno.DajLenPrezeranie = False
        Me.BLookUpEditHSno.EditValueObject = Nothing
        Me.BLookUpEditHSno.EnterIndex = 0
        Me.BLookUpEditHSno.EnterStop = False
        Me.BLookUpEditHSno.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditHSno, "BLookUpEditHSno")
        Me.BLookUpEditHSno.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditHSno.Name = "BLookUpEditHSno"
        Me.BLookUpEditHSno.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHSno.NoUpAndDown = True
        Me.BLookUpEditHSno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHSno.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHSno.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHSno.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditHSdp
        '
        Me.BLookUpEditHSdp.DajLenPrezeranie = False
        Me.BLookUpEditHSdp.EditValueObject = Nothing
        Me.BLookUpEditHSdp.EnterIndex = 0
        Me.BLookUpEditHSdp.EnterStop = False
        Me.BLookUpEditHSdp.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditHSdp, "BLookUpEditHSdp")
        Me.BLookUpEditHSdp.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditHSdp.Name = "BLookUpEditHSdp"
        Me.BLookUpEditHSdp.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHSdp.NoUpAndDown = True
        Me.BLookUpEditHSdp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHSdp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHSdp.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHSdp.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetNO
        '
        Me.BLookUpEditUcetNO.DajLenPrezeranie = False
        Me.BLookUpEditUcetNO.EditValueObject = Nothing
        Me.BLookUpEditUcetNO.EnterIndex = 0
        Me.BLookUpEditUcetNO.EnterStop = False
        Me.BLookUpEditUcetNO.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditUcetNO, "BLookUpEditUcetNO")
        Me.BLookUpEditUcetNO.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcetNO.Name = "BLookUpEditUcetNO"
        Me.BLookUpEditUcetNO.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetNO.NoUpAndDown = True
        Me.BLookUpEditUcetNO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetNO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetNO.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetNO.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetDP
        '
        Me.BLookUpEditUcetDP.DajLenPrezeranie = False
        Me.BLookUpEditUcetDP.EditValueObject = Nothing
        Me.BLookUpEditUcetDP.EnterIndex = 0
        Me.BLookUpEditUcetDP.EnterStop = False
        Me.BLookUpEditUcetDP.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditUcetDP, "BLookUpEditUcetDP")
        Me.BLookUpEditUcetDP.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcetDP.Name = "BLookUpEditUcetDP"
        Me.BLookUpEditUcetDP.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetDP.NoUpAndDown = True
        Me.BLookUpEditUcetDP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetDP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetDP.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetDP.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditOrganizacia
        '
        Me.BLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BLookUpEditOrganizacia.EnterIndex = 0
        Me.BLookUpEditOrganizacia.EnterStop = False
        Me.BLookUpEditOrganizacia.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditOrganizacia, "BLookUpEditOrganizacia")
        Me.BLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditOrganizacia.Name = "BLookUpEditOrganizacia"
        Me.BLookUpEditOrganizacia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditOrganizacia.NoUpAndDown = True
        Me.BLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        '
        'BCheckEditNeuplatnitNO
        '
        Me.BCheckEditNeuplatnitNO.EnterIndex = 0
        Me.BCheckEditNeuplatnitNO.EnterStop = False
        Me.BCheckEditNeuplatnitNO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeuplatnitNO, "BCheckEditNeuplatnitNO")
        Me.BCheckEditNeuplatnitNO.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeuplatnitNO.Name = "BCheckEditNeuplatnitNO"
        Me.BCheckEditNeuplatnitNO.Properties.Caption = resources.GetString("BCheckEditNeuplatnitNO.Properties.Caption")
        Me.BCheckEditNeuplatnitNO.StyleController = Me.BLayoutControl1
        '
        'BRadioGroupStav
        '
        resources.ApplyResources(Me.BRadioGroupStav, "BRadioGroupStav")
        Me.BRadioGroupStav.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupStav.Name = "BRadioGroupStav"
        Me.BRadioGroupStav.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupStav.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupStav.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupStav.Properties.Columns = 1
        Me.BRadioGroupStav.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.BRadioGroupStav.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupStav.Properties.Items"), resources.GetString("BRadioGroupStav.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupStav.Properties.Items2"), resources.GetString("BRadioGroupStav.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupStav.Properties.Items4"), resources.GetString("BRadioGroupStav.Properties.Items5"))})
        Me.BRadioGroupStav.StyleController = Me.BLayoutControl1
        '
        'BCalcEditMesKvart
        '
        Me.BCalcEditMesKvart.EnterIndex = 0
        Me.BCalcEditMesKvart.EnterStop = False
        Me.BCalcEditMesKvart.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMesKvart, "BCalcEditMesKvart")
        Me.BCalcEditMesKvart.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMesKvart.Name = "BCalcEditMesKvart"
        Me.BCalcEditMesKvart.NemenitDisabledColor = False
        Me.BCalcEditMesKvart.NezobrazovatKalkulacku = True
        Me.BCalcEditMesKvart.NezobrazovatNulu = False
        Me.BCalcEditMesKvart.StyleController = Me.BLayoutControl1
        Me.BCalcEditMesKvart.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditONOPO
        '
        Me.BCalcEditONOPO.EnterIndex = 0
        Me.BCalcEditONOPO.EnterStop = False
        Me.BCalcEditONOPO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditONOPO, "BCalcEditONOPO")
        Me.BCalcEditONOPO.MenuManager = Me.BarManagerEdit
        Me.BCalcEditONOPO.Name = "BCalcEditONOPO"
        Me.BCalcEditONOPO.NemenitDisabledColor = False
        Me.BCalcEditONOPO.NezobrazovatKalkulacku = True
        Me.BCalcEditONOPO.NezobrazovatNulu = False
        Me.BCalcEditONOPO.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditONOPO.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditONOPO.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditONOPO.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditONOPO.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditONOPO.Properties.Mask.EditMask = resources.GetString("BCalcEditONOPO.Properties.Mask.EditMask")
        Me.BCalcEditONOPO.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditONOPO.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditONOPO.Properties.ReadOnly = True
        Me.BCalcEditONOPO.StyleController = Me.BLayoutControl1
        Me.BCalcEditONOPO.TabStop = False
        Me.BCalcEditONOPO.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditUzavrety
        '
        Me.BCheckEditUzavrety.AutoSizeInLayoutControl = True
        Me.BCheckEditUzavrety.EnterIndex = 0
        Me.BCheckEditUzavrety.EnterStop = False
        Me.BCheckEditUzavrety.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUzavrety, "BCheckEditUzavrety")
        Me.BCheckEditUzavrety.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUzavrety.Name = "BCheckEditUzavrety"
        Me.BCheckEditUzavrety.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.BCheckEditUzavrety.Properties.Caption = resources.GetString("BCheckEditUzavrety.Properties.Caption")
        Me.BCheckEditUzavrety.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSplPodm79
        '
        Me.BCheckEditSplPodm79.EnterIndex = 0
        Me.BCheckEditSplPodm79.EnterStop = False
        Me.BCheckEditSplPodm79.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSplPodm79, "BCheckEditSplPodm79")
        Me.BCheckEditSplPodm79.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSplPodm79.Name = "BCheckEditSplPodm79"
        Me.BCheckEditSplPodm79.Properties.Caption = resources.GetString("BCheckEditSplPodm79.Properties.Caption")
        Me.BCheckEditSplPodm79.StyleController = Me.BLayoutControl1
        '
        'BDateEditDo
        '
        resources.ApplyResources(Me.BDateEditDo, "BDateEditDo")
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterMoveNextControl = True
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDo.Properties.Mask.EditMask = resources.GetString("BDateEditDo.Properties.Mask.EditMask")
        Me.BDateEditDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDo.Properties.ShowWeekNumbers = True
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        '
        'BDateEditOd
        '
        resources.ApplyResources(Me.BDateEditOd, "BDateEditOd")
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterMoveNextControl = True
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOd.Properties.Mask.EditMask = resources.GetString("BDateEditOd.Properties.Mask.EditMask")
        Me.BDateEditOd.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditOd.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditOd.Properties.ShowWeekNumbers = True
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditDefinicia
        '
        Me.BLookUpEditDefinicia.DajLenPrezeranie = False
        Me.BLookUpEditDefinicia.EditValueObject = Nothing
        Me.BLookUpEditDefinicia.EnterIndex = 0
        Me.BLookUpEditDefinicia.EnterMoveNextControl = True
        Me.BLookUpEditDefinicia.EnterStop = False
        Me.BLookUpEditDefinicia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDefinicia, "BLookUpEditDefinicia")
        Me.BLookUpEditDefinicia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDefinicia.Name = "BLookUpEditDefinicia"
        Me.BLookUpEditDefinicia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDefinicia.NoUpAndDown = True
        Me.BLookUpEditDefinicia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDefinicia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDefinicia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDefinicia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDefinicia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDefinicia.Properties.NullText = resources.GetString("BLookUpEditDefinicia.Properties.NullText")
        Me.BLookUpEditDefinicia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDefinicia.VypniTriBodkyTlacitka = False
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterMoveNextControl = True
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxTyp
        '
        Me.BImageComboBoxTyp.EnterIndex = 0
        Me.BImageComboBoxTyp.EnterMoveNextControl = True
        Me.BImageComboBoxTyp.EnterStop = False
        Me.BImageComboBoxTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxTyp, "BImageComboBoxTyp")
        Me.BImageComboBoxTyp.Name = "BImageComboBoxTyp"
        Me.BImageComboBoxTyp.NoUpAndDown = True
        Me.BImageComboBoxTyp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxTyp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxTyp.Properties.NullText = resources.GetString("BImageComboBoxTyp.Properties.NullText")
        Me.BImageComboBoxTyp.StyleController = Me.BLayoutControl1
        '
        'BCalcEditNO
        '
        Me.BCalcEditNO.EnterIndex = 0
        Me.BCalcEditNO.EnterStop = False
        Me.BCalcEditNO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNO, "BCalcEditNO")
        Me.BCalcEditNO.Name = "BCalcEditNO"
        Me.BCalcEditNO.NemenitDisabledColor = False
        Me.BCalcEditNO.NezobrazovatKalkulacku = True
        Me.BCalcEditNO.NezobrazovatNulu = False
        Me.BCalcEditNO.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditNO.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditNO.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditNO.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditNO.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditNO.Properties.Mask.EditMask = resources.GetString("BCalcEditNO.Properties.Mask.EditMask")
        Me.BCalcEditNO.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditNO.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditNO.Properties.ReadOnly = True
        Me.BCalcEditNO.StyleController = Me.BLayoutControl1
        Me.BCalcEditNO.TabStop = False
        Me.BCalcEditNO.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDP
        '
        Me.BCalcEditDP.EnterIndex = 0
        Me.BCalcEditDP.EnterStop = False
        Me.BCalcEditDP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDP, "BCalcEditDP")
        Me.BCalcEditDP.Name = "BCalcEditDP"
        Me.BCalcEditDP.NemenitDisabledColor = False
        Me.BCalcEditDP.NezobrazovatKalkulacku = True
        Me.BCalcEditDP.NezobrazovatNulu = False
        Me.BCalcEditDP.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditDP.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditDP.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditDP.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditDP.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditDP.Properties.Mask.EditMask = resources.GetString("BCalcEditDP.Properties.Mask.EditMask")
        Me.BCalcEditDP.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditDP.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditDP.Properties.ReadOnly = True
        Me.BCalcEditDP.StyleController = Me.BLayoutControl1
        Me.BCalcEditDP.TabStop = False
        Me.BCalcEditDP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterIndex = 0
        Me.BCalcEditRok.EnterStop = False
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRok, "BCalcEditRok")
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NemenitDisabledColor = False
        Me.BCalcEditRok.NezobrazovatKalkulacku = True
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDodatocneDP
        '
        resources.ApplyResources(Me.BDateEditDodatocneDP, "BDateEditDodatocneDP")
        Me.BDateEditDodatocneDP.EnterIndex = 0
        Me.BDateEditDodatocneDP.EnterMoveNextControl = True
        Me.BDateEditDodatocneDP.EnterStop = False
        Me.BDateEditDodatocneDP.HodnotaAutomatickyPamatat = False
        Me.BDateEditDodatocneDP.Name = "BDateEditDodatocneDP"
        Me.BDateEditDodatocneDP.NoUpAndDown = True
        Me.BDateEditDodatocneDP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDodatocneDP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDodatocneDP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDodatocneDP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDodatocneDP.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDodatocneDP.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDodatocneDP.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDodatocneDP.Properties.Mask.EditMask = resources.GetString("BDateEditDodatocneDP.Properties.Mask.EditMask")
        Me.BDateEditDodatocneDP.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDodatocneDP.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDodatocneDP.Properties.ShowWeekNumbers = True
        Me.BDateEditDodatocneDP.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDodatocneDP.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcKontrolnyVykaz
        '
        Me.BLookUpEditXpcKontrolnyVykaz.DajLenPrezeranie = False
        Me.BLookUpEditXpcKontrolnyVykaz.EditValueObject = Nothing
        Me.BLookUpEditXpcKontrolnyVykaz.EnterIndex = 0
        Me.BLookUpEditXpcKontrolnyVykaz.EnterMoveNextControl = True
        Me.BLookUpEditXpcKontrolnyVykaz.EnterStop = False
        Me.BLookUpEditXpcKontrolnyVykaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKontrolnyVykaz, "BLookUpEditXpcKontrolnyVykaz")
        Me.BLookUpEditXpcKontrolnyVykaz.Name = "BLookUpEditXpcKontrolnyVykaz"
        Me.BLookUpEditXpcKontrolnyVykaz.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKontrolnyVykaz.NoUpAndDown = True
        Me.BLookUpEditXpcKontrolnyVykaz.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcKontrolnyVykaz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcKontrolnyVykaz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcKontrolnyVykaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKontrolnyVykaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKontrolnyVykaz.Properties.NullText = resources.GetString("BLookUpEditXpcKontrolnyVykaz.Properties.NullText")
        Me.BLookUpEditXpcKontrolnyVykaz.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKontrolnyVykaz.VypniTriBodkyTlacitka = False
        '
        'BCheckEditNevzniklaPovinnost
        '
        Me.BCheckEditNevzniklaPovinnost.EnterIndex = 0
        Me.BCheckEditNevzniklaPovinnost.EnterStop = False
        Me.BCheckEditNevzniklaPovinnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNevzniklaPovinnost, "BCheckEditNevzniklaPovinnost")
        Me.BCheckEditNevzniklaPovinnost.Name = "BCheckEditNevzniklaPovinnost"
        Me.BCheckEditNevzniklaPovinnost.Properties.Caption = resources.GetString("BCheckEditNevzniklaPovinnost.Properties.Caption")
        Me.BCheckEditNevzniklaPovinnost.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumVyhlasenia
        '
        resources.ApplyResources(Me.BDateEditDatumVyhlasenia, "BDateEditDatumVyhlasenia")
        Me.BDateEditDatumVyhlasenia.EnterIndex = 0
        Me.BDateEditDatumVyhlasenia.EnterMoveNextControl = True
        Me.BDateEditDatumVyhlasenia.EnterStop = False
        Me.BDateEditDatumVyhlasenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyhlasenia.Name = "BDateEditDatumVyhlasenia"
        Me.BDateEditDatumVyhlasenia.NoUpAndDown = True
        Me.BDateEditDatumVyhlasenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVyhlasenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyhlasenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyhlasenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVyhlasenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVyhlasenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVyhlasenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVyhlasenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumVyhlasenia.Properties.Mask.EditMask")
        Me.BDateEditDatumVyhlasenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumVyhlasenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumVyhlasenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVyhlasenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyhlasenia.StyleController = Me.BLayoutControl1
        '
        'BRadioGroupPlatitelDane
        '
        resources.ApplyResources(Me.BRadioGroupPlatitelDane, "BRadioGroupPlatitelDane")
        Me.BRadioGroupPlatitelDane.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupPlatitelDane.Name = "BRadioGroupPlatitelDane"
        Me.BRadioGroupPlatitelDane.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupPlatitelDane.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupPlatitelDane.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupPlatitelDane.Properties.Columns = 1
        Me.BRadioGroupPlatitelDane.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.BRadioGroupPlatitelDane.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupPlatitelDane.Properties.Items"), resources.GetString("BRadioGroupPlatitelDane.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupPlatitelDane.Properties.Items2"), resources.GetString("BRadioGroupPlatitelDane.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupPlatitelDane.Properties.Items4"), resources.GetString("BRadioGroupPlatitelDane.Properties.Items5")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupPlatitelDane.Properties.Items6"), resources.GetString("BRadioGroupPlatitelDane.Properties.Items7")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupPlatitelDane.Properties.Items8"), resources.GetString("BRadioGroupPlatitelDane.Properties.Items9"))})
        Me.BRadioGroupPlatitelDane.StyleController = Me.BLayoutControl1
        '
        'ButtonEditCestaNaUlozenieDanPrehladov
        '
        Me.ButtonEditCestaNaUlozenieDanPrehladov.EnterIndex = 0
        Me.ButtonEditCestaNaUlozenieDanPrehladov.EnterStop = False
        Me.ButtonEditCestaNaUlozenieDanPrehladov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ButtonEditCestaNaUlozenieDanPrehladov, "ButtonEditCestaNaUlozenieDanPrehladov")
        Me.ButtonEditCestaNaUlozenieDanPrehladov.Name = "ButtonEditCestaNaUlozenieDanPrehladov"
        Me.ButtonEditCestaNaUlozenieDanPrehladov.NoUpAndDown = True
        Me.ButtonEditCestaNaUlozenieDanPrehladov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ButtonEditCestaNaUlozenieDanPrehladov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ButtonEditCestaNaUlozenieDanPrehladov.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem10, Me.LayoutControlItemMesKvart, Me.LayoutControlItem15, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayKontrolnyVykaz, Me.EmptySpaceItem6, Me.LayoutControlItem1, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.EmptySpaceItem1, Me.SimpleLabelItem1, Me.LayoutControlItem9, Me.LayoutControlItem4, Me.LayoutControlItem8, Me.EmptySpaceItem4, Me.layDatumDodatocne, Me.LayNevzniklaPovinnost, Me.LayPlatitelDane, Me.EmptySpaceItem5, Me.SimpleLabelItem2, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.layDatumVyhlasenia, Me.LayCestanaUlozenieDanPrehladov, Me.EmptySpaceItem11, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem7, Me.BLayoutControlItem5, Me.BLayoutControlItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(652, 631)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditDefinicia
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(578, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditOd
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(200, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditDo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(210, 72)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(201, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BImageComboBoxTyp
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(200, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItemMesKvart
        '
        Me.LayoutControlItemMesKvart.Control = Me.BCalcEditMesKvart
        Me.LayoutControlItemMesKvart.Location = New System.Drawing.Point(210, 48)
        Me.LayoutControlItemMesKvart.Name = "LayoutControlItemMesKvart"
        Me.LayoutControlItemMesKvart.Size = New System.Drawing.Size(201, 24)
        resources.ApplyResources(Me.LayoutControlItemMesKvart, "LayoutControlItemMesKvart")
        Me.LayoutControlItemMesKvart.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(421, 48)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(201, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(66, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(421, 72)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(211, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(578, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(54, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayKontrolnyVykaz
        '
        Me.LayKontrolnyVykaz.Control = Me.BLookUpEditXpcKontrolnyVykaz
        resources.ApplyResources(Me.LayKontrolnyVykaz, "LayKontrolnyVykaz")
        Me.LayKontrolnyVykaz.Location = New System.Drawing.Point(0, 24)
        Me.LayKontrolnyVykaz.Name = "LayKontrolnyVykaz"
        Me.LayKontrolnyVykaz.Size = New System.Drawing.Size(578, 24)
        Me.LayKontrolnyVykaz.TextSize = New System.Drawing.Size(66, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(578, 24)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(54, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(632, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCalcEditONOPO
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 196)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(305, 24)
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(165, 0)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditNO
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 172)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(305, 24)
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(165, 0)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditDP
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 148)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(305, 24)
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(165, 0)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(305, 148)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(327, 72)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 120)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(632, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditUzavrety
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 248)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(632, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BRadioGroupStav
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 296)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 81)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(60, 81)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(215, 81)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditSplPodm79
        Me.LayoutControlItem8.Location = New System.Drawing.Point(225, 404)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(407, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 452)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(632, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'layDatumDodatocne
        '
        Me.layDatumDodatocne.Control = Me.BDateEditDodatocneDP
        resources.ApplyResources(Me.layDatumDodatocne, "layDatumDodatocne")
        Me.layDatumDodatocne.Location = New System.Drawing.Point(0, 377)
        Me.layDatumDodatocne.Name = "layDatumDodatocne"
        Me.layDatumDodatocne.Size = New System.Drawing.Size(215, 24)
        Me.layDatumDodatocne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layDatumDodatocne.TextSize = New System.Drawing.Size(88, 13)
        Me.layDatumDodatocne.TextToControlDistance = 5
        '
        'LayNevzniklaPovinnost
        '
        Me.LayNevzniklaPovinnost.Control = Me.BCheckEditNevzniklaPovinnost
        resources.ApplyResources(Me.LayNevzniklaPovinnost, "LayNevzniklaPovinnost")
        Me.LayNevzniklaPovinnost.Location = New System.Drawing.Point(0, 272)
        Me.LayNevzniklaPovinnost.Name = "LayNevzniklaPovinnost"
        Me.LayNevzniklaPovinnost.Size = New System.Drawing.Size(215, 24)
        Me.LayNevzniklaPovinnost.TextSize = New System.Drawing.Size(0, 0)
        Me.LayNevzniklaPovinnost.TextVisible = False
        '
        'LayPlatitelDane
        '
        Me.LayPlatitelDane.Control = Me.BRadioGroupPlatitelDane
        resources.ApplyResources(Me.LayPlatitelDane, "LayPlatitelDane")
        Me.LayPlatitelDane.Location = New System.Drawing.Point(225, 272)
        Me.LayPlatitelDane.Name = "LayPlatitelDane"
        Me.LayPlatitelDane.Size = New System.Drawing.Size(390, 132)
        Me.LayPlatitelDane.TextSize = New System.Drawing.Size(0, 0)
        Me.LayPlatitelDane.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(615, 272)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(17, 132)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 220)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(632, 28)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(166, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(215, 272)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 180)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(200, 48)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(411, 48)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(622, 48)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'layDatumVyhlasenia
        '
        Me.layDatumVyhlasenia.Control = Me.BDateEditDatumVyhlasenia
        resources.ApplyResources(Me.layDatumVyhlasenia, "layDatumVyhlasenia")
        Me.layDatumVyhlasenia.Location = New System.Drawing.Point(0, 401)
        Me.layDatumVyhlasenia.Name = "layDatumVyhlasenia"
        Me.layDatumVyhlasenia.Size = New System.Drawing.Size(215, 51)
        Me.layDatumVyhlasenia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDatumVyhlasenia.TextSize = New System.Drawing.Size(88, 13)
        Me.layDatumVyhlasenia.TextToControlDistance = 5
        '
        'LayCestanaUlozenieDanPrehladov
        '
        Me.LayCestanaUlozenieDanPrehladov.Control = Me.ButtonEditCestaNaUlozenieDanPrehladov
        resources.ApplyResources(Me.LayCestanaUlozenieDanPrehladov, "LayCestanaUlozenieDanPrehladov")
        Me.LayCestanaUlozenieDanPrehladov.Location = New System.Drawing.Point(0, 462)
        Me.LayCestanaUlozenieDanPrehladov.Name = "LayCestanaUlozenieDanPrehladov"
        Me.LayCestanaUlozenieDanPrehladov.Size = New System.Drawing.Size(632, 24)
        Me.LayCestanaUlozenieDanPrehladov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayCestanaUlozenieDanPrehladov.TextSize = New System.Drawing.Size(190, 13)
        Me.LayCestanaUlozenieDanPrehladov.TextToControlDistance = 5
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 486)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(632, 12)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNeuplatnitNO
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(225, 428)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(407, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditOrganizacia
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 539)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(632, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(66, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditUcetDP
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 563)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(315, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(134, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditUcetNO
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 587)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(315, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(134, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BLabel1
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 498)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(632, 41)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BLookUpEditHSdp
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(315, 563)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(317, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(13, 13)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BLookUpEditHSno
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(315, 587)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(317, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(13, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'EditDphVykaz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDphVykaz"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditHSno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHSdp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeuplatnitNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMesKvart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditONOPO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUzavrety.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSplPodm79.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDefinicia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDodatocneDP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDodatocneDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcKontrolnyVykaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNevzniklaPovinnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyhlasenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyhlasenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupPlatitelDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditCestaNaUlozenieDanPrehladov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMesKvart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayKontrolnyVykaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumDodatocne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayNevzniklaPovinnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayPlatitelDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumVyhlasenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCestanaUlozenieDanPrehladov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

  End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BRadioGroupStav As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BCalcEditMesKvart As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditONOPO As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BCheckEditUzavrety As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditSplPodm79 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLookUpEditDefinicia As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BImageComboBoxTyp As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BCalcEditNO As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BCalcEditDP As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BCalcEditRok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDodatocneDP As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemMesKvart As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcKontrolnyVykaz As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayKontrolnyVykaz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditNevzniklaPovinnost As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BDateEditDatumVyhlasenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BRadioGroupPlatitelDane As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents ButtonEditCestaNaUlozenieDanPrehladov As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layDatumDodatocne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayNevzniklaPovinnost As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layDatumVyhlasenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayPlatitelDane As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayCestanaUlozenieDanPrehladov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditNeuplatnitNO As ObneDor.Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
  Friend WithEvents BLookUpEditHSno As ObneDor.Fw.Win.bLookUpEditXpc
  Friend WithEvents BLookUpEditHSdp As ObneDor.Fw.Win.bLookUpEditXpc
  Friend WithEvents BLookUpEditUcetNO As ObneDor.Fw.Win.bLookUpEditXpc
  Friend WithEvents BLookUpEditUcetDP As ObneDor.Fw.Win.bLookUpEditXpc
  Friend WithEvents BLookUpEditOrganizacia As ObneDor.Fw.Win.bLookUpEditXpc
  Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

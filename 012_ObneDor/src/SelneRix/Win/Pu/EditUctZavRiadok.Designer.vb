Namespace SelneRix.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditUctZavRiadok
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUctZavRiadok))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditBrutto = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelGridDetaily = New ObneDor.EcoSun.Win.Pu.uPanelGridUctZavDetail()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloRiadku = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditKorekcia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNetto = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMinRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditOznRiadku = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditBruttoZaok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKorekciaZaok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNettoZaok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMinRokZaok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPorCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layBrutto = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKorekcia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNetto = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layBruttoZaok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKorekciaZaok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNettoZaok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditBrutto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloRiadku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKorekcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNetto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMinRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOznRiadku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditBruttoZaok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKorekciaZaok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNettoZaok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMinRokZaok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPorCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKorekcia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBruttoZaok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKorekciaZaok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNettoZaok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditBrutto)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDetaily)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloRiadku)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKorekcia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNetto)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMinRok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOznRiadku)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditBruttoZaok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKorekciaZaok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNettoZaok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMinRokZaok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPorCislo)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(543, 355, 335, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditBrutto
        '
        resources.ApplyResources(Me.BCalcEditBrutto, "BCalcEditBrutto")
        Me.BCalcEditBrutto.EnterIndex = 0
        Me.BCalcEditBrutto.EnterMoveNextControl = True
        Me.BCalcEditBrutto.EnterStop = False
        Me.BCalcEditBrutto.HodnotaAutomatickyPamatat = False
        Me.BCalcEditBrutto.MenuManager = Me.BarManagerEdit
        Me.BCalcEditBrutto.Name = "BCalcEditBrutto"
        Me.BCalcEditBrutto.NemenitDisabledColor = False
        Me.BCalcEditBrutto.NezobrazovatKalkulacku = True
        Me.BCalcEditBrutto.NezobrazovatNulu = False
        Me.BCalcEditBrutto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditBrutto.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditBrutto.Properties.Buttons1"), CType(resources.GetObject("BCalcEditBrutto.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditBrutto.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditBrutto.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditBrutto.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BCalcEditBrutto.Properties.Buttons6"), CType(resources.GetObject("BCalcEditBrutto.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditBrutto.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditBrutto.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditBrutto.Properties.Mask.EditMask = resources.GetString("BCalcEditBrutto.Properties.Mask.EditMask")
        Me.BCalcEditBrutto.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditBrutto.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditBrutto.Properties.ReadOnly = True
        Me.BCalcEditBrutto.StyleController = Me.BLayoutControl1
        Me.BCalcEditBrutto.TabStop = False
        Me.BCalcEditBrutto.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelGridDetaily
        '
        Me.UPanelGridDetaily.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDetaily.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDetaily.ChangeColumnsDict = Nothing
        Me.UPanelGridDetaily.DataObjectType = Nothing
        Me.UPanelGridDetaily.DataSource = Nothing
        Me.UPanelGridDetaily.DataTypeCollection = Nothing
        Me.UPanelGridDetaily.DC_Postfix = ""
        Me.UPanelGridDetaily.filteringUIContext = Nothing
        Me.UPanelGridDetaily.FormatColumnsDict = Nothing
        Me.UPanelGridDetaily.GridID = Nothing
        Me.UPanelGridDetaily.GridStatusBar = CType(0, Byte)
        Me.UPanelGridDetaily.IsLinqDatasource = False
        Me.UPanelGridDetaily.jePrezeraciMod = False
        Me.UPanelGridDetaily.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDetaily, "UPanelGridDetaily")
        Me.UPanelGridDetaily.MaSumary = False
        Me.UPanelGridDetaily.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDetaily.Name = "UPanelGridDetaily"
        Me.UPanelGridDetaily.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDetaily.NechcemNacitavatPohlady = False
        Me.UPanelGridDetaily.NechcemSpravuFiltrov = False
        Me.UPanelGridDetaily.NedavatMesiacDoTextu = False
        Me.UPanelGridDetaily.NotSaveRestore = False
        Me.UPanelGridDetaily.oAplikaciaData = Nothing
        Me.UPanelGridDetaily.oAplikaciaWin = Nothing
        Me.UPanelGridDetaily.ObdobiePanelu = Nothing
        Me.UPanelGridDetaily.Oid = ""
        Me.UPanelGridDetaily.oStlpceHelper = Nothing
        Me.UPanelGridDetaily.ParentPanel = Nothing
        Me.UPanelGridDetaily.PivotForm = Nothing
        Me.UPanelGridDetaily.PomObjectType = Nothing
        Me.UPanelGridDetaily.PovolDragDropNaPaneli = False
        Me.UPanelGridDetaily.PriamaTlac = False
        Me.UPanelGridDetaily.QuickSearchEnabled = False
        Me.UPanelGridDetaily.RiadkovaEditacia = False
        Me.UPanelGridDetaily.RokVisible = False
        Me.UPanelGridDetaily.SchovavatTooBar = False
        Me.UPanelGridDetaily.SchovavatZalozku = False
        Me.UPanelGridDetaily.SpravcaRozlozeni = Nothing
        Me.UPanelGridDetaily.StlpcePostFix = Nothing
        Me.UPanelGridDetaily.StlpcePostFixPivot = Nothing
        Me.UPanelGridDetaily.Uow = Nothing
        Me.UPanelGridDetaily.UseQuickSearch = True
        Me.UPanelGridDetaily.ZakazKopia = False
        Me.UPanelGridDetaily.ZobrazitBarNadpis = True
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.Properties.ReadOnly = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloRiadku
        '
        Me.BTextEditCisloRiadku.EnterIndex = 0
        Me.BTextEditCisloRiadku.EnterMoveNextControl = True
        Me.BTextEditCisloRiadku.EnterStop = False
        Me.BTextEditCisloRiadku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloRiadku, "BTextEditCisloRiadku")
        Me.BTextEditCisloRiadku.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloRiadku.Name = "BTextEditCisloRiadku"
        Me.BTextEditCisloRiadku.NoUpAndDown = True
        Me.BTextEditCisloRiadku.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloRiadku.Properties.ReadOnly = True
        Me.BTextEditCisloRiadku.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloRiadku.StyleController = Me.BLayoutControl1
        '
        'BCalcEditKorekcia
        '
        resources.ApplyResources(Me.BCalcEditKorekcia, "BCalcEditKorekcia")
        Me.BCalcEditKorekcia.EnterIndex = 0
        Me.BCalcEditKorekcia.EnterMoveNextControl = True
        Me.BCalcEditKorekcia.EnterStop = False
        Me.BCalcEditKorekcia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKorekcia.Name = "BCalcEditKorekcia"
        Me.BCalcEditKorekcia.NemenitDisabledColor = False
        Me.BCalcEditKorekcia.NezobrazovatKalkulacku = True
        Me.BCalcEditKorekcia.NezobrazovatNulu = False
        Me.BCalcEditKorekcia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKorekcia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditKorekcia.Properties.Buttons1"), CType(resources.GetObject("BCalcEditKorekcia.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditKorekcia.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditKorekcia.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditKorekcia.Properties.Buttons5"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BCalcEditKorekcia.Properties.Buttons6"), CType(resources.GetObject("BCalcEditKorekcia.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditKorekcia.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditKorekcia.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditKorekcia.Properties.Mask.EditMask = resources.GetString("BCalcEditKorekcia.Properties.Mask.EditMask")
        Me.BCalcEditKorekcia.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditKorekcia.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditKorekcia.Properties.ReadOnly = True
        Me.BCalcEditKorekcia.StyleController = Me.BLayoutControl1
        Me.BCalcEditKorekcia.TabStop = False
        Me.BCalcEditKorekcia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNetto
        '
        resources.ApplyResources(Me.BCalcEditNetto, "BCalcEditNetto")
        Me.BCalcEditNetto.EnterIndex = 0
        Me.BCalcEditNetto.EnterMoveNextControl = True
        Me.BCalcEditNetto.EnterStop = False
        Me.BCalcEditNetto.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNetto.Name = "BCalcEditNetto"
        Me.BCalcEditNetto.NemenitDisabledColor = False
        Me.BCalcEditNetto.NezobrazovatKalkulacku = True
        Me.BCalcEditNetto.NezobrazovatNulu = False
        Me.BCalcEditNetto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNetto.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditNetto.Properties.Buttons1"), CType(resources.GetObject("BCalcEditNetto.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditNetto.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditNetto.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditNetto.Properties.Buttons5"), Boolean), EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("BCalcEditNetto.Properties.Buttons6"), CType(resources.GetObject("BCalcEditNetto.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditNetto.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditNetto.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditNetto.Properties.Mask.EditMask = resources.GetString("BCalcEditNetto.Properties.Mask.EditMask")
        Me.BCalcEditNetto.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditNetto.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditNetto.Properties.ReadOnly = True
        Me.BCalcEditNetto.StyleController = Me.BLayoutControl1
        Me.BCalcEditNetto.TabStop = False
        Me.BCalcEditNetto.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMinRok
        '
        resources.ApplyResources(Me.BCalcEditMinRok, "BCalcEditMinRok")
        Me.BCalcEditMinRok.EnterIndex = 0
        Me.BCalcEditMinRok.EnterMoveNextControl = True
        Me.BCalcEditMinRok.EnterStop = False
        Me.BCalcEditMinRok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMinRok.Name = "BCalcEditMinRok"
        Me.BCalcEditMinRok.NemenitDisabledColor = False
        Me.BCalcEditMinRok.NezobrazovatKalkulacku = True
        Me.BCalcEditMinRok.NezobrazovatNulu = False
        Me.BCalcEditMinRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMinRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditMinRok.Properties.Buttons1"), CType(resources.GetObject("BCalcEditMinRok.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditMinRok.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditMinRok.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditMinRok.Properties.Buttons5"), Boolean), EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, resources.GetString("BCalcEditMinRok.Properties.Buttons6"), CType(resources.GetObject("BCalcEditMinRok.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditMinRok.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditMinRok.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditMinRok.Properties.Mask.EditMask = resources.GetString("BCalcEditMinRok.Properties.Mask.EditMask")
        Me.BCalcEditMinRok.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditMinRok.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditMinRok.Properties.ReadOnly = True
        Me.BCalcEditMinRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditMinRok.TabStop = False
        Me.BCalcEditMinRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditOznRiadku
        '
        Me.BTextEditOznRiadku.EnterIndex = 0
        Me.BTextEditOznRiadku.EnterMoveNextControl = True
        Me.BTextEditOznRiadku.EnterStop = False
        Me.BTextEditOznRiadku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOznRiadku, "BTextEditOznRiadku")
        Me.BTextEditOznRiadku.Name = "BTextEditOznRiadku"
        Me.BTextEditOznRiadku.NoUpAndDown = True
        Me.BTextEditOznRiadku.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOznRiadku.Properties.ReadOnly = True
        Me.BTextEditOznRiadku.ReadOnlyKeepNormalColors = True
        Me.BTextEditOznRiadku.StyleController = Me.BLayoutControl1
        '
        'BCalcEditBruttoZaok
        '
        resources.ApplyResources(Me.BCalcEditBruttoZaok, "BCalcEditBruttoZaok")
        Me.BCalcEditBruttoZaok.EnterIndex = 0
        Me.BCalcEditBruttoZaok.EnterMoveNextControl = True
        Me.BCalcEditBruttoZaok.EnterStop = False
        Me.BCalcEditBruttoZaok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditBruttoZaok.Name = "BCalcEditBruttoZaok"
        Me.BCalcEditBruttoZaok.NemenitDisabledColor = False
        Me.BCalcEditBruttoZaok.NezobrazovatKalkulacku = True
        Me.BCalcEditBruttoZaok.NezobrazovatNulu = False
        Me.BCalcEditBruttoZaok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditBruttoZaok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditBruttoZaok.Properties.Buttons1"), CType(resources.GetObject("BCalcEditBruttoZaok.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditBruttoZaok.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditBruttoZaok.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditBruttoZaok.Properties.Buttons5"), Boolean), EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, resources.GetString("BCalcEditBruttoZaok.Properties.Buttons6"), CType(resources.GetObject("BCalcEditBruttoZaok.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditBruttoZaok.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditBruttoZaok.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditBruttoZaok.Properties.Mask.EditMask = resources.GetString("BCalcEditBruttoZaok.Properties.Mask.EditMask")
        Me.BCalcEditBruttoZaok.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditBruttoZaok.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditBruttoZaok.Properties.ReadOnly = True
        Me.BCalcEditBruttoZaok.StyleController = Me.BLayoutControl1
        Me.BCalcEditBruttoZaok.TabStop = False
        Me.BCalcEditBruttoZaok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKorekciaZaok
        '
        resources.ApplyResources(Me.BCalcEditKorekciaZaok, "BCalcEditKorekciaZaok")
        Me.BCalcEditKorekciaZaok.EnterIndex = 0
        Me.BCalcEditKorekciaZaok.EnterMoveNextControl = True
        Me.BCalcEditKorekciaZaok.EnterStop = False
        Me.BCalcEditKorekciaZaok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKorekciaZaok.Name = "BCalcEditKorekciaZaok"
        Me.BCalcEditKorekciaZaok.NemenitDisabledColor = False
        Me.BCalcEditKorekciaZaok.NezobrazovatKalkulacku = True
        Me.BCalcEditKorekciaZaok.NezobrazovatNulu = False
        Me.BCalcEditKorekciaZaok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKorekciaZaok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditKorekciaZaok.Properties.Buttons1"), CType(resources.GetObject("BCalcEditKorekciaZaok.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditKorekciaZaok.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditKorekciaZaok.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditKorekciaZaok.Properties.Buttons5"), Boolean), EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, resources.GetString("BCalcEditKorekciaZaok.Properties.Buttons6"), CType(resources.GetObject("BCalcEditKorekciaZaok.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditKorekciaZaok.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditKorekciaZaok.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditKorekciaZaok.Properties.Mask.EditMask = resources.GetString("BCalcEditKorekciaZaok.Properties.Mask.EditMask")
        Me.BCalcEditKorekciaZaok.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditKorekciaZaok.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditKorekciaZaok.Properties.ReadOnly = True
        Me.BCalcEditKorekciaZaok.StyleController = Me.BLayoutControl1
        Me.BCalcEditKorekciaZaok.TabStop = False
        Me.BCalcEditKorekciaZaok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNettoZaok
        '
        resources.ApplyResources(Me.BCalcEditNettoZaok, "BCalcEditNettoZaok")
        Me.BCalcEditNettoZaok.EnterIndex = 0
        Me.BCalcEditNettoZaok.EnterMoveNextControl = True
        Me.BCalcEditNettoZaok.EnterStop = False
        Me.BCalcEditNettoZaok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNettoZaok.Name = "BCalcEditNettoZaok"
        Me.BCalcEditNettoZaok.NemenitDisabledColor = False
        Me.BCalcEditNettoZaok.NezobrazovatKalkulacku = True
        Me.BCalcEditNettoZaok.NezobrazovatNulu = False
        Me.BCalcEditNettoZaok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNettoZaok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditNettoZaok.Properties.Buttons1"), CType(resources.GetObject("BCalcEditNettoZaok.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditNettoZaok.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditNettoZaok.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditNettoZaok.Properties.Buttons5"), Boolean), EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, resources.GetString("BCalcEditNettoZaok.Properties.Buttons6"), CType(resources.GetObject("BCalcEditNettoZaok.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditNettoZaok.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditNettoZaok.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditNettoZaok.Properties.Mask.EditMask = resources.GetString("BCalcEditNettoZaok.Properties.Mask.EditMask")
        Me.BCalcEditNettoZaok.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditNettoZaok.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditNettoZaok.Properties.ReadOnly = True
        Me.BCalcEditNettoZaok.StyleController = Me.BLayoutControl1
        Me.BCalcEditNettoZaok.TabStop = False
        Me.BCalcEditNettoZaok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMinRokZaok
        '
        resources.ApplyResources(Me.BCalcEditMinRokZaok, "BCalcEditMinRokZaok")
        Me.BCalcEditMinRokZaok.EnterIndex = 0
        Me.BCalcEditMinRokZaok.EnterMoveNextControl = True
        Me.BCalcEditMinRokZaok.EnterStop = False
        Me.BCalcEditMinRokZaok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMinRokZaok.Name = "BCalcEditMinRokZaok"
        Me.BCalcEditMinRokZaok.NemenitDisabledColor = False
        Me.BCalcEditMinRokZaok.NezobrazovatKalkulacku = True
        Me.BCalcEditMinRokZaok.NezobrazovatNulu = False
        Me.BCalcEditMinRokZaok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMinRokZaok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditMinRokZaok.Properties.Buttons1"), CType(resources.GetObject("BCalcEditMinRokZaok.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditMinRokZaok.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditMinRokZaok.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditMinRokZaok.Properties.Buttons5"), Boolean), EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, resources.GetString("BCalcEditMinRokZaok.Properties.Buttons6"), CType(resources.GetObject("BCalcEditMinRokZaok.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditMinRokZaok.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditMinRokZaok.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditMinRokZaok.Properties.Mask.EditMask = resources.GetString("BCalcEditMinRokZaok.Properties.Mask.EditMask")
        Me.BCalcEditMinRokZaok.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditMinRokZaok.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditMinRokZaok.Properties.ReadOnly = True
        Me.BCalcEditMinRokZaok.StyleController = Me.BLayoutControl1
        Me.BCalcEditMinRokZaok.TabStop = False
        Me.BCalcEditMinRokZaok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPorCislo
        '
        Me.BTextEditPorCislo.EnterIndex = 0
        Me.BTextEditPorCislo.EnterMoveNextControl = True
        Me.BTextEditPorCislo.EnterStop = False
        Me.BTextEditPorCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPorCislo, "BTextEditPorCislo")
        Me.BTextEditPorCislo.Name = "BTextEditPorCislo"
        Me.BTextEditPorCislo.NoUpAndDown = True
        Me.BTextEditPorCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPorCislo.Properties.ReadOnly = True
        Me.BTextEditPorCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditPorCislo.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layBrutto, Me.LayoutControlItem2, Me.TabbedControlGroup1, Me.layKorekcia, Me.layNetto, Me.LayoutControlItem7, Me.layBruttoZaok, Me.layKorekciaZaok, Me.layNettoZaok, Me.LayoutControlItem4, Me.SimpleLabelItem1, Me.LayoutControlItem8, Me.LayoutControlItem5, Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(751, 329)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layBrutto
        '
        Me.layBrutto.Control = Me.BCalcEditBrutto
        resources.ApplyResources(Me.layBrutto, "layBrutto")
        Me.layBrutto.Location = New System.Drawing.Point(0, 24)
        Me.layBrutto.Name = "layBrutto"
        Me.layBrutto.Size = New System.Drawing.Size(137, 24)
        Me.layBrutto.TextSize = New System.Drawing.Size(40, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(137, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(383, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(40, 13)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 110)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(731, 199)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(715, 160)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridDetaily
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(715, 160)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'layKorekcia
        '
        Me.layKorekcia.Control = Me.BCalcEditKorekcia
        resources.ApplyResources(Me.layKorekcia, "layKorekcia")
        Me.layKorekcia.Location = New System.Drawing.Point(137, 24)
        Me.layKorekcia.Name = "layKorekcia"
        Me.layKorekcia.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.layKorekcia.Size = New System.Drawing.Size(129, 24)
        Me.layKorekcia.TextSize = New System.Drawing.Size(40, 13)
        '
        'layNetto
        '
        Me.layNetto.Control = Me.BCalcEditNetto
        resources.ApplyResources(Me.layNetto, "layNetto")
        Me.layNetto.Location = New System.Drawing.Point(266, 24)
        Me.layNetto.Name = "layNetto"
        Me.layNetto.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.layNetto.Size = New System.Drawing.Size(126, 24)
        Me.layNetto.TextSize = New System.Drawing.Size(40, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditMinRok
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(392, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(128, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(40, 13)
        '
        'layBruttoZaok
        '
        Me.layBruttoZaok.Control = Me.BCalcEditBruttoZaok
        resources.ApplyResources(Me.layBruttoZaok, "layBruttoZaok")
        Me.layBruttoZaok.Location = New System.Drawing.Point(0, 76)
        Me.layBruttoZaok.Name = "layBruttoZaok"
        Me.layBruttoZaok.Size = New System.Drawing.Size(137, 24)
        Me.layBruttoZaok.TextSize = New System.Drawing.Size(40, 13)
        '
        'layKorekciaZaok
        '
        Me.layKorekciaZaok.Control = Me.BCalcEditKorekciaZaok
        resources.ApplyResources(Me.layKorekciaZaok, "layKorekciaZaok")
        Me.layKorekciaZaok.Location = New System.Drawing.Point(137, 76)
        Me.layKorekciaZaok.Name = "layKorekciaZaok"
        Me.layKorekciaZaok.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.layKorekciaZaok.Size = New System.Drawing.Size(129, 24)
        Me.layKorekciaZaok.TextSize = New System.Drawing.Size(40, 13)
        '
        'layNettoZaok
        '
        Me.layNettoZaok.Control = Me.BCalcEditNettoZaok
        resources.ApplyResources(Me.layNettoZaok, "layNettoZaok")
        Me.layNettoZaok.Location = New System.Drawing.Point(266, 76)
        Me.layNettoZaok.Name = "layNettoZaok"
        Me.layNettoZaok.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.layNettoZaok.Size = New System.Drawing.Size(126, 24)
        Me.layNettoZaok.TextSize = New System.Drawing.Size(40, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditMinRokZaok
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(392, 76)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(128, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(40, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 48)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(520, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditOznRiadku
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(137, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(40, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditPorCislo
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(520, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(107, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(40, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCisloRiadku
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(627, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(40, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(520, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(211, 28)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(520, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(211, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(520, 76)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(211, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 100)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(731, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditUctZavRiadok
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditUctZavRiadok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditBrutto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloRiadku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKorekcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNetto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMinRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOznRiadku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditBruttoZaok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKorekciaZaok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNettoZaok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMinRokZaok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPorCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKorekcia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBruttoZaok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKorekciaZaok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNettoZaok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents BTextEditCisloRiadku As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridDetaily As uPanelGridUctZavDetail
    Friend WithEvents BCalcEditBrutto As Fw.Win.bCalcEdit
    Friend WithEvents layBrutto As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKorekcia As Fw.Win.bCalcEdit
    Friend WithEvents layKorekcia As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNetto As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditMinRok As Fw.Win.bCalcEdit
    Friend WithEvents layNetto As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditOznRiadku As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditBruttoZaok As Fw.Win.bCalcEdit
    Friend WithEvents layBruttoZaok As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKorekciaZaok As Fw.Win.bCalcEdit
    Friend WithEvents layKorekciaZaok As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNettoZaok As Fw.Win.bCalcEdit
    Friend WithEvents layNettoZaok As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMinRokZaok As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTextEditPorCislo As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem

End Class
End Namespace

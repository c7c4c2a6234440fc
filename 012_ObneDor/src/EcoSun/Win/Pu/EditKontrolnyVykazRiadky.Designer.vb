Imports ObneDor.EcoSun.Win.XpoHelp
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditKontrolnyVykazRiadky
    Inherits _frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKontrolnyVykazRiadky))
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridXml = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridDPH1 = New ObneDor.EcoSun.Win.uPanelGridDPH()
        Me.BSpinEditSuma = New ObneDor.Fw.Win.bCalcEditBold()
        Me.UPanelGridDetaily = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRiadok = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditBoldSumaDph = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditBoldSumaZaklad = New ObneDor.Fw.Win.bCalcEditBold()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.grpDoklady = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpDefinicia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaDPH = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaZaklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSpinEditSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRiadok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditBoldSumaDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditBoldSumaZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDefinicia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridXml)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDPH1)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditSuma)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDetaily)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRiadok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditBoldSumaDph)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditBoldSumaZaklad)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(640, 74, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridXml
        '
        Me.UPanelGridXml.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridXml.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridXml.ChangeColumnsDict = Nothing
        Me.UPanelGridXml.DataObjectType = Nothing
        Me.UPanelGridXml.DataSource = Nothing
        Me.UPanelGridXml.DataTypeCollection = Nothing
        Me.UPanelGridXml.DC_Postfix = ""
        Me.UPanelGridXml.filteringUIContext = Nothing
        Me.UPanelGridXml.FormatColumnsDict = Nothing
        Me.UPanelGridXml.GridID = Nothing
        Me.UPanelGridXml.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.Default
        Me.UPanelGridXml.IsLinqDatasource = False
        Me.UPanelGridXml.jePrezeraciMod = False
        Me.UPanelGridXml.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridXml, "UPanelGridXml")
        Me.UPanelGridXml.MaSumary = False
        Me.UPanelGridXml.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridXml.Name = "UPanelGridXml"
        Me.UPanelGridXml.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridXml.NechcemNacitavatPohlady = False
        Me.UPanelGridXml.NechcemSpravuFiltrov = False
        Me.UPanelGridXml.NedavatMesiacDoTextu = False
        Me.UPanelGridXml.NotSaveRestore = False
        Me.UPanelGridXml.oAplikaciaData = Nothing
        Me.UPanelGridXml.oAplikaciaWin = Nothing
        Me.UPanelGridXml.ObdobiePanelu = Nothing
        Me.UPanelGridXml.Oid = ""
        Me.UPanelGridXml.ParentPanel = Nothing
        Me.UPanelGridXml.PivotForm = Nothing
        Me.UPanelGridXml.PomObjectType = Nothing
        Me.UPanelGridXml.PovolDragDropNaPaneli = False
        Me.UPanelGridXml.PriamaTlac = False
        Me.UPanelGridXml.QuickSearchEnabled = False
        Me.UPanelGridXml.RiadkovaEditacia = False
        Me.UPanelGridXml.RokVisible = False
        Me.UPanelGridXml.SchovavatTooBar = False
        Me.UPanelGridXml.SchovavatZalozku = False
        Me.UPanelGridXml.SpravcaRozlozeni = Nothing
        Me.UPanelGridXml.StlpcePostFix = Nothing
        Me.UPanelGridXml.StlpcePostFixPivot = Nothing
        Me.UPanelGridXml.Uow = Nothing
        Me.UPanelGridXml.UseQuickSearch = True
        Me.UPanelGridXml.ZakazKopia = False
        Me.UPanelGridXml.ZobrazitBarNadpis = True
        '
        'UPanelGridDPH1
        '
        Me.UPanelGridDPH1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDPH1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDPH1.ChangeColumnsDict = Nothing
        Me.UPanelGridDPH1.DataObjectType = Nothing
        Me.UPanelGridDPH1.DataSource = Nothing
        Me.UPanelGridDPH1.DataTypeCollection = Nothing
        Me.UPanelGridDPH1.DC_Postfix = ""
        Me.UPanelGridDPH1.filteringUIContext = Nothing
        Me.UPanelGridDPH1.FormatColumnsDict = Nothing
        Me.UPanelGridDPH1.GridID = Nothing
        Me.UPanelGridDPH1.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.Default
        Me.UPanelGridDPH1.IsLinqDatasource = False
        Me.UPanelGridDPH1.jePrezeraciMod = False
        Me.UPanelGridDPH1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDPH1, "UPanelGridDPH1")
        Me.UPanelGridDPH1.MaSumary = False
        Me.UPanelGridDPH1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDPH1.Name = "UPanelGridDPH1"
        Me.UPanelGridDPH1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDPH1.NechcemNacitavatPohlady = False
        Me.UPanelGridDPH1.NechcemSpravuFiltrov = False
        Me.UPanelGridDPH1.NedavatMesiacDoTextu = False
        Me.UPanelGridDPH1.NotSaveRestore = False
        Me.UPanelGridDPH1.oAplikaciaData = Nothing
        Me.UPanelGridDPH1.oAplikaciaWin = Nothing
        Me.UPanelGridDPH1.ObdobiePanelu = Nothing
        Me.UPanelGridDPH1.Oid = ""
        Me.UPanelGridDPH1.ParentPanel = Nothing
        Me.UPanelGridDPH1.PivotForm = Nothing
        Me.UPanelGridDPH1.PomObjectType = Nothing
        Me.UPanelGridDPH1.PovolDragDropNaPaneli = False
        Me.UPanelGridDPH1.PriamaTlac = False
        Me.UPanelGridDPH1.QuickSearchEnabled = False
        Me.UPanelGridDPH1.RiadkovaEditacia = False
        Me.UPanelGridDPH1.RokVisible = False
        Me.UPanelGridDPH1.SchovavatTooBar = False
        Me.UPanelGridDPH1.SchovavatZalozku = False
        Me.UPanelGridDPH1.SpravcaRozlozeni = Nothing
        Me.UPanelGridDPH1.StlpcePostFix = Nothing
        Me.UPanelGridDPH1.StlpcePostFixPivot = Nothing
        Me.UPanelGridDPH1.Uow = Nothing
        Me.UPanelGridDPH1.UseQuickSearch = True
        Me.UPanelGridDPH1.ZakazKopia = False
        Me.UPanelGridDPH1.ZobrazitBarNadpis = True
        '
        'BSpinEditSuma
        '
        resources.ApplyResources(Me.BSpinEditSuma, "BSpinEditSuma")
        Me.BSpinEditSuma.EnterIndex = 0
        Me.BSpinEditSuma.EnterMoveNextControl = True
        Me.BSpinEditSuma.EnterStop = False
        Me.BSpinEditSuma.HodnotaAutomatickyPamatat = False
        Me.BSpinEditSuma.MenuManager = Me.BarManagerEdit
        Me.BSpinEditSuma.Name = "BSpinEditSuma"
        Me.BSpinEditSuma.NemenitDisabledColor = False
        Me.BSpinEditSuma.NezobrazovatKalkulacku = True
        Me.BSpinEditSuma.NezobrazovatNulu = False
        Me.BSpinEditSuma.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BSpinEditSuma.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BSpinEditSuma.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BSpinEditSuma.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BSpinEditSuma.Properties.Appearance.Options.UseFont = True
        Me.BSpinEditSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BSpinEditSuma.Properties.Buttons1"), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons2"), Integer), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons3"), Boolean), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons4"), Boolean), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BSpinEditSuma.Properties.Buttons6"), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons7"), Object), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BSpinEditSuma.Properties.Mask.EditMask = resources.GetString("BSpinEditSuma.Properties.Mask.EditMask")
        Me.BSpinEditSuma.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BSpinEditSuma.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BSpinEditSuma.Properties.ReadOnly = True
        Me.BSpinEditSuma.StyleController = Me.BLayoutControl1
        Me.BSpinEditSuma.TabStop = False
        Me.BSpinEditSuma.ZobrazovatNulyZaDesCiarkou = False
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
        Me.UPanelGridDetaily.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.Default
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
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.Properties.ReadOnly = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BTextEditRiadok
        '
        Me.BTextEditRiadok.EnterIndex = 0
        Me.BTextEditRiadok.EnterMoveNextControl = True
        Me.BTextEditRiadok.EnterStop = False
        Me.BTextEditRiadok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRiadok, "BTextEditRiadok")
        Me.BTextEditRiadok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRiadok.Name = "BTextEditRiadok"
        Me.BTextEditRiadok.NoUpAndDown = True
        Me.BTextEditRiadok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRiadok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRiadok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRiadok.Properties.ReadOnly = True
        Me.BTextEditRiadok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRiadok.StyleController = Me.BLayoutControl1
        '
        'BCalcEditBoldSumaDph
        '
        resources.ApplyResources(Me.BCalcEditBoldSumaDph, "BCalcEditBoldSumaDph")
        Me.BCalcEditBoldSumaDph.EnterIndex = 0
        Me.BCalcEditBoldSumaDph.EnterMoveNextControl = True
        Me.BCalcEditBoldSumaDph.EnterStop = False
        Me.BCalcEditBoldSumaDph.HodnotaAutomatickyPamatat = False
        Me.BCalcEditBoldSumaDph.Name = "BCalcEditBoldSumaDph"
        Me.BCalcEditBoldSumaDph.NemenitDisabledColor = False
        Me.BCalcEditBoldSumaDph.NezobrazovatKalkulacku = True
        Me.BCalcEditBoldSumaDph.NezobrazovatNulu = False
        Me.BCalcEditBoldSumaDph.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditBoldSumaDph.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditBoldSumaDph.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditBoldSumaDph.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditBoldSumaDph.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditBoldSumaDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditBoldSumaDph.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditBoldSumaDph.Properties.Buttons1"), CType(resources.GetObject("BCalcEditBoldSumaDph.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditBoldSumaDph.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditBoldSumaDph.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditBoldSumaDph.Properties.Buttons5"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BCalcEditBoldSumaDph.Properties.Buttons6"), CType(resources.GetObject("BCalcEditBoldSumaDph.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditBoldSumaDph.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditBoldSumaDph.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditBoldSumaDph.Properties.Mask.EditMask = resources.GetString("BCalcEditBoldSumaDph.Properties.Mask.EditMask")
        Me.BCalcEditBoldSumaDph.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditBoldSumaDph.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditBoldSumaDph.Properties.ReadOnly = True
        Me.BCalcEditBoldSumaDph.StyleController = Me.BLayoutControl1
        Me.BCalcEditBoldSumaDph.TabStop = False
        Me.BCalcEditBoldSumaDph.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditBoldSumaZaklad
        '
        resources.ApplyResources(Me.BCalcEditBoldSumaZaklad, "BCalcEditBoldSumaZaklad")
        Me.BCalcEditBoldSumaZaklad.EnterIndex = 0
        Me.BCalcEditBoldSumaZaklad.EnterMoveNextControl = True
        Me.BCalcEditBoldSumaZaklad.EnterStop = False
        Me.BCalcEditBoldSumaZaklad.HodnotaAutomatickyPamatat = False
        Me.BCalcEditBoldSumaZaklad.Name = "BCalcEditBoldSumaZaklad"
        Me.BCalcEditBoldSumaZaklad.NemenitDisabledColor = False
        Me.BCalcEditBoldSumaZaklad.NezobrazovatKalkulacku = True
        Me.BCalcEditBoldSumaZaklad.NezobrazovatNulu = False
        Me.BCalcEditBoldSumaZaklad.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditBoldSumaZaklad.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditBoldSumaZaklad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditBoldSumaZaklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditBoldSumaZaklad.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditBoldSumaZaklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditBoldSumaZaklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditBoldSumaZaklad.Properties.Buttons1"), CType(resources.GetObject("BCalcEditBoldSumaZaklad.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditBoldSumaZaklad.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditBoldSumaZaklad.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditBoldSumaZaklad.Properties.Buttons5"), Boolean), EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("BCalcEditBoldSumaZaklad.Properties.Buttons6"), CType(resources.GetObject("BCalcEditBoldSumaZaklad.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditBoldSumaZaklad.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditBoldSumaZaklad.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditBoldSumaZaklad.Properties.Mask.EditMask = resources.GetString("BCalcEditBoldSumaZaklad.Properties.Mask.EditMask")
        Me.BCalcEditBoldSumaZaklad.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditBoldSumaZaklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditBoldSumaZaklad.Properties.ReadOnly = True
        Me.BCalcEditBoldSumaZaklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditBoldSumaZaklad.TabStop = False
        Me.BCalcEditBoldSumaZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.TabbedGroup1, Me.LaySumaDPH, Me.LaySumaZaklad, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(588, 368)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditRiadok
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(139, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(34, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.FontSizeDelta = CType(resources.GetObject("LayoutControlItem4.AppearanceItemCaption.FontSizeDelta"), Integer)
        Me.LayoutControlItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.BSpinEditSuma
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(139, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(34, 14)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(443, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(125, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(149, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(419, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(34, 13)
        '
        'TabbedGroup1
        '
        Me.TabbedGroup1.Location = New System.Drawing.Point(0, 58)
        Me.TabbedGroup1.Name = "TabbedGroup1"
        Me.TabbedGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.TabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.TabbedGroup1.SelectedTabPageIndex = 1
        Me.TabbedGroup1.Size = New System.Drawing.Size(568, 290)
        Me.TabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpDoklady, Me.BLayoutControlGroup1, Me.grpDefinicia})
        '
        'grpDoklady
        '
        Me.grpDoklady.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.grpDoklady.Location = New System.Drawing.Point(0, 0)
        Me.grpDoklady.Name = "grpDoklady"
        Me.grpDoklady.OptionsItemText.TextToControlDistance = 5
        Me.grpDoklady.Size = New System.Drawing.Size(552, 252)
        resources.ApplyResources(Me.grpDoklady, "grpDoklady")
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridDPH1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(552, 252)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(552, 252)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridXml
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(552, 252)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'grpDefinicia
        '
        Me.grpDefinicia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.grpDefinicia.Location = New System.Drawing.Point(0, 0)
        Me.grpDefinicia.Name = "grpDefinicia"
        Me.grpDefinicia.OptionsItemText.TextToControlDistance = 5
        Me.grpDefinicia.Size = New System.Drawing.Size(552, 252)
        resources.ApplyResources(Me.grpDefinicia, "grpDefinicia")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridDetaily
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(552, 252)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LaySumaDPH
        '
        Me.LaySumaDPH.Control = Me.BCalcEditBoldSumaDph
        resources.ApplyResources(Me.LaySumaDPH, "LaySumaDPH")
        Me.LaySumaDPH.Location = New System.Drawing.Point(306, 24)
        Me.LaySumaDPH.Name = "LaySumaDPH"
        Me.LaySumaDPH.Size = New System.Drawing.Size(137, 24)
        Me.LaySumaDPH.TextSize = New System.Drawing.Size(34, 13)
        '
        'LaySumaZaklad
        '
        Me.LaySumaZaklad.Control = Me.BCalcEditBoldSumaZaklad
        resources.ApplyResources(Me.LaySumaZaklad, "LaySumaZaklad")
        Me.LaySumaZaklad.Location = New System.Drawing.Point(149, 24)
        Me.LaySumaZaklad.Name = "LaySumaZaklad"
        Me.LaySumaZaklad.Size = New System.Drawing.Size(147, 24)
        Me.LaySumaZaklad.TextSize = New System.Drawing.Size(34, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(568, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(139, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(296, 24)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditKontrolnyVykazRiadky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditKontrolnyVykazRiadky"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSpinEditSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRiadok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditBoldSumaDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditBoldSumaZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDoklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDefinicia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditPopis As bTextEdit
    Friend WithEvents BTextEditRiadok As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents UPanelGridDetaily As uPanelGrid
    Friend WithEvents BSpinEditSuma As bCalcEditBold
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents UPanelGridDPH1 As uPanelGridDPH
    Friend WithEvents TabbedGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents grpDoklady As bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BCalcEditBoldSumaDph As bCalcEditBold
    Friend WithEvents LaySumaDPH As bLayoutControlItem
    Friend WithEvents BCalcEditBoldSumaZaklad As bCalcEditBold
    Friend WithEvents LaySumaZaklad As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents UPanelGridXml As uPanelGrid
    Friend WithEvents BLayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents grpDefinicia As bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
End Class
End Namespace

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GridSkladovePozicie
    Inherits bXtraFormEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridSkladovePozicie))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPolozkaMnozstvo = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BGridLookUpEditXnoPozicia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonVydajAutomat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditMnozstvo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButtonPridat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemBCalcEditMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPridat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVydajAutomat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridZoznam = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridSarzaPol()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPolozkaMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPozicia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemBCalcEditMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPridat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVydajAutomat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditXnoPozicia)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonVydajAutomat)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditMnozstvo)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridZoznam)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonPridat)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1083, 309, 250, 350))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsFocus.EnableAutoTabOrder = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroup1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemOK, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItemBCalcEditMnozstvo, Me.BLayoutControlItemPridat, Me.SimpleSeparator1, Me.EmptySpaceItem2, Me.BLayoutControlItemVydajAutomat, Me.SimpleLabelItemPolozkaMnozstvo, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(533, 425)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(162, 393)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(86, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 63)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(533, 1)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 53)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(533, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPolozkaMnozstvo
        '
        Me.SimpleLabelItemPolozkaMnozstvo.AllowHotTrack = False
        Me.SimpleLabelItemPolozkaMnozstvo.Location = New System.Drawing.Point(0, 30)
        Me.SimpleLabelItemPolozkaMnozstvo.Name = "SimpleLabelItemPolozkaMnozstvo"
        Me.SimpleLabelItemPolozkaMnozstvo.Size = New System.Drawing.Size(203, 23)
        resources.ApplyResources(Me.SimpleLabelItemPolozkaMnozstvo, "SimpleLabelItemPolozkaMnozstvo")
        Me.SimpleLabelItemPolozkaMnozstvo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemPolozkaMnozstvo.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(203, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 53)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(388, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 53)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BGridLookUpEditXnoPozicia
        '
        Me.BGridLookUpEditXnoPozicia.DetailMember = Nothing
        Me.BGridLookUpEditXnoPozicia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPozicia.EnterIndex = 0
        Me.BGridLookUpEditXnoPozicia.EnterStop = False
        Me.BGridLookUpEditXnoPozicia.Funkcie = Nothing
        Me.BGridLookUpEditXnoPozicia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoPozicia, "BGridLookUpEditXnoPozicia")
        Me.BGridLookUpEditXnoPozicia.Name = "BGridLookUpEditXnoPozicia"
        Me.BGridLookUpEditXnoPozicia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPozicia.NoUpAndDown = False
        Me.BGridLookUpEditXnoPozicia.ParentObject = Nothing
        Me.BGridLookUpEditXnoPozicia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPozicia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPozicia.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoPozicia.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditXnoPozicia.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPozicia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPozicia.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BSimpleButtonVydajAutomat
        '
        Me.BSimpleButtonVydajAutomat.EnterIndex = 0
        Me.BSimpleButtonVydajAutomat.EnterMoveNextControl = False
        Me.BSimpleButtonVydajAutomat.EnterStop = False
        Me.BSimpleButtonVydajAutomat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVydajAutomat.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonVydajAutomat, "BSimpleButtonVydajAutomat")
        Me.BSimpleButtonVydajAutomat.Name = "BSimpleButtonVydajAutomat"
        Me.BSimpleButtonVydajAutomat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVydajAutomat.StyleController = Me.BLayoutControlMain
        '
        'BCalcEditMnozstvo
        '
        Me.BCalcEditMnozstvo.EnterIndex = 0
        Me.BCalcEditMnozstvo.EnterStop = False
        Me.BCalcEditMnozstvo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMnozstvo, "BCalcEditMnozstvo")
        Me.BCalcEditMnozstvo.Name = "BCalcEditMnozstvo"
        Me.BCalcEditMnozstvo.NemenitDisabledColor = False
        Me.BCalcEditMnozstvo.NezobrazovatKalkulacku = True
        Me.BCalcEditMnozstvo.NezobrazovatNulu = False
        Me.BCalcEditMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMnozstvo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMnozstvo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonPridat
        '
        Me.BSimpleButtonPridat.EnterIndex = 0
        Me.BSimpleButtonPridat.EnterMoveNextControl = False
        Me.BSimpleButtonPridat.EnterStop = False
        Me.BSimpleButtonPridat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonPridat.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonPridat, "BSimpleButtonPridat")
        Me.BSimpleButtonPridat.Name = "BSimpleButtonPridat"
        Me.BSimpleButtonPridat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPridat.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonOK, "BSimpleButtonOK")
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(248, 393)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(285, 32)
        Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'BLayoutControlItemBCalcEditMnozstvo
        '
        Me.BLayoutControlItemBCalcEditMnozstvo.Control = Me.BCalcEditMnozstvo
        Me.BLayoutControlItemBCalcEditMnozstvo.Location = New System.Drawing.Point(213, 0)
        Me.BLayoutControlItemBCalcEditMnozstvo.Name = "BLayoutControlItemBCalcEditMnozstvo"
        Me.BLayoutControlItemBCalcEditMnozstvo.Size = New System.Drawing.Size(175, 53)
        resources.ApplyResources(Me.BLayoutControlItemBCalcEditMnozstvo, "BLayoutControlItemBCalcEditMnozstvo")
        Me.BLayoutControlItemBCalcEditMnozstvo.TextSize = New System.Drawing.Size(46, 13)
        '
        'BLayoutControlItemPridat
        '
        Me.BLayoutControlItemPridat.Control = Me.BSimpleButtonPridat
        Me.BLayoutControlItemPridat.Location = New System.Drawing.Point(398, 0)
        Me.BLayoutControlItemPridat.MinSize = New System.Drawing.Size(68, 32)
        Me.BLayoutControlItemPridat.Name = "BLayoutControlItemPridat"
        Me.BLayoutControlItemPridat.Size = New System.Drawing.Size(135, 53)
        Me.BLayoutControlItemPridat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemPridat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPridat.TextVisible = False
        '
        'BLayoutControlItemVydajAutomat
        '
        Me.BLayoutControlItemVydajAutomat.Control = Me.BSimpleButtonVydajAutomat
        Me.BLayoutControlItemVydajAutomat.Location = New System.Drawing.Point(0, 393)
        Me.BLayoutControlItemVydajAutomat.Name = "BLayoutControlItemVydajAutomat"
        Me.BLayoutControlItemVydajAutomat.Size = New System.Drawing.Size(162, 32)
        Me.BLayoutControlItemVydajAutomat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVydajAutomat.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BGridLookUpEditXnoPozicia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(203, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(46, 13)
        '
        'UPanelGridZoznam
        '
        Me.UPanelGridZoznam.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznam.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZoznam.ChangeColumnsDict = Nothing
        Me.UPanelGridZoznam.DataObjectType = Nothing
        Me.UPanelGridZoznam.DataSource = Nothing
        Me.UPanelGridZoznam.DataTypeCollection = Nothing
        Me.UPanelGridZoznam.DC_Postfix = ""
        Me.UPanelGridZoznam.filteringUIContext = Nothing
        Me.UPanelGridZoznam.FormatColumnsDict = Nothing
        Me.UPanelGridZoznam.GridID = Nothing
        Me.UPanelGridZoznam.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZoznam.IsLinqDatasource = False
        Me.UPanelGridZoznam.jePrezeraciMod = False
        Me.UPanelGridZoznam.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZoznam, "UPanelGridZoznam")
        Me.UPanelGridZoznam.MaSumary = False
        Me.UPanelGridZoznam.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZoznam.Name = "UPanelGridZoznam"
        Me.UPanelGridZoznam.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznam.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznam.NechcemSpravuFiltrov = False
        Me.UPanelGridZoznam.NedavatMesiacDoTextu = False
        Me.UPanelGridZoznam.NotSaveRestore = False
        Me.UPanelGridZoznam.oAplikaciaData = Nothing
        Me.UPanelGridZoznam.oAplikaciaWin = Nothing
        Me.UPanelGridZoznam.ObdobiePanelu = Nothing
        Me.UPanelGridZoznam.Oid = ""
        Me.UPanelGridZoznam.oStlpceHelper = Nothing
        Me.UPanelGridZoznam.ParentPanel = Nothing
        Me.UPanelGridZoznam.PivotForm = Nothing
        Me.UPanelGridZoznam.PomObjectType = Nothing
        Me.UPanelGridZoznam.PovolDragDropNaPaneli = False
        Me.UPanelGridZoznam.PriamaTlac = False
        Me.UPanelGridZoznam.QuickSearchEnabled = False
        Me.UPanelGridZoznam.RiadkovaEditacia = False
        Me.UPanelGridZoznam.RokVisible = False
        Me.UPanelGridZoznam.SchovavatTooBar = False
        Me.UPanelGridZoznam.SchovavatZalozku = False
        Me.UPanelGridZoznam.SpravcaRozlozeni = Nothing
        Me.UPanelGridZoznam.StlpcePostFix = Nothing
        Me.UPanelGridZoznam.StlpcePostFixPivot = Nothing
        Me.UPanelGridZoznam.Uow = Nothing
        Me.UPanelGridZoznam.UseQuickSearch = True
        Me.UPanelGridZoznam.ZakazKopia = False
        Me.UPanelGridZoznam.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridZoznam
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 64)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(533, 329)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'GridSkladovePozicie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridSkladovePozicie"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPolozkaMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPozicia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemBCalcEditMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPridat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVydajAutomat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonOK As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemOK As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonPridat As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemPridat As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridZoznam As uPanelGridSarzaPol
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMnozstvo As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemBCalcEditMnozstvo As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonVydajAutomat As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemVydajAutomat As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemPolozkaMnozstvo As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BGridLookUpEditXnoPozicia As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem

End Class
End Namespace

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditZlavaMnozstevna1
#Region "Windows Form Designer generated code"

    '''<summary>
    '''Clean up any resources being used.
    '''</summary>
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZlavaMnozstevna1))
        Me.LayoutControlKatAktivity = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabelControlCiara1 = New ObneDor.Fw.Win.bLabelControlCiara()
        Me.UPanelGridChild1 = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKatAktivity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlKatAktivity.SuspendLayout()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'LayoutControlKatAktivity
        '
        Me.LayoutControlKatAktivity.Controls.Add(Me.BLabelControlCiara1)
        Me.LayoutControlKatAktivity.Controls.Add(Me.UPanelGridChild1)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditNazov)
        resources.ApplyResources(Me.LayoutControlKatAktivity, "LayoutControlKatAktivity")
        Me.LayoutControlKatAktivity.LayoutVersion = "1"
        Me.LayoutControlKatAktivity.Name = "LayoutControlKatAktivity"
        Me.LayoutControlKatAktivity.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(890, 42, 450, 400)
        Me.LayoutControlKatAktivity.Root = Me.LayoutControlGroup1
        '
        'BLabelControlCiara1
        '
        Me.BLabelControlCiara1.Appearance.ForeColor = CType(resources.GetObject("BLabelControlCiara1.Appearance.ForeColor"), System.Drawing.Color)
        Me.BLabelControlCiara1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BLabelControlCiara1.Appearance.Options.UseForeColor = True
        Me.BLabelControlCiara1.Appearance.Options.UseImageAlign = True
        resources.ApplyResources(Me.BLabelControlCiara1, "BLabelControlCiara1")
        Me.BLabelControlCiara1.FlatStyle = True
        Me.BLabelControlCiara1.FontAutoSize = False
        Me.BLabelControlCiara1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BLabelControlCiara1.LineVisible = True
        Me.BLabelControlCiara1.Name = "BLabelControlCiara1"
        Me.BLabelControlCiara1.StyleController = Me.LayoutControlKatAktivity
        '
        'UPanelGridChild1
        '
        Me.UPanelGridChild1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridChild1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridChild1.ChangeColumnsDict = Nothing
        Me.UPanelGridChild1.DataObjectType = Nothing
        Me.UPanelGridChild1.DataSource = Nothing
        Me.UPanelGridChild1.DataTypeCollection = Nothing
        Me.UPanelGridChild1.DC_Postfix = ""
        Me.UPanelGridChild1.filteringUIContext = Nothing
        Me.UPanelGridChild1.FormatColumnsDict = Nothing
        Me.UPanelGridChild1.GridID = Nothing
        Me.UPanelGridChild1.GridStatusBar = ObneDor.Fw.Win.GridStatusBarEnum.Automaticky
        Me.UPanelGridChild1.IsLinqDatasource = False
        Me.UPanelGridChild1.jePrezeraciMod = False
        Me.UPanelGridChild1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridChild1, "UPanelGridChild1")
        Me.UPanelGridChild1.MaSumary = False
        Me.UPanelGridChild1.Name = "UPanelGridChild1"
        Me.UPanelGridChild1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridChild1.NechcemNacitavatPohlady = False
        Me.UPanelGridChild1.NechcemSpravuFiltrov = False
        Me.UPanelGridChild1.NotSaveRestore = False
        Me.UPanelGridChild1.oAplikaciaData = Nothing
        Me.UPanelGridChild1.oAplikaciaWin = Nothing
        Me.UPanelGridChild1.ObdobiePanelu = Nothing
        Me.UPanelGridChild1.ParentPanel = Nothing
        Me.UPanelGridChild1.PivotForm = Nothing
        Me.UPanelGridChild1.PovolDragDropNaPaneli = False
        Me.UPanelGridChild1.PriamaTlac = False
        Me.UPanelGridChild1.QuickSearchEnabled = False
        Me.UPanelGridChild1.RiadkovaEditacia = False
        Me.UPanelGridChild1.RokVisible = False
        Me.UPanelGridChild1.SchovavatTooBar = False
        Me.UPanelGridChild1.SchovavatZalozku = False
        Me.UPanelGridChild1.StlpcePostFix = Nothing
        Me.UPanelGridChild1.StlpcePostFixPivot = Nothing
        Me.UPanelGridChild1.Uow = Nothing
        Me.UPanelGridChild1.UseQuickSearch = True
        Me.UPanelGridChild1.ZakazKopia = False
        Me.UPanelGridChild1.ZobrazitBarNadpis = True
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.LayoutControlKatAktivity
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 15, 9)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(401, 244)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AllowHotTrack = False
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(10, 0, 0, 0)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(34, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AllowHotTrack = False
        Me.LayoutControlItem2.Control = Me.UPanelGridChild1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 37)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(383, 183)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLabelControlCiara1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(383, 13)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(260, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(123, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditZlavaMnozstevna1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LayoutControlKatAktivity)
        Me.Name = "EditZlavaMnozstevna1"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControlKatAktivity, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKatAktivity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlKatAktivity.ResumeLayout(False)
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LayoutControlKatAktivity As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridChild1 As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControlCiara1 As ObneDor.Fw.Win.bLabelControlCiara
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem

#End Region
End Class
End Namespace

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditReviznaSprava
    Inherits ObneDor.Fw.Win.bXtraForm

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
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditReviznaSprava))
        BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        BCheckEditDruhPrehliadky = New ObneDor.Fw.Win.bCheckEdit()
        BCheckEditSkupinaDruh = New ObneDor.Fw.Win.bCheckEdit()
        BCheckEditTypElektrickehoZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        UPanelTabReviznaSprava1 = New ObneDor.EcoSun.Win.Vtz.uPanelTabReviznaSprava()
        LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        BBarManager1 = New ObneDor.Fw.Win.bBarManager(components)
        Bar2 = New DevExpress.XtraBars.Bar()
        BarButtonItemRefresh = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItemSave = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItemLock = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItemDelete = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItemCancel = New DevExpress.XtraBars.BarButtonItem()
        barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        BarButtonSave = New DevExpress.XtraBars.BarButtonItem()
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(BCheckEditDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(BCheckEditDruhPrehliadky)
        BLayoutControl1.Controls.Add(BCheckEditSkupinaDruh)
        BLayoutControl1.Controls.Add(BCheckEditTypElektrickehoZariadenia)
        BLayoutControl1.Controls.Add(UPanelTabReviznaSprava1)
        resources.ApplyResources(BLayoutControl1, "BLayoutControl1")
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = LayoutControlGroup1
        ' 
        ' BCheckEditDruhPrehliadky
        ' 
        BCheckEditDruhPrehliadky.EnterMoveNextControl = True
        BCheckEditDruhPrehliadky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCheckEditDruhPrehliadky, "BCheckEditDruhPrehliadky")
        BCheckEditDruhPrehliadky.Name = "BCheckEditDruhPrehliadky"
        BCheckEditDruhPrehliadky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditDruhPrehliadky.Properties.AppearanceDisabled.ForeColor"), Color)
        BCheckEditDruhPrehliadky.Properties.AppearanceDisabled.Options.UseForeColor = True
        BCheckEditDruhPrehliadky.Properties.Caption = resources.GetString("BCheckEditDruhPrehliadky.Properties.Caption")
        BCheckEditDruhPrehliadky.StyleController = BLayoutControl1
        ' 
        ' BCheckEditSkupinaDruh
        ' 
        BCheckEditSkupinaDruh.EnterMoveNextControl = True
        BCheckEditSkupinaDruh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCheckEditSkupinaDruh, "BCheckEditSkupinaDruh")
        BCheckEditSkupinaDruh.Name = "BCheckEditSkupinaDruh"
        BCheckEditSkupinaDruh.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditSkupinaDruh.Properties.AppearanceDisabled.ForeColor"), Color)
        BCheckEditSkupinaDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        BCheckEditSkupinaDruh.Properties.Caption = resources.GetString("BCheckEditSkupinaDruh.Properties.Caption")
        BCheckEditSkupinaDruh.StyleController = BLayoutControl1
        ' 
        ' BCheckEditTypElektrickehoZariadenia
        ' 
        BCheckEditTypElektrickehoZariadenia.EnterMoveNextControl = True
        BCheckEditTypElektrickehoZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCheckEditTypElektrickehoZariadenia, "BCheckEditTypElektrickehoZariadenia")
        BCheckEditTypElektrickehoZariadenia.Name = "BCheckEditTypElektrickehoZariadenia"
        BCheckEditTypElektrickehoZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditTypElektrickehoZariadenia.Properties.AppearanceDisabled.ForeColor"), Color)
        BCheckEditTypElektrickehoZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        BCheckEditTypElektrickehoZariadenia.Properties.Caption = resources.GetString("BCheckEditTypElektrickehoZariadenia.Properties.Caption")
        BCheckEditTypElektrickehoZariadenia.StyleController = BLayoutControl1
        ' 
        ' UPanelTabReviznaSprava1
        ' 
        resources.ApplyResources(UPanelTabReviznaSprava1, "UPanelTabReviznaSprava1")
        UPanelTabReviznaSprava1.Name = "UPanelTabReviznaSprava1"
        ' 
        ' LayoutControlGroup1
        ' 
        resources.ApplyResources(LayoutControlGroup1, "LayoutControlGroup1")
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1, LayoutControlItem3, LayoutControlItem4, LayoutControlItem5})
        LayoutControlGroup1.Location = New Point(0, 0)
        LayoutControlGroup1.Name = "LayoutControlGroup1"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(828, 562)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = UPanelTabReviznaSprava1
        resources.ApplyResources(LayoutControlItem1, "LayoutControlItem1")
        LayoutControlItem1.Location = New Point(0, 29)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(828, 533)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextToControlDistance = 0
        LayoutControlItem1.TextVisible = False
        ' 
        ' LayoutControlItem3
        ' 
        LayoutControlItem3.Control = BCheckEditTypElektrickehoZariadenia
        resources.ApplyResources(LayoutControlItem3, "LayoutControlItem3")
        LayoutControlItem3.Location = New Point(0, 0)
        LayoutControlItem3.Name = "LayoutControlItem3"
        LayoutControlItem3.Size = New Size(128, 29)
        LayoutControlItem3.TextSize = New Size(0, 0)
        LayoutControlItem3.TextToControlDistance = 0
        LayoutControlItem3.TextVisible = False
        LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ' 
        ' LayoutControlItem4
        ' 
        LayoutControlItem4.Control = BCheckEditSkupinaDruh
        resources.ApplyResources(LayoutControlItem4, "LayoutControlItem4")
        LayoutControlItem4.Location = New Point(128, 0)
        LayoutControlItem4.Name = "LayoutControlItem4"
        LayoutControlItem4.Size = New Size(107, 29)
        LayoutControlItem4.TextSize = New Size(0, 0)
        LayoutControlItem4.TextToControlDistance = 0
        LayoutControlItem4.TextVisible = False
        LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ' 
        ' LayoutControlItem5
        ' 
        LayoutControlItem5.Control = BCheckEditDruhPrehliadky
        resources.ApplyResources(LayoutControlItem5, "LayoutControlItem5")
        LayoutControlItem5.Location = New Point(235, 0)
        LayoutControlItem5.Name = "LayoutControlItem5"
        LayoutControlItem5.Size = New Size(593, 29)
        LayoutControlItem5.TextSize = New Size(0, 0)
        LayoutControlItem5.TextToControlDistance = 0
        LayoutControlItem5.TextVisible = False
        LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ' 
        ' LayoutControlItem14
        ' 
        LayoutControlItem14.Control = BCheckEditTypElektrickehoZariadenia
        resources.ApplyResources(LayoutControlItem14, "LayoutControlItem14")
        LayoutControlItem14.Location = New Point(0, 30)
        LayoutControlItem14.Name = "LayoutControlItem14"
        LayoutControlItem14.Size = New Size(29, 30)
        LayoutControlItem14.TextSize = New Size(0, 0)
        LayoutControlItem14.TextToControlDistance = 0
        LayoutControlItem14.TextVisible = False
        ' 
        ' LayoutControlItem12
        ' 
        LayoutControlItem12.Control = BCheckEditSkupinaDruh
        resources.ApplyResources(LayoutControlItem12, "LayoutControlItem12")
        LayoutControlItem12.Location = New Point(0, 60)
        LayoutControlItem12.Name = "LayoutControlItem12"
        LayoutControlItem12.Size = New Size(29, 30)
        LayoutControlItem12.TextSize = New Size(0, 0)
        LayoutControlItem12.TextToControlDistance = 0
        LayoutControlItem12.TextVisible = False
        ' 
        ' LayoutControlItem9
        ' 
        LayoutControlItem9.Control = BCheckEditDruhPrehliadky
        resources.ApplyResources(LayoutControlItem9, "LayoutControlItem9")
        LayoutControlItem9.Location = New Point(0, 90)
        LayoutControlItem9.Name = "LayoutControlItem9"
        LayoutControlItem9.Size = New Size(29, 30)
        LayoutControlItem9.TextSize = New Size(0, 0)
        LayoutControlItem9.TextToControlDistance = 0
        LayoutControlItem9.TextVisible = False
        ' 
        ' BBarManager1
        ' 
        BBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Bar2})
        BBarManager1.DockControls.Add(barDockControlTop)
        BBarManager1.DockControls.Add(barDockControlBottom)
        BBarManager1.DockControls.Add(barDockControlLeft)
        BBarManager1.DockControls.Add(barDockControlRight)
        BBarManager1.Form = Me
        BBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {BarButtonItemSave, BarButtonItemRefresh, BarButtonItemLock, BarButtonItemCancel, BarButtonItemDelete})
        BBarManager1.MainMenu = Bar2
        BBarManager1.MaxItemId = 6
        ' 
        ' Bar2
        ' 
        Bar2.BarName = "Main menu"
        Bar2.DockCol = 0
        Bar2.DockRow = 0
        Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, BarButtonItemRefresh, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, BarButtonItemSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, BarButtonItemLock, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, BarButtonItemDelete, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, BarButtonItemCancel, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Bar2.OptionsBar.MultiLine = True
        Bar2.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Bar2, "Bar2")
        ' 
        ' BarButtonItemRefresh
        ' 
        resources.ApplyResources(BarButtonItemRefresh, "BarButtonItemRefresh")
        BarButtonItemRefresh.Glyph = My.Resources.Resources.MenuBar_Refresh
        BarButtonItemRefresh.Id = 1
        BarButtonItemRefresh.Name = "BarButtonItemRefresh"
        ' 
        ' BarButtonItemSave
        ' 
        resources.ApplyResources(BarButtonItemSave, "BarButtonItemSave")
        BarButtonItemSave.Glyph = CType(resources.GetObject("BarButtonItemSave.Glyph"), Image)
        BarButtonItemSave.Id = 0
        BarButtonItemSave.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.Control Or Keys.S)
        BarButtonItemSave.Name = "BarButtonItemSave"
        ' 
        ' BarButtonItemLock
        ' 
        resources.ApplyResources(BarButtonItemLock, "BarButtonItemLock")
        BarButtonItemLock.Glyph = CType(resources.GetObject("BarButtonItemLock.Glyph"), Image)
        BarButtonItemLock.Id = 2
        BarButtonItemLock.Name = "BarButtonItemLock"
        ' 
        ' BarButtonItemDelete
        ' 
        resources.ApplyResources(BarButtonItemDelete, "BarButtonItemDelete")
        BarButtonItemDelete.Glyph = CType(resources.GetObject("BarButtonItemDelete.Glyph"), Image)
        BarButtonItemDelete.Id = 5
        BarButtonItemDelete.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.Control Or Keys.D)
        BarButtonItemDelete.Name = "BarButtonItemDelete"
        ' 
        ' BarButtonItemCancel
        ' 
        resources.ApplyResources(BarButtonItemCancel, "BarButtonItemCancel")
        BarButtonItemCancel.Glyph = CType(resources.GetObject("BarButtonItemCancel.Glyph"), Image)
        BarButtonItemCancel.Id = 3
        BarButtonItemCancel.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.Control Or Keys.Q)
        BarButtonItemCancel.Name = "BarButtonItemCancel"
        ' 
        ' barDockControlTop
        ' 
        barDockControlTop.CausesValidation = False
        resources.ApplyResources(barDockControlTop, "barDockControlTop")
        ' 
        ' barDockControlBottom
        ' 
        barDockControlBottom.CausesValidation = False
        resources.ApplyResources(barDockControlBottom, "barDockControlBottom")
        ' 
        ' barDockControlLeft
        ' 
        barDockControlLeft.CausesValidation = False
        resources.ApplyResources(barDockControlLeft, "barDockControlLeft")
        ' 
        ' barDockControlRight
        ' 
        barDockControlRight.CausesValidation = False
        resources.ApplyResources(barDockControlRight, "barDockControlRight")
        ' 
        ' BarButtonSave
        ' 
        resources.ApplyResources(BarButtonSave, "BarButtonSave")
        BarButtonSave.Glyph = CType(resources.GetObject("BarButtonSave.Glyph"), Image)
        BarButtonSave.Id = 53
        BarButtonSave.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.Control Or Keys.S)
        BarButtonSave.Name = "BarButtonSave"
        ' 
        ' EditReviznaSprava
        ' 
        resources.ApplyResources(Me, "$this")
        Controls.Add(BLayoutControl1)
        Controls.Add(barDockControlLeft)
        Controls.Add(barDockControlRight)
        Controls.Add(barDockControlBottom)
        Controls.Add(barDockControlTop)
        Name = "EditReviznaSprava"
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(BCheckEditDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelTabReviznaSprava1 As uPanelTabReviznaSprava
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTypElektrickehoZariadenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSkupinaDruh As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDruhPrehliadky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BBarManager1 As ObneDor.Fw.Win.bBarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItemSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemLock As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemCancel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDelete As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace

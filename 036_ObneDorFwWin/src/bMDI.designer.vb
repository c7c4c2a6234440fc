<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bMDI
    Inherits bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.BarManager = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.BarHlavneMenuDump = New DevExpress.XtraBars.Bar()
        Me.BarHlavneMenu = New DevExpress.XtraBars.Bar()
        Me.BarMdiChildrenListItem = New DevExpress.XtraBars.BarMdiChildrenListItem()
        Me.BarSubItemSystem = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemSkiny = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItemPomoc = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSystemInfo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVzdialenaPomoc = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStatus = New DevExpress.XtraBars.Bar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BXtraTabbedMdiManager = New ObneDor.Fw.Win.bXtraTabbedMdiManager()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabbedMdiManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarHlavneMenuDump, Me.BarHlavneMenu, Me.BarStatus})
        Me.BarManager.DockControls.Add(Me.barDockControlTop)
        Me.BarManager.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager.DockControls.Add(Me.barDockControlRight)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarMdiChildrenListItem, Me.BarSubItemSystem, Me.BarSubItemPomoc, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItemVzdialenaPomoc, Me.BarSubItemSkiny, Me.BarButtonItemSystemInfo})
        Me.BarManager.MainMenu = Me.BarHlavneMenu
        Me.BarManager.MaxItemId = 10
        Me.BarManager.StatusBar = Me.BarStatus
        '
        'BarHlavneMenuDump
        '
        Me.BarHlavneMenuDump.BarName = "Hlavné menu"
        Me.BarHlavneMenuDump.DockCol = 0
        Me.BarHlavneMenuDump.DockRow = 1
        Me.BarHlavneMenuDump.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarHlavneMenuDump.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavneMenuDump.OptionsBar.DisableCustomization = True
        Me.BarHlavneMenuDump.OptionsBar.Hidden = True
        Me.BarHlavneMenuDump.Text = "Hlavné menu - dump"
        Me.BarHlavneMenuDump.Visible = False
        '
        'BarHlavneMenu
        '
        Me.BarHlavneMenu.BarName = "Systémové menu"
        Me.BarHlavneMenu.DockCol = 0
        Me.BarHlavneMenu.DockRow = 0
        Me.BarHlavneMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarHlavneMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarMdiChildrenListItem), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemSystem), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemPomoc), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVzdialenaPomoc, True)})
        Me.BarHlavneMenu.OptionsBar.UseWholeRow = True
        Me.BarHlavneMenu.Text = "Hlavné menu"
        '
        'BarMdiChildrenListItem
        '
        Me.BarMdiChildrenListItem.Caption = "Okná"
        Me.BarMdiChildrenListItem.Id = 5
        Me.BarMdiChildrenListItem.Name = "BarMdiChildrenListItem"
        '
        'BarSubItemSystem
        '
        Me.BarSubItemSystem.Caption = "Systém"
        Me.BarSubItemSystem.Id = 1
        Me.BarSubItemSystem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemSkiny)})
        Me.BarSubItemSystem.Name = "BarSubItemSystem"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Koniec"
        Me.BarButtonItem2.Id = 4
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarSubItemSkiny
        '
        Me.BarSubItemSkiny.Caption = "Vzhľad"
        Me.BarSubItemSkiny.Id = 8
        Me.BarSubItemSkiny.Name = "BarSubItemSkiny"
        '
        'BarSubItemPomoc
        '
        Me.BarSubItemPomoc.Caption = "Pomoc"
        Me.BarSubItemPomoc.Id = 2
        Me.BarSubItemPomoc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSystemInfo)})
        Me.BarSubItemPomoc.Name = "BarSubItemPomoc"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "O aplikácii"
        Me.BarButtonItem1.Id = 3
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItemSystemInfo
        '
        Me.BarButtonItemSystemInfo.Caption = "Systémové informácie"
        Me.BarButtonItemSystemInfo.Id = 9
        Me.BarButtonItemSystemInfo.Name = "BarButtonItemSystemInfo"
        '
        'BarButtonItemVzdialenaPomoc
        '
        Me.BarButtonItemVzdialenaPomoc.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItemVzdialenaPomoc.Caption = "Vzdialená pomoc"
        Me.BarButtonItemVzdialenaPomoc.Glyph = My.Resources.UltraVNC16
        Me.BarButtonItemVzdialenaPomoc.Id = 6
        Me.BarButtonItemVzdialenaPomoc.Name = "BarButtonItemVzdialenaPomoc"
        '
        'BarStatus
        '
        Me.BarStatus.BarName = "Custom 4"
        Me.BarStatus.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BarStatus.DockCol = 0
        Me.BarStatus.DockRow = 0
        Me.BarStatus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BarStatus.OptionsBar.AllowQuickCustomization = False
        Me.BarStatus.OptionsBar.DrawDragBorder = False
        Me.BarStatus.OptionsBar.UseWholeRow = True
        Me.BarStatus.Text = "Stavový riadok"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(659, 53)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 378)
        Me.barDockControlBottom.Size = New System.Drawing.Size(659, 25)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 53)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 325)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(659, 53)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 325)
        '
        'BXtraTabbedMdiManager
        '
        Me.BXtraTabbedMdiManager.ClosePageButtonShowMode = DevExpress.XtraTab.ClosePageButtonShowMode.InAllTabPageHeaders
        Me.BXtraTabbedMdiManager.MdiParent = Me
        '
        'bMDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(659, 403)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IsMdiContainer = True
        Me.Name = "bMDI"
        Me.Text = "MDI"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabbedMdiManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarHlavneMenuDump As DevExpress.XtraBars.Bar
    Public WithEvents BarHlavneMenu As DevExpress.XtraBars.Bar
    Public WithEvents BarStatus As DevExpress.XtraBars.Bar
    Public WithEvents BarManager As ObneDor.Fw.Win.bBarManager
    Public WithEvents BarMdiChildrenListItem As DevExpress.XtraBars.BarMdiChildrenListItem
    Public WithEvents BarSubItemSystem As DevExpress.XtraBars.BarSubItem
    Public WithEvents BarSubItemPomoc As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemVzdialenaPomoc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BXtraTabbedMdiManager As bXtraTabbedMdiManager
    Friend WithEvents BarSubItemSkiny As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemSystemInfo As DevExpress.XtraBars.BarButtonItem

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuRocnaUzavierka
  Inherits ObneDor.Fw.Win.MenuMain

  'UserControl overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
    Me.BarMenuESW = New DevExpress.XtraBars.Bar()
    Me.BarManagerMdi = New ObneDor.Fw.Win.bBarManager(Me.components)
    Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
    Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
    Me.BarButtonItemUzavierka = New DevExpress.XtraBars.BarButtonItem()
    CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BarStaticItem2
    '
    Me.BarStaticItem2.Caption = "Ročná uzávierka"
    Me.BarStaticItem2.Id = 133
    Me.BarStaticItem2.Name = "BarStaticItem2"
    Me.BarStaticItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarMenuESW
    '
    Me.BarMenuESW.BarName = "ESW"
    Me.BarMenuESW.DockCol = 0
    Me.BarMenuESW.DockRow = 0
    Me.BarMenuESW.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
    Me.BarMenuESW.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1)})
    Me.BarMenuESW.Text = "ESW"
    Me.BarMenuESW.Visible = False
    '
    'BarManagerMdi
    '
    Me.BarManagerMdi.AllowMoveBarOnToolbar = False
    Me.BarManagerMdi.AllowShowToolbarsPopup = False
    Me.BarManagerMdi.AutoSaveInRegistry = True
    Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuESW})
    Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
    Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
    Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
    Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
    Me.BarManagerMdi.Form = Me
    Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItem2, Me.BarSubItem1, Me.BarButtonItemUzavierka})
    Me.BarManagerMdi.MaxItemId = 500
    Me.BarManagerMdi.ShowScreenTipsInMenus = True
    '
    'barDockControlTop
    '
    Me.barDockControlTop.CausesValidation = False
    Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
    Me.barDockControlTop.Manager = Me.BarManagerMdi
    Me.barDockControlTop.Size = New System.Drawing.Size(329, 29)
    '
    'barDockControlBottom
    '
    Me.barDockControlBottom.CausesValidation = False
    Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.barDockControlBottom.Location = New System.Drawing.Point(0, 101)
    Me.barDockControlBottom.Manager = Me.BarManagerMdi
    Me.barDockControlBottom.Size = New System.Drawing.Size(329, 0)
    '
    'barDockControlLeft
    '
    Me.barDockControlLeft.CausesValidation = False
    Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
    Me.barDockControlLeft.Location = New System.Drawing.Point(0, 29)
    Me.barDockControlLeft.Manager = Me.BarManagerMdi
    Me.barDockControlLeft.Size = New System.Drawing.Size(0, 72)
    '
    'barDockControlRight
    '
    Me.barDockControlRight.CausesValidation = False
    Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
    Me.barDockControlRight.Location = New System.Drawing.Point(329, 29)
    Me.barDockControlRight.Manager = Me.BarManagerMdi
    Me.barDockControlRight.Size = New System.Drawing.Size(0, 72)
    '
    'BarSubItem1
    '
    Me.BarSubItem1.Caption = "Uzávierky"
    Me.BarSubItem1.Id = 498
    Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUzavierka)})
    Me.BarSubItem1.Name = "BarSubItem1"
    '
    'BarButtonItemUzavierka
    '
    Me.BarButtonItemUzavierka.Caption = "Ročná uzávierka"
    Me.BarButtonItemUzavierka.Id = 499
    Me.BarButtonItemUzavierka.Name = "BarButtonItemUzavierka"
    '
    'MenuRconaUzavierka
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.barDockControlLeft)
    Me.Controls.Add(Me.barDockControlRight)
    Me.Controls.Add(Me.barDockControlBottom)
    Me.Controls.Add(Me.barDockControlTop)
    Me.Name = "MenuRconaUzavierka"
    Me.Size = New System.Drawing.Size(329, 101)
    CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
  Friend WithEvents BarMenuESW As DevExpress.XtraBars.Bar
  Friend WithEvents BarManagerMdi As ObneDor.Fw.Win.bBarManager
  Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
  Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
  Public WithEvents BarButtonItemUzavierka As DevExpress.XtraBars.BarButtonItem

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelDokladDiagram
    Inherits ObneDor.Fw.Win.bPanelData

    'Form overrides dispose to clean up the component list.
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
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.DiagramPanAndZoomControlMain = New DevExpress.XtraDiagram.DiagramPanAndZoomControl()
        Me.DiagramControlMain = New DevExpress.XtraDiagram.DiagramControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemDiagram = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItemVertikalny = New DevExpress.XtraLayout.SplitterItem()
        Me.SplitterItemHorizontalny = New DevExpress.XtraLayout.SplitterItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BBarManagerDiagram = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.BarDiagram = New DevExpress.XtraBars.Bar()
        Me.BarEditItemStyl = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxStyl = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarEditItemZobrazenie = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckedComboBoxEditZobrazenie = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.DiagramPanAndZoomControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiagramControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDiagram, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItemVertikalny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItemHorizontalny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BBarManagerDiagram, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxStyl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEditZobrazenie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.DiagramPanAndZoomControlMain)
        Me.BLayoutControlMain.Controls.Add(Me.DiagramControlMain)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 20)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1119, 101, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(749, 373)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'DiagramPanAndZoomControlMain
        '
        Me.DiagramPanAndZoomControlMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.DiagramPanAndZoomControlMain.CanUpdateView = False
        Me.DiagramPanAndZoomControlMain.Location = New System.Drawing.Point(678, 13)
        Me.DiagramPanAndZoomControlMain.Name = "DiagramPanAndZoomControlMain"
        Me.DiagramPanAndZoomControlMain.Padding = New System.Windows.Forms.Padding(3)
        Me.DiagramPanAndZoomControlMain.Size = New System.Drawing.Size(68, 73)
        Me.DiagramPanAndZoomControlMain.TabIndex = 5
        '
        'DiagramControlMain
        '
        Me.DiagramControlMain.Location = New System.Drawing.Point(1, 11)
        Me.DiagramControlMain.Name = "DiagramControlMain"
        Me.DiagramControlMain.OptionsBehavior.SelectedStencils = New DevExpress.Diagram.Core.StencilCollection(New String() {"BasicShapes", "BasicFlowchartShapes"})
        Me.DiagramControlMain.OptionsView.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Me.DiagramControlMain.OptionsView.ShowGrid = False
        Me.DiagramControlMain.OptionsView.ShowPageBreaks = False
        Me.DiagramControlMain.OptionsView.ShowPanAndZoomPanel = True
        Me.DiagramControlMain.OptionsView.ShowRulers = False
        Me.DiagramControlMain.PanAndZoom = Me.DiagramPanAndZoomControlMain
        Me.DiagramControlMain.Size = New System.Drawing.Size(665, 361)
        Me.DiagramControlMain.StyleController = Me.BLayoutControlMain
        Me.DiagramControlMain.TabIndex = 4
        Me.DiagramControlMain.Text = "DiagramControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemDiagram, Me.BLayoutControlItem2, Me.EmptySpaceItem1, Me.SplitterItemVertikalny, Me.SplitterItemHorizontalny, Me.EmptySpaceItem2})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Root.Size = New System.Drawing.Size(749, 373)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemDiagram
        '
        Me.BLayoutControlItemDiagram.Control = Me.DiagramControlMain
        Me.BLayoutControlItemDiagram.Location = New System.Drawing.Point(0, 10)
        Me.BLayoutControlItemDiagram.Name = "BLayoutControlItemDiagram"
        Me.BLayoutControlItemDiagram.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.BLayoutControlItemDiagram.Size = New System.Drawing.Size(665, 361)
        Me.BLayoutControlItemDiagram.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDiagram.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.DiagramPanAndZoomControlMain
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(675, 10)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(72, 77)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(675, 97)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(72, 274)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItemVertikalny
        '
        Me.SplitterItemVertikalny.AllowHotTrack = True
        Me.SplitterItemVertikalny.Location = New System.Drawing.Point(665, 10)
        Me.SplitterItemVertikalny.Name = "SplitterItemVertikalny"
        Me.SplitterItemVertikalny.Size = New System.Drawing.Size(10, 361)
        '
        'SplitterItemHorizontalny
        '
        Me.SplitterItemHorizontalny.AllowHotTrack = True
        Me.SplitterItemHorizontalny.Location = New System.Drawing.Point(675, 87)
        Me.SplitterItemHorizontalny.Name = "SplitterItemHorizontalny"
        Me.SplitterItemHorizontalny.Size = New System.Drawing.Size(72, 10)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(747, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BBarManagerDiagram
        '
        Me.BBarManagerDiagram.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarDiagram})
        Me.BBarManagerDiagram.DockControls.Add(Me.barDockControlTop)
        Me.BBarManagerDiagram.DockControls.Add(Me.barDockControlBottom)
        Me.BBarManagerDiagram.DockControls.Add(Me.barDockControlLeft)
        Me.BBarManagerDiagram.DockControls.Add(Me.barDockControlRight)
        Me.BBarManagerDiagram.Form = Me
        Me.BBarManagerDiagram.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemStyl, Me.BarButtonItem1, Me.BarEditItemZobrazenie})
        Me.BBarManagerDiagram.MainMenu = Me.BarDiagram
        Me.BBarManagerDiagram.MaxItemId = 3
        Me.BBarManagerDiagram.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxStyl, Me.RepositoryItemCheckedComboBoxEditZobrazenie})
        '
        'BarDiagram
        '
        Me.BarDiagram.BarName = "HlavnyBar"
        Me.BarDiagram.DockCol = 0
        Me.BarDiagram.DockRow = 0
        Me.BarDiagram.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarDiagram.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemStyl, "", False, True, True, 171), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemZobrazenie, "", False, True, True, 160), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1)})
        Me.BarDiagram.OptionsBar.AllowQuickCustomization = False
        Me.BarDiagram.OptionsBar.DisableClose = True
        Me.BarDiagram.OptionsBar.DisableCustomization = True
        Me.BarDiagram.OptionsBar.DrawBorder = False
        Me.BarDiagram.OptionsBar.DrawDragBorder = False
        Me.BarDiagram.OptionsBar.UseWholeRow = True
        Me.BarDiagram.Text = "Diagram menu"
        '
        'BarEditItemStyl
        '
        Me.BarEditItemStyl.Caption = "Štýl"
        Me.BarEditItemStyl.Edit = Me.RepositoryItemComboBoxStyl
        Me.BarEditItemStyl.Id = 0
        Me.BarEditItemStyl.Name = "BarEditItemStyl"
        Me.BarEditItemStyl.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        '
        'RepositoryItemComboBoxStyl
        '
        Me.RepositoryItemComboBoxStyl.AutoHeight = False
        Me.RepositoryItemComboBoxStyl.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxStyl.Name = "RepositoryItemComboBoxStyl"
        Me.RepositoryItemComboBoxStyl.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Čudel"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BBarManagerDiagram
        Me.barDockControlTop.Size = New System.Drawing.Size(749, 20)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 393)
        Me.barDockControlBottom.Manager = Me.BBarManagerDiagram
        Me.barDockControlBottom.Size = New System.Drawing.Size(749, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.BBarManagerDiagram
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 373)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(749, 20)
        Me.barDockControlRight.Manager = Me.BBarManagerDiagram
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 373)
        '
        'BarEditItemZobrazenie
        '
        Me.BarEditItemZobrazenie.Caption = "Zobrazenie"
        Me.BarEditItemZobrazenie.Edit = Me.RepositoryItemCheckedComboBoxEditZobrazenie
        Me.BarEditItemZobrazenie.Id = 2
        Me.BarEditItemZobrazenie.Name = "BarEditItemZobrazenie"
        Me.BarEditItemZobrazenie.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        '
        'RepositoryItemCheckedComboBoxEditZobrazenie
        '
        Me.RepositoryItemCheckedComboBoxEditZobrazenie.AllowMultiSelect = True
        Me.RepositoryItemCheckedComboBoxEditZobrazenie.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEditZobrazenie.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEditZobrazenie.Name = "RepositoryItemCheckedComboBoxEditZobrazenie"
        '
        'uPanelDokladDiagram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "uPanelDokladDiagram"
        Me.Size = New System.Drawing.Size(749, 393)
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.DiagramPanAndZoomControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiagramControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDiagram, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItemVertikalny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItemHorizontalny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BBarManagerDiagram, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxStyl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEditZobrazenie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents DiagramControlMain As DevExpress.XtraDiagram.DiagramControl
    Friend WithEvents BLayoutControlItemDiagram As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents DiagramPanAndZoomControlMain As DevExpress.XtraDiagram.DiagramPanAndZoomControl
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItemVertikalny As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SplitterItemHorizontalny As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BBarManagerDiagram As ObneDor.Fw.Win.bBarManager
    Friend WithEvents BarDiagram As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarEditItemStyl As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxStyl As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BarEditItemZobrazenie As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckedComboBoxEditZobrazenie As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
End Class

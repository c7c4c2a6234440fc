Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraEditors
Imports System.Reflection.Emit
Imports DevExpress.XtraVerticalGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialogList
    Inherits _frmDialog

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDialogList))
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.lblPopis = New ObneDor.Fw.Win.bLabelControl()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.CheckEditDetaily = New ObneDor.Fw.Win.bCheckEdit()
        Me.CheckEditDetailyViacRiadkov = New ObneDor.Fw.Win.bCheckEdit()
        Me.ProgressBarControl = New ObneDor.Fw.Win.bProgressBarControl()
        Me.cmdZatvorit = New ObneDor.Fw.Win.bSimpleButton()
        Me.GridControl = New ObneDor.Fw.Win.bGridControl()
        Me.GridView = New ObneDor.Fw.Win.bGridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemGrid = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZatvorit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemProgress = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDetaily = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDetailyViacRiadkov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.CheckEditDetaily.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditDetailyViacRiadkov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZatvorit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDetaily, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDetailyViacRiadkov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPopis
        '
        Me.lblPopis.FontAutoSize = False
        resources.ApplyResources(Me.lblPopis, "lblPopis")
        Me.lblPopis.Name = "lblPopis"
        Me.lblPopis.StyleController = Me.BLayoutControlMain
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.CheckEditDetaily)
        Me.BLayoutControlMain.Controls.Add(Me.CheckEditDetailyViacRiadkov)
        Me.BLayoutControlMain.Controls.Add(Me.ProgressBarControl)
        Me.BLayoutControlMain.Controls.Add(Me.cmdZatvorit)
        Me.BLayoutControlMain.Controls.Add(Me.GridControl)
        Me.BLayoutControlMain.Controls.Add(Me.lblPopis)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(850, 0, 650, 400))
        Me.BLayoutControlMain.Root = Me.Root
        '
        'CheckEditDetaily
        '
        Me.CheckEditDetaily.EnterIndex = 0
        Me.CheckEditDetaily.EnterMoveNextControl = True
        Me.CheckEditDetaily.EnterStop = False
        Me.CheckEditDetaily.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.CheckEditDetaily, "CheckEditDetaily")
        Me.CheckEditDetaily.Name = "CheckEditDetaily"
        Me.CheckEditDetaily.Properties.Caption = resources.GetString("CheckEditDetaily.Properties.Caption")
        Me.CheckEditDetaily.StyleController = Me.BLayoutControlMain
        '
        'CheckEditDetailyViacRiadkov
        '
        Me.CheckEditDetailyViacRiadkov.Checked = True
        Me.CheckEditDetailyViacRiadkov.Enabled = False
        Me.CheckEditDetailyViacRiadkov.EnterIndex = 0
        Me.CheckEditDetailyViacRiadkov.EnterMoveNextControl = True
        Me.CheckEditDetailyViacRiadkov.EnterStop = False
        Me.CheckEditDetailyViacRiadkov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.CheckEditDetailyViacRiadkov, "CheckEditDetailyViacRiadkov")
        Me.CheckEditDetailyViacRiadkov.Name = "CheckEditDetailyViacRiadkov"
        Me.CheckEditDetailyViacRiadkov.Properties.Caption = resources.GetString("CheckEditDetailyViacRiadkov.Properties.Caption")
        Me.CheckEditDetailyViacRiadkov.StyleController = Me.BLayoutControlMain
        '
        'ProgressBarControl
        '
        resources.ApplyResources(Me.ProgressBarControl, "ProgressBarControl")
        Me.ProgressBarControl.Name = "ProgressBarControl"
        Me.ProgressBarControl.Properties.ShowTitle = True
        Me.ProgressBarControl.StyleController = Me.BLayoutControlMain
        '
        'cmdZatvorit
        '
        Me.cmdZatvorit.EnterIndex = 0
        Me.cmdZatvorit.EnterMoveNextControl = False
        Me.cmdZatvorit.EnterStop = False
        Me.cmdZatvorit.ImageOptions.Image = CType(resources.GetObject("cmdZatvorit.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.cmdZatvorit, "cmdZatvorit")
        Me.cmdZatvorit.Name = "cmdZatvorit"
        Me.cmdZatvorit.PaintDisabledAsEnabled = False
        Me.cmdZatvorit.StyleController = Me.BLayoutControlMain
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.GridControl, "GridControl")
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.ShowOnlyPredefinedDetails = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.EvenRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView.CallingControl = Nothing
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn1})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridView.MoveHistory = GridViewMoveHistory1
        Me.GridView.Name = "GridView"
        Me.GridView.Nastavovac = False
        Me.GridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsNavigation.AutoFocusNewRow = True
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsSelection.UseIndicatorForSelection = False
        Me.GridView.OptionsView.AutoCalcPreviewLineCount = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.ShowColumnHeaders = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsView.ShowIndicator = False
        Me.GridView.OptionsView.ShowPreview = True
        Me.GridView.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.PreviewFieldName = "Poznamka"
        Me.GridView.VirtualMasterDetailMode = VirtualMasterDetailMode.Master
        '
        'GridColumn2
        '
        resources.ApplyResources(Me.GridColumn2, "GridColumn2")
        Me.GridColumn2.FieldName = "Text"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn1
        '
        resources.ApplyResources(Me.GridColumn1, "GridColumn1")
        Me.GridColumn1.FieldName = "Vysledok"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItemGrid, Me.BLayoutControlItemZatvorit, Me.BLayoutControlItemProgress, Me.BLayoutControlItemDetaily, Me.BLayoutControlItemDetailyViacRiadkov, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 7, 7, 7)
        Me.Root.Size = New System.Drawing.Size(594, 261)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.lblPopis
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(580, 17)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 214)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 7)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 7)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(580, 7)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemGrid
        '
        Me.BLayoutControlItemGrid.Control = Me.GridControl
        Me.BLayoutControlItemGrid.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemGrid.Name = "BLayoutControlItemGrid"
        Me.BLayoutControlItemGrid.Size = New System.Drawing.Size(580, 190)
        Me.BLayoutControlItemGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemGrid.TextVisible = False
        '
        'BLayoutControlItemZatvorit
        '
        Me.BLayoutControlItemZatvorit.Control = Me.cmdZatvorit
        Me.BLayoutControlItemZatvorit.Location = New System.Drawing.Point(456, 221)
        Me.BLayoutControlItemZatvorit.Name = "BLayoutControlItemZatvorit"
        Me.BLayoutControlItemZatvorit.Size = New System.Drawing.Size(124, 26)
        Me.BLayoutControlItemZatvorit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZatvorit.TextVisible = False
        '
        'BLayoutControlItemProgress
        '
        Me.BLayoutControlItemProgress.Control = Me.ProgressBarControl
        Me.BLayoutControlItemProgress.Location = New System.Drawing.Point(304, 221)
        Me.BLayoutControlItemProgress.MinSize = New System.Drawing.Size(54, 20)
        Me.BLayoutControlItemProgress.Name = "BLayoutControlItemProgress"
        Me.BLayoutControlItemProgress.Size = New System.Drawing.Size(142, 26)
        Me.BLayoutControlItemProgress.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemProgress.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemProgress.TextVisible = False
        '
        'BLayoutControlItemDetaily
        '
        Me.BLayoutControlItemDetaily.Control = Me.CheckEditDetaily
        Me.BLayoutControlItemDetaily.Location = New System.Drawing.Point(0, 221)
        Me.BLayoutControlItemDetaily.Name = "BLayoutControlItemDetaily"
        Me.BLayoutControlItemDetaily.Size = New System.Drawing.Size(124, 26)
        Me.BLayoutControlItemDetaily.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDetaily.TextVisible = False
        '
        'BLayoutControlItemDetailyViacRiadkov
        '
        Me.BLayoutControlItemDetailyViacRiadkov.ContentVisible = False
        Me.BLayoutControlItemDetailyViacRiadkov.Control = Me.CheckEditDetailyViacRiadkov
        Me.BLayoutControlItemDetailyViacRiadkov.Location = New System.Drawing.Point(124, 221)
        Me.BLayoutControlItemDetailyViacRiadkov.Name = "BLayoutControlItemDetailyViacRiadkov"
        Me.BLayoutControlItemDetailyViacRiadkov.Size = New System.Drawing.Size(180, 26)
        Me.BLayoutControlItemDetailyViacRiadkov.Text = resources.GetString("BLayoutControlItemDetailyViacRiadkov.Text")
        Me.BLayoutControlItemDetailyViacRiadkov.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDetailyViacRiadkov.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(446, 221)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 17)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 7)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 7)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(580, 7)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'frmDialogList
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Name = "frmDialogList"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.CheckEditDetaily.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditDetailyViacRiadkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZatvorit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemProgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDetaily, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDetailyViacRiadkov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents ProgressBarControl As bProgressBarControl
    Friend WithEvents cmdZatvorit As bSimpleButton
    Public WithEvents GridView As bGridView
    Public WithEvents lblPopis As bLabelControl
    Public WithEvents GridControl As bGridControl
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents CheckEditDetaily As bCheckEdit
    Public WithEvents CheckEditDetailyViacRiadkov As bCheckEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemGrid As bLayoutControlItem
    Friend WithEvents BLayoutControlItemZatvorit As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Public WithEvents BLayoutControlItemProgress As bLayoutControlItem
    Public WithEvents BLayoutControlItemDetaily As bLayoutControlItem
    Friend WithEvents BLayoutControlItemDetailyViacRiadkov As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class

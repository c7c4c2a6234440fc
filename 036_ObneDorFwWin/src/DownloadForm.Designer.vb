<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DownloadForm
    Inherits bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DownloadForm))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BSimpleButtonZavriet = New ObneDor.Fw.Win.bSimpleButton()
        Me.BProgressBarControl1 = New ObneDor.Fw.Win.bProgressBarControl()
        Me.BSimpleButtonStiahnut = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemProgressBar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Timer1 = New System.Windows.Forms.Timer()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZavriet)
        Me.BLayoutControl1.Controls.Add(Me.BProgressBarControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonStiahnut)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLabelControl1
        '
        Me.BLabelControl1.Appearance.FontStyleDelta = CType(resources.GetObject("BLabelControl1.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLabelControl1.Appearance.Options.UseFont = True
        Me.BLabelControl1.Appearance.Options.UseTextOptions = True
        Me.BLabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLabelControl1.AppearanceHovered.ForeColor = CType(resources.GetObject("BLabelControl1.AppearanceHovered.ForeColor"), System.Drawing.Color)
        Me.BLabelControl1.AppearanceHovered.Options.UseForeColor = True
        Me.BLabelControl1.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonZavriet
        '
        Me.BSimpleButtonZavriet.EnterIndex = 0
        Me.BSimpleButtonZavriet.EnterMoveNextControl = False
        Me.BSimpleButtonZavriet.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonZavriet, "BSimpleButtonZavriet")
        Me.BSimpleButtonZavriet.Name = "BSimpleButtonZavriet"
        Me.BSimpleButtonZavriet.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZavriet.StyleController = Me.BLayoutControl1
        '
        'BProgressBarControl1
        '
        resources.ApplyResources(Me.BProgressBarControl1, "BProgressBarControl1")
        Me.BProgressBarControl1.Name = "BProgressBarControl1"
        Me.BProgressBarControl1.Properties.ShowTitle = True
        Me.BProgressBarControl1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonStiahnut
        '
        Me.BSimpleButtonStiahnut.EnterIndex = 0
        Me.BSimpleButtonStiahnut.EnterMoveNextControl = False
        Me.BSimpleButtonStiahnut.EnterStop = False
        Me.BSimpleButtonStiahnut.ImageOptions.Image = My.Resources.Resources.State_Validation_Skipped
        resources.ApplyResources(Me.BSimpleButtonStiahnut, "BSimpleButtonStiahnut")
        Me.BSimpleButtonStiahnut.Name = "BSimpleButtonStiahnut"
        Me.BSimpleButtonStiahnut.PaintDisabledAsEnabled = False
        Me.BSimpleButtonStiahnut.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItemProgressBar, Me.LayoutControlItem7, Me.EmptySpaceItem1, Me.SimpleSeparator1, Me.EmptySpaceItem3, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(394, 130)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonStiahnut
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(394, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItemProgressBar
        '
        Me.LayoutControlItemProgressBar.Control = Me.BProgressBarControl1
        resources.ApplyResources(Me.LayoutControlItemProgressBar, "LayoutControlItemProgressBar")
        Me.LayoutControlItemProgressBar.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControlItemProgressBar.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItemProgressBar.MinSize = New System.Drawing.Size(60, 31)
        Me.LayoutControlItemProgressBar.Name = "LayoutControlItemProgressBar"
        Me.LayoutControlItemProgressBar.Size = New System.Drawing.Size(394, 31)
        Me.LayoutControlItemProgressBar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemProgressBar.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemProgressBar.TextVisible = False
        Me.LayoutControlItemProgressBar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonZavriet
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(312, 98)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(82, 32)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 98)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(312, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleSeparator1, "SimpleSeparator1")
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 96)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(394, 2)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 86)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(394, 10)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.AllowHtmlStringInCaption = True
        Me.BLayoutControlItem2.Control = Me.BLabelControl1
        Me.BLayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(394, 23)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'DownloadForm
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "DownloadForm"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BSimpleButtonStiahnut As bSimpleButton
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BProgressBarControl1 As bProgressBarControl
    Friend WithEvents LayoutControlItemProgressBar As bLayoutControlItem
    Friend WithEvents BSimpleButtonZavriet As bSimpleButton
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BLabelControl1 As bLabelControl
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogStyriMoznosti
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogStyriMoznosti))
        Me.cmdOtvorit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemPopis = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.cmdFinSprava = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmdEDane = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOtvorit
        '
        resources.ApplyResources(Me.cmdOtvorit, "cmdOtvorit")
        Me.cmdOtvorit.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOtvorit.EnterIndex = 0
        Me.cmdOtvorit.EnterMoveNextControl = False
        Me.cmdOtvorit.EnterStop = False
        Me.cmdOtvorit.ImageOptions.Image = CType(resources.GetObject("cmdOK.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOtvorit.Name = "cmdOtvorit"
        Me.cmdOtvorit.PaintDisabledAsEnabled = False
        Me.cmdOtvorit.StyleController = Me.BLayoutControl1
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.cmdEDane)
        Me.BLayoutControl1.Controls.Add(Me.cmdOtvorit)
        Me.BLayoutControl1.Controls.Add(Me.cmdZrusit)
        Me.BLayoutControl1.Controls.Add(Me.cmdFinSprava)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(605, 174, 450, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroupMain
        '
        'cmdZrusit
        '
        resources.ApplyResources(Me.cmdZrusit, "cmdZrusit")
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        Me.cmdZrusit.ImageOptions.Image = CType(resources.GetObject("cmdZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.PaintDisabledAsEnabled = False
        Me.cmdZrusit.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem1, Me.EmptySpaceItemPopis, Me.EmptySpaceItem4, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.BLayoutControlItem1})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(302, 178)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdOtvorit
        Me.LayoutControlItem3.Location = New System.Drawing.Point(12, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(172, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdZrusit
        Me.LayoutControlItem2.Location = New System.Drawing.Point(122, 146)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(180, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 146)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(122, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(184, 32)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(118, 96)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 128)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(302, 18)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItemPopis
        '
        Me.EmptySpaceItemPopis.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItemPopis, "EmptySpaceItemPopis")
        Me.EmptySpaceItemPopis.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItemPopis.MaxSize = New System.Drawing.Size(0, 32)
        Me.EmptySpaceItemPopis.MinSize = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItemPopis.Name = "EmptySpaceItemPopis"
        Me.EmptySpaceItemPopis.Size = New System.Drawing.Size(302, 32)
        Me.EmptySpaceItemPopis.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItemPopis.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItemPopis.TextVisible = True
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 32)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(12, 96)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'cmdFinSprava
        '
        resources.ApplyResources(Me.cmdFinSprava, "cmdFinSprava")
        Me.cmdFinSprava.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdFinSprava.EnterIndex = 0
        Me.cmdFinSprava.EnterMoveNextControl = False
        Me.cmdFinSprava.EnterStop = False
        Me.cmdFinSprava.ImageOptions.Image = CType(resources.GetObject("cmdOK1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdFinSprava.Name = "cmdFinSprava"
        Me.cmdFinSprava.PaintDisabledAsEnabled = False
        Me.cmdFinSprava.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdFinSprava
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(12, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(172, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'cmdEDane
        '
        resources.ApplyResources(Me.cmdEDane, "cmdEDane")
        Me.cmdEDane.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdEDane.EnterIndex = 0
        Me.cmdEDane.EnterMoveNextControl = False
        Me.cmdEDane.EnterStop = False
        Me.cmdEDane.ImageOptions.Image = CType(resources.GetObject("BSimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdEDane.Name = "cmdEDane"
        Me.cmdEDane.PaintDisabledAsEnabled = False
        Me.cmdEDane.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.cmdEDane
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(12, 64)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(172, 32)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'DialogStyriMoznosti
        '
        Me.AcceptButton = Me.cmdOtvorit
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.cmdZrusit
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "DialogStyriMoznosti"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOtvorit As bSimpleButton
    Friend WithEvents cmdZrusit As bSimpleButton
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroupMain As bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemPopis As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents cmdEDane As bSimpleButton
    Friend WithEvents cmdFinSprava As bSimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class

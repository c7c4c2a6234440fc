<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bNastavenieVyhladavania
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bNastavenieVyhladavania))
        Me.cmdDole = New bSimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdHore = New bSimpleButton()
        Me.bCheckedListBoxControlHladanie = New bCheckedListBoxControl()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.bCheckedListBoxControlHladanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdDole
        '
        resources.ApplyResources(Me.cmdDole, "cmdDole")
        Me.cmdDole.EnterIndex = 0
        Me.cmdDole.EnterMoveNextControl = False
        Me.cmdDole.EnterStop = False
        CType(Me.cmdDole.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("cmdDole.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdDole.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdDole.Name = "cmdDole"
        Me.cmdDole.PaintDisabledAsEnabled = False
        Me.cmdDole.StyleController = Me.LayoutControl1
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmdDole)
        Me.LayoutControl1.Controls.Add(Me.cmdHore)
        Me.LayoutControl1.Controls.Add(Me.bCheckedListBoxControlHladanie)
        resources.ApplyResources(Me.LayoutControl1, "LayoutControl1")
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        '
        'cmdHore
        '
        resources.ApplyResources(Me.cmdHore, "cmdHore")
        Me.cmdHore.EnterIndex = 0
        Me.cmdHore.EnterMoveNextControl = False
        Me.cmdHore.EnterStop = False
        CType(Me.cmdHore.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("cmdHore.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdHore.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdHore.Name = "cmdHore"
        Me.cmdHore.PaintDisabledAsEnabled = False
        Me.cmdHore.StyleController = Me.LayoutControl1
        '
        'bCheckedListBoxControlHladanie
        '
        Me.bCheckedListBoxControlHladanie.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        resources.ApplyResources(Me.bCheckedListBoxControlHladanie, "bCheckedListBoxControlHladanie")
        Me.bCheckedListBoxControlHladanie.Name = "bCheckedListBoxControlHladanie"
        Me.bCheckedListBoxControlHladanie.StyleController = Me.LayoutControl1
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(252, 135)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.bCheckedListBoxControlHladanie
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(206, 115)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdHore
        Me.LayoutControlItem2.Location = New System.Drawing.Point(206, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(26, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(206, 52)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(26, 63)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdDole
        Me.LayoutControlItem3.Location = New System.Drawing.Point(206, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(26, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'bNastavenieVyhladavania
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "bNastavenieVyhladavania"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.bCheckedListBoxControlHladanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents bCheckedListBoxControlHladanie As bCheckedListBoxControl
    Friend WithEvents cmdHore As bSimpleButton
    Friend WithEvents cmdDole As bSimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialogZadajTextMultiline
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDialogZadajTextMultiline))
    Me.cmdOK = New ObneDor.Fw.Win.bSimpleButton()
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.BMemoEditPopis = New ObneDor.Fw.Win.bMemoEdit()
    Me.layPopis = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layPopis, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'cmdOK
    '
    resources.ApplyResources(Me.cmdOK, "cmdOK")
    Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.cmdOK.EnterIndex = 0
    Me.cmdOK.EnterMoveNextControl = False
    Me.cmdOK.EnterStop = False
    Me.cmdOK.Name = "cmdOK"
    Me.cmdOK.PaintDisabledAsEnabled = False
    Me.cmdOK.StyleController = Me.BLayoutControl1
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopis)
    Me.BLayoutControl1.Controls.Add(Me.cmdOK)
    Me.BLayoutControl1.Controls.Add(Me.cmdZrusit)
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    '
    'cmdZrusit
    '
    resources.ApplyResources(Me.cmdZrusit, "cmdZrusit")
    Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.cmdZrusit.EnterIndex = 0
    Me.cmdZrusit.EnterMoveNextControl = False
    Me.cmdZrusit.EnterStop = False
    Me.cmdZrusit.Name = "cmdZrusit"
    Me.cmdZrusit.PaintDisabledAsEnabled = False
    Me.cmdZrusit.StyleController = Me.BLayoutControl1
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem1, Me.layPopis})
    Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(366, 191)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Control = Me.cmdOK
    Me.LayoutControlItem3.Location = New System.Drawing.Point(169, 159)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.Size = New System.Drawing.Size(100, 32)
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem3.TextVisible = False
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.cmdZrusit
    Me.LayoutControlItem2.Location = New System.Drawing.Point(269, 159)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(97, 32)
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem2.TextVisible = False
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 159)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(169, 32)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(350, 10)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(16, 149)
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(366, 10)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'BMemoEditPopis
    '
    resources.ApplyResources(Me.BMemoEditPopis, "BMemoEditPopis")
    Me.BMemoEditPopis.Name = "BMemoEditPopis"
    Me.BMemoEditPopis.NoUpAndDown = False
    Me.BMemoEditPopis.StyleController = Me.BLayoutControl1
    '
    'layPopis
    '
    Me.layPopis.Control = Me.BMemoEditPopis
    Me.layPopis.Location = New System.Drawing.Point(0, 10)
    Me.layPopis.Name = "layPopis"
    Me.layPopis.Size = New System.Drawing.Size(350, 149)
    resources.ApplyResources(Me.layPopis, "layPopis")
    Me.layPopis.TextSize = New System.Drawing.Size(25, 13)
    '
    'frmDialogZadajTextMultiline
    '
    Me.AcceptButton = Me.cmdOK
    resources.ApplyResources(Me, "$this")
    Me.CancelButton = Me.cmdZrusit
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "frmDialogZadajTextMultiline"
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layPopis, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents cmdOK As bSimpleButton
  Friend WithEvents cmdZrusit As bSimpleButton
  Friend WithEvents BLayoutControl1 As bLayoutControl
  Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
  Friend WithEvents LayoutControlItem3 As bLayoutControlItem
  Friend WithEvents LayoutControlItem2 As bLayoutControlItem
  Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
  Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
  Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
  Friend WithEvents BMemoEditPopis As bMemoEdit
  Friend WithEvents layPopis As bLayoutControlItem
End Class

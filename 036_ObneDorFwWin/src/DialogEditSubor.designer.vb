<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogEditSubor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogEditSubor))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BRichEditControl1 = New ObneDor.Fw.Win.bRichEditControl()
        Me.BSimpleButtonCancel = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonSave = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLabelControlOldFilename = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditNazovSuboru = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditNazovSuboru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BRichEditControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonCancel)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSave)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlOldFilename)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovSuboru)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BRichEditControl1
        '
        resources.ApplyResources(Me.BRichEditControl1, "BRichEditControl1")
        Me.BRichEditControl1.Name = "BRichEditControl1"
        '
        'BSimpleButtonCancel
        '
        Me.BSimpleButtonCancel.EnterIndex = 0
        Me.BSimpleButtonCancel.EnterMoveNextControl = False
        Me.BSimpleButtonCancel.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonCancel, "BSimpleButtonCancel")
        Me.BSimpleButtonCancel.Name = "BSimpleButtonCancel"
        Me.BSimpleButtonCancel.PaintDisabledAsEnabled = False
        Me.BSimpleButtonCancel.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonSave
        '
        Me.BSimpleButtonSave.EnterIndex = 0
        Me.BSimpleButtonSave.EnterMoveNextControl = False
        Me.BSimpleButtonSave.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonSave, "BSimpleButtonSave")
        Me.BSimpleButtonSave.Name = "BSimpleButtonSave"
        Me.BSimpleButtonSave.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSave.StyleController = Me.BLayoutControl1
        '
        'BLabelControlOldFilename
        '
        Me.BLabelControlOldFilename.AutoEllipsis = True
        Me.BLabelControlOldFilename.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BLabelControlOldFilename.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControlOldFilename, "BLabelControlOldFilename")
        Me.BLabelControlOldFilename.Name = "BLabelControlOldFilename"
        Me.BLabelControlOldFilename.StyleController = Me.BLayoutControl1
        '
        'BLabelControl1
        '
        Me.BLabelControl1.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazovSuboru
        '
        Me.BTextEditNazovSuboru.EnterIndex = 0
        Me.BTextEditNazovSuboru.EnterStop = False
        Me.BTextEditNazovSuboru.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazovSuboru, "BTextEditNazovSuboru")
        Me.BTextEditNazovSuboru.Name = "BTextEditNazovSuboru"
        Me.BTextEditNazovSuboru.NoUpAndDown = True
        Me.BTextEditNazovSuboru.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovSuboru.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem2, Me.LayoutControlItem6, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(901, 595)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazovSuboru
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(345, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLabelControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(88, 23)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLabelControlOldFilename
        Me.LayoutControlItem3.Location = New System.Drawing.Point(88, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(813, 23)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonSave
        Me.LayoutControlItem4.Location = New System.Drawing.Point(659, 563)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(126, 32)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(126, 32)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(126, 32)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButtonCancel
        Me.LayoutControlItem5.Location = New System.Drawing.Point(785, 563)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(116, 32)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(116, 32)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(116, 32)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 563)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(659, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BRichEditControl1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 53)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(901, 510)
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(345, 23)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(556, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'DialogEditSubor
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Name = "DialogEditSubor"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditNazovSuboru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BSimpleButtonCancel As bSimpleButton
    Friend WithEvents BSimpleButtonSave As bSimpleButton
    Friend WithEvents BLabelControlOldFilename As bLabelControl
    Friend WithEvents BLabelControl1 As bLabelControl
    Friend WithEvents BTextEditNazovSuboru As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BRichEditControl1 As bRichEditControl
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parGlobalnePrilohy
    Inherits ObneDor.EcoSun.Win._parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parGlobalnePrilohy))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.cmdAdresarSablony = New ObneDor.Fw.Win.bSimpleButton()
        Me.txtSablony = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonRemoveAttachment = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdPrilohy = New ObneDor.Fw.Win.bSimpleButton()
        Me.txtPrilohy = New ObneDor.Fw.Win.bTextEdit()
        Me.ragPrilohy = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.txtSablony.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrilohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ragPrilohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.cmdAdresarSablony)
        Me.BLayoutControl1.Controls.Add(Me.txtSablony)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRemoveAttachment)
        Me.BLayoutControl1.Controls.Add(Me.cmdPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.txtPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.ragPrilohy)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(685, 112, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'cmdAdresarSablony
        '
        Me.cmdAdresarSablony.EnterIndex = 0
        Me.cmdAdresarSablony.EnterMoveNextControl = False
        Me.cmdAdresarSablony.EnterStop = False
        resources.ApplyResources(Me.cmdAdresarSablony, "cmdAdresarSablony")
        Me.cmdAdresarSablony.Name = "cmdAdresarSablony"
        Me.cmdAdresarSablony.PaintDisabledAsEnabled = False
        Me.cmdAdresarSablony.StyleController = Me.BLayoutControl1
        '
        'txtSablony
        '
        Me.txtSablony.EnterIndex = 0
        Me.txtSablony.EnterMoveNextControl = True
        Me.txtSablony.EnterStop = False
        Me.txtSablony.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtSablony, "txtSablony")
        Me.txtSablony.Name = "txtSablony"
        Me.txtSablony.NoUpAndDown = True
        Me.txtSablony.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtSablony.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtSablony.ReadOnlyKeepNormalColors = True
        Me.txtSablony.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonRemoveAttachment
        '
        Me.BSimpleButtonRemoveAttachment.EnterIndex = 0
        Me.BSimpleButtonRemoveAttachment.EnterMoveNextControl = False
        Me.BSimpleButtonRemoveAttachment.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonRemoveAttachment, "BSimpleButtonRemoveAttachment")
        Me.BSimpleButtonRemoveAttachment.Name = "BSimpleButtonRemoveAttachment"
        Me.BSimpleButtonRemoveAttachment.PaintDisabledAsEnabled = False
        Me.BSimpleButtonRemoveAttachment.StyleController = Me.BLayoutControl1
        '
        'cmdPrilohy
        '
        Me.cmdPrilohy.EnterIndex = 0
        Me.cmdPrilohy.EnterMoveNextControl = False
        Me.cmdPrilohy.EnterStop = False
        resources.ApplyResources(Me.cmdPrilohy, "cmdPrilohy")
        Me.cmdPrilohy.Name = "cmdPrilohy"
        Me.cmdPrilohy.PaintDisabledAsEnabled = False
        Me.cmdPrilohy.StyleController = Me.BLayoutControl1
        '
        'txtPrilohy
        '
        Me.txtPrilohy.EnterIndex = 0
        Me.txtPrilohy.EnterMoveNextControl = True
        Me.txtPrilohy.EnterStop = False
        Me.txtPrilohy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtPrilohy, "txtPrilohy")
        Me.txtPrilohy.Name = "txtPrilohy"
        Me.txtPrilohy.NoUpAndDown = True
        Me.txtPrilohy.ReadOnlyKeepNormalColors = True
        Me.txtPrilohy.StyleController = Me.BLayoutControl1
        '
        'ragPrilohy
        '
        resources.ApplyResources(Me.ragPrilohy, "ragPrilohy")
        Me.ragPrilohy.HodnotaAutomatickyPamatat = False
        Me.ragPrilohy.Name = "ragPrilohy"
        Me.ragPrilohy.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ragPrilohy.Properties.Appearance.Options.UseBackColor = True
        Me.ragPrilohy.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ragPrilohy.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragPrilohy.Properties.Items"), resources.GetString("ragPrilohy.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragPrilohy.Properties.Items2"), resources.GetString("ragPrilohy.Properties.Items3"))})
        Me.ragPrilohy.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.SimpleLabelItem1, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(581, 180)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 100)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(561, 60)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtSablony
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(528, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(179, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.cmdAdresarSablony
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(528, 76)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(33, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(561, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(179, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ragPrilohy
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(514, 33)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(514, 33)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(514, 33)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtPrilohy
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(289, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cmdPrilohy
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(289, 50)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(33, 32)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(33, 26)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSimpleButtonRemoveAttachment
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(322, 50)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(239, 26)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(514, 17)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(47, 33)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'parGlobalnePrilohy
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parGlobalnePrilohy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.txtSablony.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrilohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ragPrilohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents ragPrilohy As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents cmdPrilohy As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents txtPrilohy As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonRemoveAttachment As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdAdresarSablony As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents txtSablony As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
End Class

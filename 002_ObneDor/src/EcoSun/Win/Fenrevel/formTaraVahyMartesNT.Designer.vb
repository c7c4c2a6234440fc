Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formTaraVahyMartesNT
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formTaraVahyMartesNT))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.ButtonESC = New ObneDor.Fw.Win.bSimpleButton()
        Me.ButtonF3 = New ObneDor.Fw.Win.bSimpleButton()
        Me.ButtonF2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.ButtonF1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItemTara = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemTara, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowOnly
        Me.BLayoutControl1.Controls.Add(Me.ButtonESC)
        Me.BLayoutControl1.Controls.Add(Me.ButtonF3)
        Me.BLayoutControl1.Controls.Add(Me.ButtonF2)
        Me.BLayoutControl1.Controls.Add(Me.ButtonF1)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(632, 297, 345, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'ButtonESC
        '
        Me.ButtonESC.Appearance.Font = CType(resources.GetObject("ButtonESC.Appearance.Font"), System.Drawing.Font)
        Me.ButtonESC.Appearance.Options.UseFont = True
        Me.ButtonESC.EnterIndex = 0
        Me.ButtonESC.EnterMoveNextControl = False
        Me.ButtonESC.EnterStop = False
        resources.ApplyResources(Me.ButtonESC, "ButtonESC")
        Me.ButtonESC.Name = "ButtonESC"
        Me.ButtonESC.PaintDisabledAsEnabled = False
        Me.ButtonESC.StyleController = Me.BLayoutControl1
        '
        'ButtonF3
        '
        Me.ButtonF3.Appearance.Font = CType(resources.GetObject("ButtonF3.Appearance.Font"), System.Drawing.Font)
        Me.ButtonF3.Appearance.ForeColor = System.Drawing.Color.Purple
        Me.ButtonF3.Appearance.Options.UseFont = True
        Me.ButtonF3.Appearance.Options.UseForeColor = True
        Me.ButtonF3.EnterIndex = 0
        Me.ButtonF3.EnterMoveNextControl = False
        Me.ButtonF3.EnterStop = False
        resources.ApplyResources(Me.ButtonF3, "ButtonF3")
        Me.ButtonF3.Name = "ButtonF3"
        Me.ButtonF3.PaintDisabledAsEnabled = False
        Me.ButtonF3.StyleController = Me.BLayoutControl1
        '
        'ButtonF2
        '
        Me.ButtonF2.Appearance.Font = CType(resources.GetObject("ButtonF2.Appearance.Font"), System.Drawing.Font)
        Me.ButtonF2.Appearance.ForeColor = System.Drawing.Color.Green
        Me.ButtonF2.Appearance.Options.UseFont = True
        Me.ButtonF2.Appearance.Options.UseForeColor = True
        Me.ButtonF2.EnterIndex = 0
        Me.ButtonF2.EnterMoveNextControl = False
        Me.ButtonF2.EnterStop = False
        resources.ApplyResources(Me.ButtonF2, "ButtonF2")
        Me.ButtonF2.Name = "ButtonF2"
        Me.ButtonF2.PaintDisabledAsEnabled = False
        Me.ButtonF2.StyleController = Me.BLayoutControl1
        '
        'ButtonF1
        '
        Me.ButtonF1.Appearance.Font = CType(resources.GetObject("ButtonF1.Appearance.Font"), System.Drawing.Font)
        Me.ButtonF1.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ButtonF1.Appearance.Options.UseFont = True
        Me.ButtonF1.Appearance.Options.UseForeColor = True
        Me.ButtonF1.EnterIndex = 0
        Me.ButtonF1.EnterMoveNextControl = False
        Me.ButtonF1.EnterStop = False
        resources.ApplyResources(Me.ButtonF1, "ButtonF1")
        Me.ButtonF1.Name = "ButtonF1"
        Me.ButtonF1.PaintDisabledAsEnabled = False
        Me.ButtonF1.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItemTara, Me.SimpleSeparator1, Me.BLayoutControlItem1, Me.BLayoutControlItem4, Me.BLayoutControlItem3, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(486, 162)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SimpleLabelItemTara
        '
        Me.SimpleLabelItemTara.AllowHotTrack = False
        Me.SimpleLabelItemTara.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemTara.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemTara.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemTara.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemTara.Name = "SimpleLabelItemTara"
        Me.SimpleLabelItemTara.Size = New System.Drawing.Size(466, 17)
        resources.ApplyResources(Me.SimpleLabelItemTara, "SimpleLabelItemTara")
        Me.SimpleLabelItemTara.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemTara.TextSize = New System.Drawing.Size(259, 13)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 17)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(466, 1)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.ButtonESC
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(349, 18)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(85, 26)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(117, 124)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.ButtonF1
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 18)
        Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(85, 26)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(116, 124)
        Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.ButtonF2
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(116, 18)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(85, 26)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(117, 124)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.ButtonF3
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(233, 18)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(85, 26)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(116, 124)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem35
        '
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem1
        '
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem35"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem2
        '
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem2.Name = "LayoutControlItem35"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(123, 16)
        '
        'formTaraVahyMartesNT
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "formTaraVahyMartesNT"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemTara, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemTara As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents ButtonESC As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents ButtonF3 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents ButtonF2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents ButtonF1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

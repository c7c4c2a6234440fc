Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelKatalogNetBiz
    Inherits ObneDor.Fw.Win.bXtraUserControl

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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.BTextEditNetBiz10 = New ObneDor.Fw.Win.bTextEdit
        Me.BTextEditNetBiz09 = New ObneDor.Fw.Win.bTextEdit
        Me.BTextEditNetBiz08 = New ObneDor.Fw.Win.bTextEdit
        Me.BTextEditNetBiz07 = New ObneDor.Fw.Win.bTextEdit
        Me.BTextEditNetBiz06 = New ObneDor.Fw.Win.bTextEdit
        Me.BTextEditNetBiz05 = New ObneDor.Fw.Win.bTextEdit
        Me.BTextEditNetBiz04 = New ObneDor.Fw.Win.bTextEdit
        Me.BTextEditNetBiz03 = New ObneDor.Fw.Win.bTextEdit
        Me.BTextEditNetBiz02 = New ObneDor.Fw.Win.bTextEdit
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BTextEditNetBizViacms = New ObneDor.Fw.Win.bTextEdit
        Me.BLayoutControlItemViacms = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditNetBiz10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNetBiz09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNetBiz08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNetBiz07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNetBiz06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNetBiz05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNetBiz04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNetBiz03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNetBiz02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNetBizViacms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemViacms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNetBiz10)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNetBiz09)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNetBiz08)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNetBiz07)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNetBiz06)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNetBiz05)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNetBiz04)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNetBiz03)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNetBiz02)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNetBizViacms)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(750, 354)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditNetBiz10
        '
        Me.BTextEditNetBiz10.EnterIndex = 0
        Me.BTextEditNetBiz10.EnterStop = False
        Me.BTextEditNetBiz10.HodnotaAutomatickyPamatat = False
        Me.BTextEditNetBiz10.Location = New System.Drawing.Point(73, 204)
        Me.BTextEditNetBiz10.Name = "BTextEditNetBiz10"
        Me.BTextEditNetBiz10.NoUpAndDown = True
        Me.BTextEditNetBiz10.ReadOnlyKeepNormalColors = True
        Me.BTextEditNetBiz10.Size = New System.Drawing.Size(665, 20)
        Me.BTextEditNetBiz10.StyleController = Me.BLayoutControl1
        Me.BTextEditNetBiz10.TabIndex = 12
        '
        'BTextEditNetBiz09
        '
        Me.BTextEditNetBiz09.EnterIndex = 0
        Me.BTextEditNetBiz09.EnterStop = False
        Me.BTextEditNetBiz09.HodnotaAutomatickyPamatat = False
        Me.BTextEditNetBiz09.Location = New System.Drawing.Point(73, 180)
        Me.BTextEditNetBiz09.Name = "BTextEditNetBiz09"
        Me.BTextEditNetBiz09.NoUpAndDown = True
        Me.BTextEditNetBiz09.ReadOnlyKeepNormalColors = True
        Me.BTextEditNetBiz09.Size = New System.Drawing.Size(665, 20)
        Me.BTextEditNetBiz09.StyleController = Me.BLayoutControl1
        Me.BTextEditNetBiz09.TabIndex = 11
        '
        'BTextEditNetBiz08
        '
        Me.BTextEditNetBiz08.EnterIndex = 0
        Me.BTextEditNetBiz08.EnterStop = False
        Me.BTextEditNetBiz08.HodnotaAutomatickyPamatat = False
        Me.BTextEditNetBiz08.Location = New System.Drawing.Point(73, 156)
        Me.BTextEditNetBiz08.Name = "BTextEditNetBiz08"
        Me.BTextEditNetBiz08.NoUpAndDown = True
        Me.BTextEditNetBiz08.ReadOnlyKeepNormalColors = True
        Me.BTextEditNetBiz08.Size = New System.Drawing.Size(665, 20)
        Me.BTextEditNetBiz08.StyleController = Me.BLayoutControl1
        Me.BTextEditNetBiz08.TabIndex = 10
        '
        'BTextEditNetBiz07
        '
        Me.BTextEditNetBiz07.EnterIndex = 0
        Me.BTextEditNetBiz07.EnterStop = False
        Me.BTextEditNetBiz07.HodnotaAutomatickyPamatat = False
        Me.BTextEditNetBiz07.Location = New System.Drawing.Point(73, 132)
        Me.BTextEditNetBiz07.Name = "BTextEditNetBiz07"
        Me.BTextEditNetBiz07.NoUpAndDown = True
        Me.BTextEditNetBiz07.ReadOnlyKeepNormalColors = True
        Me.BTextEditNetBiz07.Size = New System.Drawing.Size(665, 20)
        Me.BTextEditNetBiz07.StyleController = Me.BLayoutControl1
        Me.BTextEditNetBiz07.TabIndex = 9
        '
        'BTextEditNetBiz06
        '
        Me.BTextEditNetBiz06.EnterIndex = 0
        Me.BTextEditNetBiz06.EnterStop = False
        Me.BTextEditNetBiz06.HodnotaAutomatickyPamatat = False
        Me.BTextEditNetBiz06.Location = New System.Drawing.Point(73, 108)
        Me.BTextEditNetBiz06.Name = "BTextEditNetBiz06"
        Me.BTextEditNetBiz06.NoUpAndDown = True
        Me.BTextEditNetBiz06.ReadOnlyKeepNormalColors = True
        Me.BTextEditNetBiz06.Size = New System.Drawing.Size(665, 20)
        Me.BTextEditNetBiz06.StyleController = Me.BLayoutControl1
        Me.BTextEditNetBiz06.TabIndex = 8
        '
        'BTextEditNetBiz05
        '
        Me.BTextEditNetBiz05.EnterIndex = 0
        Me.BTextEditNetBiz05.EnterStop = False
        Me.BTextEditNetBiz05.HodnotaAutomatickyPamatat = False
        Me.BTextEditNetBiz05.Location = New System.Drawing.Point(73, 84)
        Me.BTextEditNetBiz05.Name = "BTextEditNetBiz05"
        Me.BTextEditNetBiz05.NoUpAndDown = True
        Me.BTextEditNetBiz05.ReadOnlyKeepNormalColors = True
        Me.BTextEditNetBiz05.Size = New System.Drawing.Size(665, 20)
        Me.BTextEditNetBiz05.StyleController = Me.BLayoutControl1
        Me.BTextEditNetBiz05.TabIndex = 7
        '
        'BTextEditNetBiz04
        '
        Me.BTextEditNetBiz04.EnterIndex = 0
        Me.BTextEditNetBiz04.EnterStop = False
        Me.BTextEditNetBiz04.HodnotaAutomatickyPamatat = False
        Me.BTextEditNetBiz04.Location = New System.Drawing.Point(73, 60)
        Me.BTextEditNetBiz04.Name = "BTextEditNetBiz04"
        Me.BTextEditNetBiz04.NoUpAndDown = True
        Me.BTextEditNetBiz04.ReadOnlyKeepNormalColors = True
        Me.BTextEditNetBiz04.Size = New System.Drawing.Size(665, 20)
        Me.BTextEditNetBiz04.StyleController = Me.BLayoutControl1
        Me.BTextEditNetBiz04.TabIndex = 6
        '
        'BTextEditNetBiz03
        '
        Me.BTextEditNetBiz03.EnterIndex = 0
        Me.BTextEditNetBiz03.EnterStop = False
        Me.BTextEditNetBiz03.HodnotaAutomatickyPamatat = False
        Me.BTextEditNetBiz03.Location = New System.Drawing.Point(73, 36)
        Me.BTextEditNetBiz03.Name = "BTextEditNetBiz03"
        Me.BTextEditNetBiz03.NoUpAndDown = True
        Me.BTextEditNetBiz03.ReadOnlyKeepNormalColors = True
        Me.BTextEditNetBiz03.Size = New System.Drawing.Size(665, 20)
        Me.BTextEditNetBiz03.StyleController = Me.BLayoutControl1
        Me.BTextEditNetBiz03.TabIndex = 5
        '
        'BTextEditNetBiz02
        '
        Me.BTextEditNetBiz02.EnterIndex = 0
        Me.BTextEditNetBiz02.EnterStop = False
        Me.BTextEditNetBiz02.HodnotaAutomatickyPamatat = False
        Me.BTextEditNetBiz02.Location = New System.Drawing.Point(73, 12)
        Me.BTextEditNetBiz02.Name = "BTextEditNetBiz02"
        Me.BTextEditNetBiz02.NoUpAndDown = True
        Me.BTextEditNetBiz02.ReadOnlyKeepNormalColors = True
        Me.BTextEditNetBiz02.Size = New System.Drawing.Size(665, 20)
        Me.BTextEditNetBiz02.StyleController = Me.BLayoutControl1
        Me.BTextEditNetBiz02.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.BLayoutControlItemViacms})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(750, 354)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditNetBiz02
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(730, 24)
        Me.BLayoutControlItem1.Text = "NetBiz 02"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(58, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 240)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(730, 94)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditNetBiz03
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(730, 24)
        Me.BLayoutControlItem2.Text = "NetBiz 03"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditNetBiz04
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(730, 24)
        Me.BLayoutControlItem3.Text = "NetBiz 04"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditNetBiz05
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(730, 24)
        Me.BLayoutControlItem4.Text = "NetBiz 05"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTextEditNetBiz06
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(730, 24)
        Me.BLayoutControlItem5.Text = "NetBiz 06"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTextEditNetBiz07
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(730, 24)
        Me.BLayoutControlItem6.Text = "NetBiz 07"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BTextEditNetBiz08
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(730, 24)
        Me.BLayoutControlItem7.Text = "NetBiz 08"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BTextEditNetBiz09
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 168)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(730, 24)
        Me.BLayoutControlItem8.Text = "NetBiz 09"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BTextEditNetBiz10
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 192)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(730, 24)
        Me.BLayoutControlItem9.Text = "NetBiz 10"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(58, 13)
        '
        'BTextEditNetBizViacms
        '
        Me.BTextEditNetBizViacms.EnterIndex = 0
        Me.BTextEditNetBizViacms.EnterStop = False
        Me.BTextEditNetBizViacms.HodnotaAutomatickyPamatat = False
        Me.BTextEditNetBizViacms.Location = New System.Drawing.Point(73, 228)
        Me.BTextEditNetBizViacms.Name = "BTextEditNetBizViacms"
        Me.BTextEditNetBizViacms.NoUpAndDown = True
        Me.BTextEditNetBizViacms.ReadOnlyKeepNormalColors = True
        Me.BTextEditNetBizViacms.Size = New System.Drawing.Size(665, 20)
        Me.BTextEditNetBizViacms.StyleController = Me.BLayoutControl1
        Me.BTextEditNetBizViacms.TabIndex = 12
        '
        'BLayoutControlItemViacms
        '
        Me.BLayoutControlItemViacms.Control = Me.BTextEditNetBizViacms
        Me.BLayoutControlItemViacms.CustomizationFormText = "NetBiz 10"
        Me.BLayoutControlItemViacms.Location = New System.Drawing.Point(0, 216)
        Me.BLayoutControlItemViacms.Name = "BLayoutControlItemViacms"
        Me.BLayoutControlItemViacms.Size = New System.Drawing.Size(730, 24)
        Me.BLayoutControlItemViacms.Text = "Mat.skupiny"
        Me.BLayoutControlItemViacms.TextSize = New System.Drawing.Size(58, 13)
        '
        'uPanelKatalogNetBiz
        '
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelKatalogNetBiz"
        Me.Size = New System.Drawing.Size(750, 354)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditNetBiz10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNetBiz09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNetBiz08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNetBiz07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNetBiz06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNetBiz05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNetBiz04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNetBiz03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNetBiz02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNetBizViacms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemViacms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditNetBiz10 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNetBiz09 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNetBiz08 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNetBiz07 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNetBiz06 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNetBiz05 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNetBiz04 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNetBiz03 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNetBiz02 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNetBizViacms As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemViacms As DevExpress.XtraLayout.LayoutControlItem


End Class
End Namespace

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditAnalyzaSql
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditAnalyzaSql))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BMemoEdit3 = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEdit3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BMemoEdit2 = New ObneDor.Fw.Win.bMemoEdit()
        Me.BMemoEdit1 = New ObneDor.Fw.Win.bMemoEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BMemoEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BMemoEdit3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEdit1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(473, 252, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BMemoEdit3
        '
        resources.ApplyResources(Me.BMemoEdit3, "BMemoEdit3")
        Me.BMemoEdit3.Name = "BMemoEdit3"
        Me.BMemoEdit3.NoUpAndDown = False
        Me.BMemoEdit3.Properties.ReadOnly = True
        Me.BMemoEdit3.StyleController = Me.BLayoutControl1
        '
        'BTextEdit3
        '
        Me.BTextEdit3.EnterMoveNextControl = True
        Me.BTextEdit3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit3, "BTextEdit3")
        Me.BTextEdit3.Name = "BTextEdit3"
        Me.BTextEdit3.NoUpAndDown = True
        Me.BTextEdit3.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit3.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit3.Properties.ReadOnly = True
        Me.BTextEdit3.StyleController = Me.BLayoutControl1
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterMoveNextControl = True
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit1.Properties.ReadOnly = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterMoveNextControl = True
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit2, "BTextEdit2")
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit2.Properties.ReadOnly = True
        Me.BTextEdit2.StyleController = Me.BLayoutControl1
        '
        'BMemoEdit2
        '
        resources.ApplyResources(Me.BMemoEdit2, "BMemoEdit2")
        Me.BMemoEdit2.Name = "BMemoEdit2"
        Me.BMemoEdit2.NoUpAndDown = False
        Me.BMemoEdit2.Properties.ReadOnly = True
        Me.BMemoEdit2.StyleController = Me.BLayoutControl1
        '
        'BMemoEdit1
        '
        resources.ApplyResources(Me.BMemoEdit1, "BMemoEdit1")
        Me.BMemoEdit1.Name = "BMemoEdit1"
        Me.BMemoEdit1.NoUpAndDown = False
        Me.BMemoEdit1.Properties.ReadOnly = True
        Me.BMemoEdit1.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.SimpleSeparator1, Me.LayoutControlItem7, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(807, 401)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BMemoEdit1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(406, 163)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BMemoEdit2
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 223)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(406, 176)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEdit2
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 193)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(406, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEdit1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(406, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(69, 13)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleSeparator1, "SimpleSeparator1")
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 399)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(406, 2)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BMemoEdit3
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(406, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(401, 371)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEdit3
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(406, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(401, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(69, 13)
        '
        'EditAnalyzaSql
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditAnalyzaSql"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BMemoEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BMemoEdit2 As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BMemoEdit1 As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit3 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEdit3 As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
End Class

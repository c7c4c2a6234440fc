Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakPlanVyrobyBJ
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakPlanVyrobyBJ))
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.TextEdit1)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 90)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 293)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TextEdit1
        '
        resources.ApplyResources(Me.TextEdit1, "TextEdit1")
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.TextEdit1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(601, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(116, 13)
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEdit1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(601, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(116, 13)
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterIndex = 0
        Me.BTextEdit2.EnterStop = False
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit2, "BTextEdit2")
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.ReadOnlyKeepNormalColors = True
        Me.BTextEdit2.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEdit2
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(601, 30)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(116, 13)
        '
        'TlacakPlanVyrobyBJ
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLabel1)
        Me.Name = "TlacakPlanVyrobyBJ"
        Me.Controls.SetChildIndex(Me.BLabel1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLabel1 As Fw.Win.bLabel
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit1 As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit2 As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
End Class
End Namespace

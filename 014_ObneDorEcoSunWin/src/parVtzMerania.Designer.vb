<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parVtzMerania
    Inherits _parEcoSun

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

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parVtzMerania))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BCheckEditMeraniaZPredchadzajucejPrehliadky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditMeraniaPriVykonaniPrehliadky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMeraniaZPredchadzajucejPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMeraniaPriVykonaniPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMeraniaPriVykonaniPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMeraniaZPredchadzajucejPrehliadky)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(520, 320)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BCheckEditMeraniaZPredchadzajucejPrehliadky
        '
        Me.BCheckEditMeraniaZPredchadzajucejPrehliadky.EnterIndex = 0
        Me.BCheckEditMeraniaZPredchadzajucejPrehliadky.EnterStop = False
        Me.BCheckEditMeraniaZPredchadzajucejPrehliadky.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMeraniaZPredchadzajucejPrehliadky.Location = New System.Drawing.Point(12, 12)
        Me.BCheckEditMeraniaZPredchadzajucejPrehliadky.Name = "BCheckEditMeraniaZPredchadzajucejPrehliadky"
        Me.BCheckEditMeraniaZPredchadzajucejPrehliadky.Properties.Caption = resources.GetString("BCheckEditMeraniaZPredchadzajucejPrehliadky.Properties.Caption")
        Me.BCheckEditMeraniaZPredchadzajucejPrehliadky.Size = New System.Drawing.Size(496, 19)
        Me.BCheckEditMeraniaZPredchadzajucejPrehliadky.StyleController = Me.BLayoutControl1
        Me.BCheckEditMeraniaZPredchadzajucejPrehliadky.TabIndex = 4
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditMeraniaZPredchadzajucejPrehliadky
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(500, 23)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 46)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 254)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditMeraniaPriVykonaniPrehliadky
        '
        Me.BCheckEditMeraniaPriVykonaniPrehliadky.EnterIndex = 0
        Me.BCheckEditMeraniaPriVykonaniPrehliadky.EnterStop = False
        Me.BCheckEditMeraniaPriVykonaniPrehliadky.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMeraniaPriVykonaniPrehliadky.Location = New System.Drawing.Point(12, 35)
        Me.BCheckEditMeraniaPriVykonaniPrehliadky.Name = "BCheckEditMeraniaPriVykonaniPrehliadky"
        Me.BCheckEditMeraniaPriVykonaniPrehliadky.Properties.Caption = resources.GetString("BCheckEditMeraniaPriVykonaniPrehliadky.Properties.Caption")
        Me.BCheckEditMeraniaPriVykonaniPrehliadky.Size = New System.Drawing.Size(496, 19)
        Me.BCheckEditMeraniaPriVykonaniPrehliadky.StyleController = Me.BLayoutControl1
        Me.BCheckEditMeraniaPriVykonaniPrehliadky.TabIndex = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditMeraniaPriVykonaniPrehliadky
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 23)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(500, 23)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'parVtzMerania
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parVtzMerania"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMeraniaZPredchadzajucejPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMeraniaPriVykonaniPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditMeraniaPriVykonaniPrehliadky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMeraniaZPredchadzajucejPrehliadky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class

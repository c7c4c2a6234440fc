Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BjSkenovanie
    Inherits DevExpress.XtraEditors.XtraForm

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
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.ucBjScanGridPracovisko = New ucBjScanGrid()
        Me.ucLKKChyby = New ucBarControlLowLevelKeyboard()
        Me.ucLKKKoniec = New ucBarControlLowLevelKeyboard()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemLLKKoniec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemLLKChyby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLLKKoniec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLLKChyby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.ucBjScanGridPracovisko)
        Me.BLayoutControlMain.Controls.Add(Me.ucLKKChyby)
        Me.BLayoutControlMain.Controls.Add(Me.ucLKKKoniec)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "1"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1270, 328, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(1106, 684)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'ucBjScanGridPracovisko
        '
        Me.ucBjScanGridPracovisko.Location = New System.Drawing.Point(7, 7)
        Me.ucBjScanGridPracovisko.Name = "ucBjScanGridPracovisko"
        Me.ucBjScanGridPracovisko.Size = New System.Drawing.Size(1092, 528)
        Me.ucBjScanGridPracovisko.TabIndex = 7
        '
        'ucLKKChyby
        '
        Me.ucLKKChyby.BlikFarba = System.Drawing.Color.Empty
        Me.ucLKKChyby.Location = New System.Drawing.Point(7, 549)
        Me.ucLKKChyby.Name = "ucLKKChyby"
        Me.ucLKKChyby.Objekt = Nothing
        Me.ucLKKChyby.QrCode = Nothing
        Me.ucLKKChyby.Size = New System.Drawing.Size(116, 128)
        Me.ucLKKChyby.TabIndex = 6
        '
        'ucLKKKoniec
        '
        Me.ucLKKKoniec.BlikFarba = System.Drawing.Color.Empty
        Me.ucLKKKoniec.Location = New System.Drawing.Point(983, 549)
        Me.ucLKKKoniec.Name = "ucLKKKoniec"
        Me.ucLKKKoniec.Objekt = Nothing
        Me.ucLKKKoniec.QrCode = Nothing
        Me.ucLKKKoniec.Size = New System.Drawing.Size(116, 128)
        Me.ucLKKKoniec.TabIndex = 5
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemLLKKoniec, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItemLLKChyby, Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.Root.Size = New System.Drawing.Size(1106, 684)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemLLKKoniec
        '
        Me.BLayoutControlItemLLKKoniec.Control = Me.ucLKKKoniec
        Me.BLayoutControlItemLLKKoniec.Location = New System.Drawing.Point(976, 542)
        Me.BLayoutControlItemLLKKoniec.MaxSize = New System.Drawing.Size(120, 132)
        Me.BLayoutControlItemLLKKoniec.MinSize = New System.Drawing.Size(120, 132)
        Me.BLayoutControlItemLLKKoniec.Name = "BLayoutControlItemLLKKoniec"
        Me.BLayoutControlItemLLKKoniec.Size = New System.Drawing.Size(120, 132)
        Me.BLayoutControlItemLLKKoniec.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemLLKKoniec.Text = "Koniec"
        Me.BLayoutControlItemLLKKoniec.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemLLKKoniec.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 532)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1096, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(120, 542)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(856, 132)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemLLKChyby
        '
        Me.BLayoutControlItemLLKChyby.Control = Me.ucLKKChyby
        Me.BLayoutControlItemLLKChyby.Location = New System.Drawing.Point(0, 542)
        Me.BLayoutControlItemLLKChyby.MaxSize = New System.Drawing.Size(120, 132)
        Me.BLayoutControlItemLLKChyby.MinSize = New System.Drawing.Size(120, 132)
        Me.BLayoutControlItemLLKChyby.Name = "BLayoutControlItemLLKChyby"
        Me.BLayoutControlItemLLKChyby.Size = New System.Drawing.Size(120, 132)
        Me.BLayoutControlItemLLKChyby.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemLLKChyby.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemLLKChyby.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.ucBjScanGridPracovisko
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(1096, 532)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BjSkenovanie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1106, 684)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "BjSkenovanie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Skenovanie výroby"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLLKKoniec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLLKChyby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents ucLKKKoniec As ucBarControlLowLevelKeyboard
    Friend WithEvents BLayoutControlItemLLKKoniec As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ucLKKChyby As ucBarControlLowLevelKeyboard
    Friend WithEvents BLayoutControlItemLLKChyby As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ucBjScanGridPracovisko As ucBjScanGrid
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

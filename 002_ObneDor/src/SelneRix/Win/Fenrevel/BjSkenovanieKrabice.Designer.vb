Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BjSkenovanieKrabice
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
        Me.PanelBalenie = New System.Windows.Forms.Panel()
        Me.ucLKKBalenie = New ucBarControlLowLevelKeyboard()
        Me.LabelPocetNaKrabicu = New DevExpress.XtraEditors.LabelControl()
        Me.LabelVyrobokBalenia = New DevExpress.XtraEditors.LabelControl()
        Me.BLayoutControlItemBalenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceBalenie = New ObneDor.Fw.Win.bEmptySpaceItem()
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
        Me.BLayoutControlMain.Controls.Add(Me.PanelBalenie)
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
        Me.ucBjScanGridPracovisko.Size = New System.Drawing.Size(1092, 494)
        Me.ucBjScanGridPracovisko.TabIndex = 7
        '
        'ucLKKChyby
        '
        Me.ucLKKChyby.BlikFarba = System.Drawing.Color.Empty
        Me.ucLKKChyby.Location = New System.Drawing.Point(7, 515)
        Me.ucLKKChyby.Name = "ucLKKChyby"
        Me.ucLKKChyby.Objekt = Nothing
        Me.ucLKKChyby.QrCode = Nothing
        Me.ucLKKChyby.Size = New System.Drawing.Size(196, 162)
        Me.ucLKKChyby.TabIndex = 6
        Me.ucLKKChyby.VelkostPopisu = 16.0!
        Me.ucLKKChyby.PocetRiadkovPopisu = 2
        '
        'ucLKKKoniec
        '
        Me.ucLKKKoniec.BlikFarba = System.Drawing.Color.Empty
        Me.ucLKKKoniec.Location = New System.Drawing.Point(903, 515)
        Me.ucLKKKoniec.Name = "ucLKKKoniec"
        Me.ucLKKKoniec.Objekt = Nothing
        Me.ucLKKKoniec.QrCode = Nothing
        Me.ucLKKKoniec.Size = New System.Drawing.Size(196, 162)
        Me.ucLKKKoniec.TabIndex = 5
        Me.ucLKKKoniec.VelkostPopisu = 16.0!
        Me.ucLKKKoniec.PocetRiadkovPopisu = 2
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemLLKKoniec, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItemBalenie, Me.EmptySpaceBalenie, Me.BLayoutControlItemLLKChyby, Me.BLayoutControlItem1})
        Me.Root.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.Root.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Absolute, .Width = 200.0R}, New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Percent, .Width = 50.0R}, New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Absolute, .Width = 600.0R}, New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Percent, .Width = 50.0R}, New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Absolute, .Width = 200.0R}})
        Me.Root.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.Percent, .Height = 100.0R}, New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.Absolute, .Height = 10.0R}, New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.Absolute, .Height = 166.0R}})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.Root.Size = New System.Drawing.Size(1106, 684)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemLLKKoniec
        '
        Me.BLayoutControlItemLLKKoniec.Control = Me.ucLKKKoniec
        Me.BLayoutControlItemLLKKoniec.Location = New System.Drawing.Point(896, 508)
        Me.BLayoutControlItemLLKKoniec.MaxSize = New System.Drawing.Size(200, 166)
        Me.BLayoutControlItemLLKKoniec.MinSize = New System.Drawing.Size(200, 166)
        Me.BLayoutControlItemLLKKoniec.Name = "BLayoutControlItemLLKKoniec"
        Me.BLayoutControlItemLLKKoniec.OptionsTableLayoutItem.ColumnIndex = 4
        Me.BLayoutControlItemLLKKoniec.OptionsTableLayoutItem.RowIndex = 2
        Me.BLayoutControlItemLLKKoniec.Size = New System.Drawing.Size(200, 166)
        Me.BLayoutControlItemLLKKoniec.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemLLKKoniec.Text = "Koniec"
        Me.BLayoutControlItemLLKKoniec.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemLLKKoniec.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 498)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.OptionsTableLayoutItem.ColumnSpan = 5
        Me.EmptySpaceItem1.OptionsTableLayoutItem.RowIndex = 1
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1096, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(200, 508)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.OptionsTableLayoutItem.ColumnIndex = 1
        Me.EmptySpaceItem2.OptionsTableLayoutItem.RowIndex = 2
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(48, 166)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'PanelBalenie
        '
        Me.PanelBalenie.Controls.Add(Me.ucLKKBalenie)
        Me.PanelBalenie.Controls.Add(Me.LabelPocetNaKrabicu)
        Me.PanelBalenie.Controls.Add(Me.LabelVyrobokBalenia)
        Me.PanelBalenie.Name = "PanelBalenie"
        Me.PanelBalenie.Size = New System.Drawing.Size(596, 162)
        '
        'ucLKKBalenie
        '
        Me.ucLKKBalenie.Name = "ucLKKBalenie"
        Me.ucLKKBalenie.Location = New System.Drawing.Point(0, 0)
        Me.ucLKKBalenie.Size = New System.Drawing.Size(200, 162)
        Me.ucLKKBalenie.VelkostPopisu = 16.0!
        Me.ucLKKBalenie.PocetRiadkovPopisu = 2
        Me.ucLKKBalenie.BlikFarba = System.Drawing.Color.Green
        '
        'LabelPocetNaKrabicu
        '
        Me.LabelPocetNaKrabicu.Name = "LabelPocetNaKrabicu"
        Me.LabelPocetNaKrabicu.Location = New System.Drawing.Point(212, 32)
        Me.LabelPocetNaKrabicu.Size = New System.Drawing.Size(376, 48)
        Me.LabelPocetNaKrabicu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelPocetNaKrabicu.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.LabelPocetNaKrabicu.Appearance.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.LabelPocetNaKrabicu.Appearance.Options.UseFont = True
        Me.LabelPocetNaKrabicu.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelPocetNaKrabicu.Text = "pcs / box"
        Me.LabelPocetNaKrabicu.SetBounds(212, 32, 376, 48)
        '
        'LabelVyrobokBalenia
        '
        Me.LabelVyrobokBalenia.Name = "LabelVyrobokBalenia"
        Me.LabelVyrobokBalenia.Location = New System.Drawing.Point(212, 88)
        Me.LabelVyrobokBalenia.Size = New System.Drawing.Size(376, 64)
        Me.LabelVyrobokBalenia.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelVyrobokBalenia.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.LabelVyrobokBalenia.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.LabelVyrobokBalenia.Appearance.Options.UseFont = True
        Me.LabelVyrobokBalenia.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelVyrobokBalenia.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelVyrobokBalenia.Text = "Naskenujte výrobok"
        Me.LabelVyrobokBalenia.SetBounds(212, 88, 376, 64)
        '
        'BLayoutControlItemBalenie
        '
        Me.BLayoutControlItemBalenie.Name = "BLayoutControlItemBalenie"
        Me.BLayoutControlItemBalenie.OptionsTableLayoutItem.ColumnIndex = 2
        Me.BLayoutControlItemBalenie.OptionsTableLayoutItem.RowIndex = 2
        Me.BLayoutControlItemBalenie.Control = Me.PanelBalenie
        Me.BLayoutControlItemBalenie.Location = New System.Drawing.Point(248, 508)
        Me.BLayoutControlItemBalenie.Size = New System.Drawing.Size(600, 166)
        Me.BLayoutControlItemBalenie.MinSize = New System.Drawing.Size(600, 166)
        Me.BLayoutControlItemBalenie.MaxSize = New System.Drawing.Size(600, 166)
        Me.BLayoutControlItemBalenie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemBalenie.Text = "Balenie"
        Me.BLayoutControlItemBalenie.TextVisible = False
        '
        'EmptySpaceBalenie
        '
        Me.EmptySpaceBalenie.Name = "EmptySpaceBalenie"
        Me.EmptySpaceBalenie.OptionsTableLayoutItem.ColumnIndex = 3
        Me.EmptySpaceBalenie.OptionsTableLayoutItem.RowIndex = 2
        Me.EmptySpaceBalenie.Location = New System.Drawing.Point(848, 508)
        Me.EmptySpaceBalenie.Size = New System.Drawing.Size(48, 166)
        '
        'BLayoutControlItemLLKChyby
        '
        Me.BLayoutControlItemLLKChyby.Control = Me.ucLKKChyby
        Me.BLayoutControlItemLLKChyby.Location = New System.Drawing.Point(0, 508)
        Me.BLayoutControlItemLLKChyby.MaxSize = New System.Drawing.Size(200, 166)
        Me.BLayoutControlItemLLKChyby.MinSize = New System.Drawing.Size(200, 166)
        Me.BLayoutControlItemLLKChyby.Name = "BLayoutControlItemLLKChyby"
        Me.BLayoutControlItemLLKChyby.OptionsTableLayoutItem.RowIndex = 2
        Me.BLayoutControlItemLLKChyby.Size = New System.Drawing.Size(200, 166)
        Me.BLayoutControlItemLLKChyby.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemLLKChyby.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemLLKChyby.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.ucBjScanGridPracovisko
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.OptionsTableLayoutItem.ColumnSpan = 5
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(1096, 498)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BjSkenovanieKrabice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1106, 684)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "BjSkenovanieKrabice"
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

    Friend WithEvents PanelBalenie As Panel
    Friend WithEvents ucLKKBalenie As ucBarControlLowLevelKeyboard
    Friend WithEvents LabelPocetNaKrabicu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelVyrobokBalenia As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BLayoutControlItemBalenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceBalenie As ObneDor.Fw.Win.bEmptySpaceItem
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

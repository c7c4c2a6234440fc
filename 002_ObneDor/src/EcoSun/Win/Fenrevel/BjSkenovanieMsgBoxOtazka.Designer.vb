Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BjSkenovanieMsgBoxOtazka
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
        Me.ucLKKAno = New ObneDor.EcoSun.Win.ucBarControlLowLevelKeyboard()
        Me.ucLKKNie = New ObneDor.EcoSun.Win.ucBarControlLowLevelKeyboard()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemLLKKoniec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemText = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLLKKoniec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.ucLKKAno)
        Me.BLayoutControlMain.Controls.Add(Me.ucLKKNie)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "1"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1270, 328, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(672, 168)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'ucLKKAno
        '
        Me.ucLKKAno.BlikFarba = System.Drawing.Color.Empty
        Me.ucLKKAno.Location = New System.Drawing.Point(12, 45)
        Me.ucLKKAno.Name = "ucLKKAno"
        Me.ucLKKAno.Objekt = Nothing
        Me.ucLKKAno.QrCode = Nothing
        Me.ucLKKAno.Size = New System.Drawing.Size(100, 111)
        Me.ucLKKAno.TabIndex = 6
        '
        'ucLKKNie
        '
        Me.ucLKKNie.BlikFarba = System.Drawing.Color.Empty
        Me.ucLKKNie.Location = New System.Drawing.Point(560, 45)
        Me.ucLKKNie.Name = "ucLKKNie"
        Me.ucLKKNie.Objekt = Nothing
        Me.ucLKKNie.QrCode = Nothing
        Me.ucLKKNie.Size = New System.Drawing.Size(100, 111)
        Me.ucLKKNie.TabIndex = 5
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemLLKKoniec, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.SimpleLabelItemText, Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(672, 168)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemLLKKoniec
        '
        Me.BLayoutControlItemLLKKoniec.Control = Me.ucLKKNie
        Me.BLayoutControlItemLLKKoniec.Location = New System.Drawing.Point(548, 33)
        Me.BLayoutControlItemLLKKoniec.Name = "BLayoutControlItemLLKKoniec"
        Me.BLayoutControlItemLLKKoniec.Size = New System.Drawing.Size(104, 115)
        Me.BLayoutControlItemLLKKoniec.Text = "Koniec"
        Me.BLayoutControlItemLLKKoniec.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemLLKKoniec.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 23)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(652, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(104, 33)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(444, 115)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemText
        '
        Me.SimpleLabelItemText.AllowHotTrack = False
        Me.SimpleLabelItemText.AppearanceItemCaption.FontSizeDelta = 4
        Me.SimpleLabelItemText.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemText.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemText.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItemText.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemText.Name = "SimpleLabelItemText"
        Me.SimpleLabelItemText.Size = New System.Drawing.Size(652, 23)
        Me.SimpleLabelItemText.Text = "...text..."
        Me.SimpleLabelItemText.TextSize = New System.Drawing.Size(56, 19)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.ucLKKAno
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 33)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(104, 115)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BjSkenovanieMsgBoxOtazka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 168)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BjSkenovanieMsgBoxOtazka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Skenovanie"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLLKKoniec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents ucLKKNie As ObneDor.EcoSun.Win.ucBarControlLowLevelKeyboard
    Friend WithEvents BLayoutControlItemLLKKoniec As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemText As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents ucLKKAno As ObneDor.EcoSun.Win.ucBarControlLowLevelKeyboard
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

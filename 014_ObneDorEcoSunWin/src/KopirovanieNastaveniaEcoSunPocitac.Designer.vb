<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KopirovanieNastaveniaEcoSunPocitac
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KopirovanieNastaveniaEcoSunPocitac))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckedListBoxControlPocitace = New ObneDor.Fw.Win.bCheckedListBoxControl()
        Me.BComboBoxEditSkupina = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKopirovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemKopirovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSkupina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPocitace = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckedListBoxControlPocitace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKopirovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPocitace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedListBoxControlPocitace)
        Me.BLayoutControlMain.Controls.Add(Me.BComboBoxEditSkupina)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonKopirovat)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(724, 0, 650, 400))
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(367, 426)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCheckedListBoxControlPocitace
        '
        Me.BCheckedListBoxControlPocitace.CheckOnClick = True
        Me.BCheckedListBoxControlPocitace.Location = New System.Drawing.Point(12, 46)
        Me.BCheckedListBoxControlPocitace.Name = "BCheckedListBoxControlPocitace"
        Me.BCheckedListBoxControlPocitace.Size = New System.Drawing.Size(343, 342)
        Me.BCheckedListBoxControlPocitace.StyleController = Me.BLayoutControlMain
        Me.BCheckedListBoxControlPocitace.TabIndex = 7
        '
        'BComboBoxEditSkupina
        '
        Me.BComboBoxEditSkupina.EnterIndex = 0
        Me.BComboBoxEditSkupina.EnterStop = False
        Me.BComboBoxEditSkupina.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditSkupina.Location = New System.Drawing.Point(103, 12)
        Me.BComboBoxEditSkupina.Name = "BComboBoxEditSkupina"
        Me.BComboBoxEditSkupina.NoUpAndDown = False
        Me.BComboBoxEditSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditSkupina.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditSkupina.Size = New System.Drawing.Size(252, 20)
        Me.BComboBoxEditSkupina.StyleController = Me.BLayoutControlMain
        Me.BComboBoxEditSkupina.TabIndex = 6
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(272, 392)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(83, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonKopirovat
        '
        Me.BSimpleButtonKopirovat.EnterIndex = 0
        Me.BSimpleButtonKopirovat.EnterMoveNextControl = False
        Me.BSimpleButtonKopirovat.EnterStop = False
        Me.BSimpleButtonKopirovat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonKopirovat.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonKopirovat.Location = New System.Drawing.Point(185, 392)
        Me.BSimpleButtonKopirovat.Name = "BSimpleButtonKopirovat"
        Me.BSimpleButtonKopirovat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKopirovat.Size = New System.Drawing.Size(83, 22)
        Me.BSimpleButtonKopirovat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonKopirovat.TabIndex = 4
        Me.BSimpleButtonKopirovat.Text = "Kopírovať"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItemKopirovat, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemSkupina, Me.BLayoutControlItemPocitace, Me.EmptySpaceItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(367, 426)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 380)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(173, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemKopirovat
        '
        Me.BLayoutControlItemKopirovat.Control = Me.BSimpleButtonKopirovat
        Me.BLayoutControlItemKopirovat.Location = New System.Drawing.Point(173, 380)
        Me.BLayoutControlItemKopirovat.Name = "BLayoutControlItemKopirovat"
        Me.BLayoutControlItemKopirovat.Size = New System.Drawing.Size(87, 26)
        Me.BLayoutControlItemKopirovat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemKopirovat.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(260, 380)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(87, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemSkupina
        '
        Me.BLayoutControlItemSkupina.Control = Me.BComboBoxEditSkupina
        Me.BLayoutControlItemSkupina.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemSkupina.Name = "BLayoutControlItemSkupina"
        Me.BLayoutControlItemSkupina.Size = New System.Drawing.Size(347, 24)
        Me.BLayoutControlItemSkupina.Text = "Skupina nastavení"
        Me.BLayoutControlItemSkupina.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItemPocitace
        '
        Me.BLayoutControlItemPocitace.Control = Me.BCheckedListBoxControlPocitace
        Me.BLayoutControlItemPocitace.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItemPocitace.Name = "BLayoutControlItemPocitace"
        Me.BLayoutControlItemPocitace.Size = New System.Drawing.Size(347, 346)
        Me.BLayoutControlItemPocitace.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPocitace.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(347, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'KopirovanieNastaveniaEcoSunPocitac
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(367, 426)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "KopirovanieNastaveniaEcoSunPocitac"
        Me.Text = "Kopírovanie nastavení pre iné počítače"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckedListBoxControlPocitace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKopirovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPocitace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonKopirovat As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemKopirovat As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedListBoxControlPocitace As Fw.Win.bCheckedListBoxControl
    Friend WithEvents BComboBoxEditSkupina As Fw.Win.bComboBoxEdit
    Friend WithEvents BLayoutControlItemSkupina As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPocitace As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parPeriferiaBrinotiaHT682
    Inherits _parEcoSun

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPeriferiaBrinotiaHT682))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditKumulovat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditCena = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BButtonEditAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditMSU = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemZakladne = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemMSU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemDalsie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemKumulovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditKumulovatDalsieMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemKumulovatDalsieMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditKumulovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditMSU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKumulovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKumulovatDalsieMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKumulovatDalsieMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKumulovatDalsieMJ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKumulovat)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditCena)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditAdresar)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditMSU)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(632, 297, 345, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditKumulovat
        '
        Me.BCheckEditKumulovat.EnterIndex = 0
        Me.BCheckEditKumulovat.EnterStop = False
        Me.BCheckEditKumulovat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKumulovat, "BCheckEditKumulovat")
        Me.BCheckEditKumulovat.Name = "BCheckEditKumulovat"
        Me.BCheckEditKumulovat.Properties.Caption = resources.GetString("BCheckEditKumulovat.Properties.Caption")
        Me.BCheckEditKumulovat.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditCena
        '
        Me.BImageComboBoxEditCena.EnterIndex = 0
        Me.BImageComboBoxEditCena.EnterStop = False
        Me.BImageComboBoxEditCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditCena, "BImageComboBoxEditCena")
        Me.BImageComboBoxEditCena.Name = "BImageComboBoxEditCena"
        Me.BImageComboBoxEditCena.NoUpAndDown = True
        Me.BImageComboBoxEditCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditCena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditCena.StyleController = Me.BLayoutControl1
        '
        'BButtonEditAdresar
        '
        Me.BButtonEditAdresar.EnterIndex = 0
        Me.BButtonEditAdresar.EnterStop = False
        Me.BButtonEditAdresar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditAdresar, "BButtonEditAdresar")
        Me.BButtonEditAdresar.Name = "BButtonEditAdresar"
        Me.BButtonEditAdresar.NoUpAndDown = True
        Me.BButtonEditAdresar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditAdresar.StyleController = Me.BLayoutControl1
        '
        'BButtonEditMSU
        '
        Me.BButtonEditMSU.EnterIndex = 0
        Me.BButtonEditMSU.EnterStop = False
        Me.BButtonEditMSU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditMSU, "BButtonEditMSU")
        Me.BButtonEditMSU.Name = "BButtonEditMSU"
        Me.BButtonEditMSU.NoUpAndDown = True
        Me.BButtonEditMSU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditMSU.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.SimpleLabelItemZakladne, Me.BLayoutControlItemMSU, Me.BLayoutControlItemAdresar, Me.BLayoutControlItemCena, Me.EmptySpaceItem2, Me.SimpleLabelItemDalsie, Me.EmptySpaceItem3, Me.BLayoutControlItemKumulovat, Me.BLayoutControlItemKumulovatDalsieMJ, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 139)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 161)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemZakladne
        '
        Me.SimpleLabelItemZakladne.AllowHotTrack = False
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemZakladne.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemZakladne.Name = "SimpleLabelItemZakladne"
        Me.SimpleLabelItemZakladne.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemZakladne, "SimpleLabelItemZakladne")
        Me.SimpleLabelItemZakladne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemZakladne.TextSize = New System.Drawing.Size(118, 13)
        '
        'BLayoutControlItemMSU
        '
        Me.BLayoutControlItemMSU.Control = Me.BButtonEditMSU
        Me.BLayoutControlItemMSU.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemMSU.Name = "BLayoutControlItemMSU"
        Me.BLayoutControlItemMSU.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemMSU, "BLayoutControlItemMSU")
        Me.BLayoutControlItemMSU.TextSize = New System.Drawing.Size(111, 13)
        '
        'BLayoutControlItemAdresar
        '
        Me.BLayoutControlItemAdresar.Control = Me.BButtonEditAdresar
        Me.BLayoutControlItemAdresar.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemAdresar.Name = "BLayoutControlItemAdresar"
        Me.BLayoutControlItemAdresar.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemAdresar, "BLayoutControlItemAdresar")
        Me.BLayoutControlItemAdresar.TextSize = New System.Drawing.Size(111, 13)
        '
        'BLayoutControlItemCena
        '
        Me.BLayoutControlItemCena.Control = Me.BImageComboBoxEditCena
        Me.BLayoutControlItemCena.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItemCena.Name = "BLayoutControlItemCena"
        Me.BLayoutControlItemCena.Size = New System.Drawing.Size(250, 24)
        resources.ApplyResources(Me.BLayoutControlItemCena, "BLayoutControlItemCena")
        Me.BLayoutControlItemCena.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemDalsie
        '
        Me.SimpleLabelItemDalsie.AllowHotTrack = False
        Me.SimpleLabelItemDalsie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemDalsie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemDalsie.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItemDalsie, "SimpleLabelItemDalsie")
        Me.SimpleLabelItemDalsie.Location = New System.Drawing.Point(0, 75)
        Me.SimpleLabelItemDalsie.Name = "SimpleLabelItemDalsie"
        Me.SimpleLabelItemDalsie.Size = New System.Drawing.Size(500, 17)
        Me.SimpleLabelItemDalsie.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(260, 92)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(240, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemKumulovat
        '
        Me.BLayoutControlItemKumulovat.Control = Me.BCheckEditKumulovat
        Me.BLayoutControlItemKumulovat.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItemKumulovat.Name = "BLayoutControlItemKumulovat"
        Me.BLayoutControlItemKumulovat.Size = New System.Drawing.Size(250, 23)
        Me.BLayoutControlItemKumulovat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemKumulovat.TextVisible = False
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
        'BCheckEditKumulovatDalsieMJ
        '
        Me.BCheckEditKumulovatDalsieMJ.EnterIndex = 0
        Me.BCheckEditKumulovatDalsieMJ.EnterStop = False
        Me.BCheckEditKumulovatDalsieMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKumulovatDalsieMJ, "BCheckEditKumulovatDalsieMJ")
        Me.BCheckEditKumulovatDalsieMJ.Name = "BCheckEditKumulovatDalsieMJ"
        Me.BCheckEditKumulovatDalsieMJ.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditKumulovatDalsieMJ.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemKumulovatDalsieMJ
        '
        Me.BLayoutControlItemKumulovatDalsieMJ.Control = Me.BCheckEditKumulovatDalsieMJ
        Me.BLayoutControlItemKumulovatDalsieMJ.Location = New System.Drawing.Point(260, 116)
        Me.BLayoutControlItemKumulovatDalsieMJ.Name = "BLayoutControlItemKumulovatDalsieMJ"
        Me.BLayoutControlItemKumulovatDalsieMJ.Size = New System.Drawing.Size(240, 23)
        Me.BLayoutControlItemKumulovatDalsieMJ.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemKumulovatDalsieMJ.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(250, 92)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 47)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'parPeriferiaBrinotiaHT682
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPeriferiaBrinotiaHT682"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditKumulovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditMSU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMSU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKumulovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKumulovatDalsieMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKumulovatDalsieMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItemZakladne As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BButtonEditAdresar As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditMSU As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemMSU As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAdresar As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditCena As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemDalsie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditKumulovat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemKumulovat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKumulovatDalsieMJ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemKumulovatDalsieMJ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
End Class

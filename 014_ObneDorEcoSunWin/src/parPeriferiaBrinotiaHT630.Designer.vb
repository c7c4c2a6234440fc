<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parPeriferiaBrinotiaHT630
     Inherits ObneDor.EcoSun.Win._parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPeriferiaBrinotiaHT630))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditAdresa = New ObneDor.Fw.Win.bTextEdit()
        Me.BSpinEditCOM = New ObneDor.Fw.Win.bSpinEdit()
        Me.BImageComboBoxEditKluc = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditCena = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BButtonEditAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemZakladne = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemDalsie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemKluc = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemCOM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditKumulovat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemKumulovat = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditCOM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditKluc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKluc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKumulovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKumulovat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKumulovat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditCOM)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditKluc)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditCena)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditAdresar)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(922, 322, 345, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditAdresa
        '
        Me.BTextEditAdresa.EnterIndex = 0
        Me.BTextEditAdresa.EnterStop = False
        Me.BTextEditAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditAdresa, "BTextEditAdresa")
        Me.BTextEditAdresa.Name = "BTextEditAdresa"
        Me.BTextEditAdresa.NoUpAndDown = True
        Me.BTextEditAdresa.ReadOnlyKeepNormalColors = True
        Me.BTextEditAdresa.StyleController = Me.BLayoutControl1
        '
        'BSpinEditCOM
        '
        resources.ApplyResources(Me.BSpinEditCOM, "BSpinEditCOM")
        Me.BSpinEditCOM.Name = "BSpinEditCOM"
        Me.BSpinEditCOM.NoUpAndDown = True
        Me.BSpinEditCOM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditCOM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditCOM.Properties.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.BSpinEditCOM.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditKluc
        '
        Me.BImageComboBoxEditKluc.EnterIndex = 0
        Me.BImageComboBoxEditKluc.EnterStop = False
        Me.BImageComboBoxEditKluc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKluc, "BImageComboBoxEditKluc")
        Me.BImageComboBoxEditKluc.Name = "BImageComboBoxEditKluc"
        Me.BImageComboBoxEditKluc.NoUpAndDown = True
        Me.BImageComboBoxEditKluc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKluc.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKluc.StyleController = Me.BLayoutControl1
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
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.SimpleLabelItemZakladne, Me.BLayoutControlItemAdresar, Me.BLayoutControlItemCena, Me.EmptySpaceItem2, Me.SimpleLabelItemDalsie, Me.BLayoutControlItemKluc, Me.EmptySpaceItem3, Me.SimpleLabelItem1, Me.EmptySpaceItem4, Me.BLayoutControlItemCOM, Me.BLayoutControlItemAdresa, Me.EmptySpaceItem5, Me.BLayoutControlItemKumulovat})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 166)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 134)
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
        Me.SimpleLabelItemZakladne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemZakladne.TextSize = New System.Drawing.Size(118, 13)
        '
        'BLayoutControlItemAdresar
        '
        Me.BLayoutControlItemAdresar.Control = Me.BButtonEditAdresar
        Me.BLayoutControlItemAdresar.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemAdresar.Name = "BLayoutControlItemAdresar"
        Me.BLayoutControlItemAdresar.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemAdresar, "BLayoutControlItemAdresar")
        Me.BLayoutControlItemAdresar.TextSize = New System.Drawing.Size(111, 13)
        '
        'BLayoutControlItemCena
        '
        Me.BLayoutControlItemCena.Control = Me.BImageComboBoxEditCena
        Me.BLayoutControlItemCena.Location = New System.Drawing.Point(260, 119)
        Me.BLayoutControlItemCena.Name = "BLayoutControlItemCena"
        Me.BLayoutControlItemCena.Size = New System.Drawing.Size(240, 24)
        resources.ApplyResources(Me.BLayoutControlItemCena, "BLayoutControlItemCena")
        Me.BLayoutControlItemCena.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 41)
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
        Me.SimpleLabelItemDalsie.Location = New System.Drawing.Point(0, 102)
        Me.SimpleLabelItemDalsie.Name = "SimpleLabelItemDalsie"
        Me.SimpleLabelItemDalsie.Size = New System.Drawing.Size(500, 17)
        Me.SimpleLabelItemDalsie.TextSize = New System.Drawing.Size(111, 13)
        '
        'BLayoutControlItemKluc
        '
        Me.BLayoutControlItemKluc.Control = Me.BImageComboBoxEditKluc
        Me.BLayoutControlItemKluc.Location = New System.Drawing.Point(0, 119)
        Me.BLayoutControlItemKluc.Name = "BLayoutControlItemKluc"
        Me.BLayoutControlItemKluc.Size = New System.Drawing.Size(250, 24)
        resources.ApplyResources(Me.BLayoutControlItemKluc, "BLayoutControlItemKluc")
        Me.BLayoutControlItemKluc.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(250, 119)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 51)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(57, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 92)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemCOM
        '
        Me.BLayoutControlItemCOM.Control = Me.BSpinEditCOM
        Me.BLayoutControlItemCOM.Location = New System.Drawing.Point(0, 68)
        Me.BLayoutControlItemCOM.Name = "BLayoutControlItemCOM"
        Me.BLayoutControlItemCOM.Size = New System.Drawing.Size(250, 24)
        resources.ApplyResources(Me.BLayoutControlItemCOM, "BLayoutControlItemCOM")
        Me.BLayoutControlItemCOM.TextSize = New System.Drawing.Size(111, 13)
        '
        'BLayoutControlItemAdresa
        '
        Me.BLayoutControlItemAdresa.Control = Me.BTextEditAdresa
        Me.BLayoutControlItemAdresa.Location = New System.Drawing.Point(260, 68)
        Me.BLayoutControlItemAdresa.Name = "BLayoutControlItemAdresa"
        Me.BLayoutControlItemAdresa.Size = New System.Drawing.Size(240, 24)
        resources.ApplyResources(Me.BLayoutControlItemAdresa, "BLayoutControlItemAdresa")
        Me.BLayoutControlItemAdresa.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(250, 68)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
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
        'BCheckEditKumulovat
        '
        Me.BCheckEditKumulovat.EnterIndex = 0
        Me.BCheckEditKumulovat.EnterStop = False
        Me.BCheckEditKumulovat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKumulovat, "BCheckEditKumulovat")
        Me.BCheckEditKumulovat.Name = "BCheckEditKumulovat"
        Me.BCheckEditKumulovat.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditKumulovat.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemKumulovat
        '
        Me.BLayoutControlItemKumulovat.Control = Me.BCheckEditKumulovat
        Me.BLayoutControlItemKumulovat.Location = New System.Drawing.Point(0, 143)
        Me.BLayoutControlItemKumulovat.Name = "BLayoutControlItemKumulovat"
        Me.BLayoutControlItemKumulovat.Size = New System.Drawing.Size(500, 23)
        Me.BLayoutControlItemKumulovat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemKumulovat.TextVisible = False
        '
        'parPeriferiaBrinotiaHT630
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPeriferiaBrinotiaHT630"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditCOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKluc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKluc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKumulovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKumulovat, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents BLayoutControlItemAdresar As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditCena As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemDalsie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditKluc As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemKluc As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditAdresa As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BSpinEditCOM As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemCOM As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAdresa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditKumulovat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemKumulovat As ObneDor.Fw.Win.bLayoutControlItem
End Class

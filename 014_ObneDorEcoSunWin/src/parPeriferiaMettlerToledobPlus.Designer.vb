<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parPeriferiaMettlerToledobPlus
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPeriferiaMettlerToledobPlus))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSpinEditPort = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditAdresa = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditCena = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButtonPrikazVymazanieVsetko = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditPrefix = New ObneDor.Fw.Win.bTextEdit()
        Me.BButtonEditAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditTransArchOne = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemZakladne = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemTransArchOne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrefix = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemDalsie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPrikazy = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemPrikazVymazanieVsetko = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPort = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditOffline = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemOffline = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSpinEditPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPrefix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditTransArchOne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTransArchOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPrikazy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrikazVymazanieVsetko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOffline.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOffline, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOffline)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPort)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditCena)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrikazVymazanieVsetko)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPrefix)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditAdresar)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditTransArchOne)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(632, 297, 345, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSpinEditPort
        '
        resources.ApplyResources(Me.BSpinEditPort, "BSpinEditPort")
        Me.BSpinEditPort.Name = "BSpinEditPort"
        Me.BSpinEditPort.NoUpAndDown = True
        Me.BSpinEditPort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPort.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPort.Properties.MaxValue = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.BSpinEditPort.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditPort.StyleController = Me.BLayoutControl1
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
        'BSimpleButtonPrikazVymazanieVsetko
        '
        Me.BSimpleButtonPrikazVymazanieVsetko.EnterIndex = 0
        Me.BSimpleButtonPrikazVymazanieVsetko.EnterMoveNextControl = False
        Me.BSimpleButtonPrikazVymazanieVsetko.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonPrikazVymazanieVsetko, "BSimpleButtonPrikazVymazanieVsetko")
        Me.BSimpleButtonPrikazVymazanieVsetko.Name = "BSimpleButtonPrikazVymazanieVsetko"
        Me.BSimpleButtonPrikazVymazanieVsetko.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrikazVymazanieVsetko.StyleController = Me.BLayoutControl1
        '
        'BTextEditPrefix
        '
        Me.BTextEditPrefix.EnterIndex = 0
        Me.BTextEditPrefix.EnterStop = False
        Me.BTextEditPrefix.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrefix, "BTextEditPrefix")
        Me.BTextEditPrefix.Name = "BTextEditPrefix"
        Me.BTextEditPrefix.NoUpAndDown = True
        Me.BTextEditPrefix.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrefix.StyleController = Me.BLayoutControl1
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
        'BButtonEditTransArchOne
        '
        Me.BButtonEditTransArchOne.EnterIndex = 0
        Me.BButtonEditTransArchOne.EnterStop = False
        Me.BButtonEditTransArchOne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditTransArchOne, "BButtonEditTransArchOne")
        Me.BButtonEditTransArchOne.Name = "BButtonEditTransArchOne"
        Me.BButtonEditTransArchOne.NoUpAndDown = True
        Me.BButtonEditTransArchOne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditTransArchOne.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.SimpleLabelItemZakladne, Me.BLayoutControlItemTransArchOne, Me.BLayoutControlItemAdresar, Me.BLayoutControlItemPrefix, Me.EmptySpaceItem2, Me.SimpleLabelItemDalsie, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.SimpleLabelItemPrikazy, Me.BLayoutControlItemPrikazVymazanieVsetko, Me.BLayoutControlItemCena, Me.EmptySpaceItem5, Me.BLayoutControlItemAdresa, Me.BLayoutControlItemPort, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.BLayoutControlItemOffline})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 240)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 60)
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
        'BLayoutControlItemTransArchOne
        '
        Me.BLayoutControlItemTransArchOne.Control = Me.BButtonEditTransArchOne
        Me.BLayoutControlItemTransArchOne.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemTransArchOne.Name = "BLayoutControlItemTransArchOne"
        Me.BLayoutControlItemTransArchOne.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemTransArchOne, "BLayoutControlItemTransArchOne")
        Me.BLayoutControlItemTransArchOne.TextSize = New System.Drawing.Size(111, 13)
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
        'BLayoutControlItemPrefix
        '
        Me.BLayoutControlItemPrefix.Control = Me.BTextEditPrefix
        Me.BLayoutControlItemPrefix.Location = New System.Drawing.Point(0, 163)
        Me.BLayoutControlItemPrefix.Name = "BLayoutControlItemPrefix"
        Me.BLayoutControlItemPrefix.Size = New System.Drawing.Size(250, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrefix, "BLayoutControlItemPrefix")
        Me.BLayoutControlItemPrefix.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 112)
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
        Me.SimpleLabelItemDalsie.Location = New System.Drawing.Point(0, 122)
        Me.SimpleLabelItemDalsie.Name = "SimpleLabelItemDalsie"
        Me.SimpleLabelItemDalsie.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemDalsie, "SimpleLabelItemDalsie")
        Me.SimpleLabelItemDalsie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemDalsie.TextSize = New System.Drawing.Size(100, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(250, 163)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(250, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 187)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPrikazy
        '
        Me.SimpleLabelItemPrikazy.AllowHotTrack = False
        Me.SimpleLabelItemPrikazy.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPrikazy.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPrikazy.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPrikazy.Location = New System.Drawing.Point(0, 197)
        Me.SimpleLabelItemPrikazy.Name = "SimpleLabelItemPrikazy"
        Me.SimpleLabelItemPrikazy.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemPrikazy, "SimpleLabelItemPrikazy")
        Me.SimpleLabelItemPrikazy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPrikazy.TextSize = New System.Drawing.Size(95, 13)
        '
        'BLayoutControlItemPrikazVymazanieVsetko
        '
        Me.BLayoutControlItemPrikazVymazanieVsetko.Control = Me.BSimpleButtonPrikazVymazanieVsetko
        Me.BLayoutControlItemPrikazVymazanieVsetko.Location = New System.Drawing.Point(0, 214)
        Me.BLayoutControlItemPrikazVymazanieVsetko.Name = "BLayoutControlItemPrikazVymazanieVsetko"
        Me.BLayoutControlItemPrikazVymazanieVsetko.Size = New System.Drawing.Size(250, 26)
        Me.BLayoutControlItemPrikazVymazanieVsetko.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPrikazVymazanieVsetko.TextVisible = False
        '
        'BLayoutControlItemCena
        '
        Me.BLayoutControlItemCena.Control = Me.BImageComboBoxEditCena
        Me.BLayoutControlItemCena.Location = New System.Drawing.Point(0, 139)
        Me.BLayoutControlItemCena.Name = "BLayoutControlItemCena"
        Me.BLayoutControlItemCena.Size = New System.Drawing.Size(250, 24)
        resources.ApplyResources(Me.BLayoutControlItemCena, "BLayoutControlItemCena")
        Me.BLayoutControlItemCena.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(250, 139)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(250, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemAdresa
        '
        Me.BLayoutControlItemAdresa.Control = Me.BTextEditAdresa
        Me.BLayoutControlItemAdresa.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItemAdresa.Name = "BLayoutControlItemAdresa"
        Me.BLayoutControlItemAdresa.Size = New System.Drawing.Size(249, 24)
        resources.ApplyResources(Me.BLayoutControlItemAdresa, "BLayoutControlItemAdresa")
        Me.BLayoutControlItemAdresa.TextSize = New System.Drawing.Size(111, 13)
        '
        'BLayoutControlItemPort
        '
        Me.BLayoutControlItemPort.Control = Me.BSpinEditPort
        Me.BLayoutControlItemPort.Location = New System.Drawing.Point(259, 65)
        Me.BLayoutControlItemPort.Name = "BLayoutControlItemPort"
        Me.BLayoutControlItemPort.Size = New System.Drawing.Size(241, 24)
        resources.ApplyResources(Me.BLayoutControlItemPort, "BLayoutControlItemPort")
        Me.BLayoutControlItemPort.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(249, 65)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(250, 214)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(250, 26)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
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
        'BCheckEditOffline
        '
        Me.BCheckEditOffline.EnterIndex = 0
        Me.BCheckEditOffline.EnterStop = False
        Me.BCheckEditOffline.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOffline, "BCheckEditOffline")
        Me.BCheckEditOffline.Name = "BCheckEditOffline"
        Me.BCheckEditOffline.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditOffline.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemOffline
        '
        Me.BLayoutControlItemOffline.Control = Me.BCheckEditOffline
        Me.BLayoutControlItemOffline.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItemOffline.Name = "BLayoutControlItemOffline"
        Me.BLayoutControlItemOffline.Size = New System.Drawing.Size(500, 23)
        Me.BLayoutControlItemOffline.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOffline.TextVisible = False
        '
        'parPeriferiaMettlerToledobPlus
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPeriferiaMettlerToledobPlus"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSpinEditPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPrefix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditTransArchOne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTransArchOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPrikazy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrikazVymazanieVsetko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOffline.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOffline, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents BButtonEditTransArchOne As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemTransArchOne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAdresar As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPrikazVymazanieVsetko As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BTextEditPrefix As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemPrefix As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemDalsie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPrikazy As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemPrikazVymazanieVsetko As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditCena As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSpinEditPort As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BTextEditAdresa As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemAdresa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPort As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditOffline As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemOffline As ObneDor.Fw.Win.bLayoutControlItem

End Class

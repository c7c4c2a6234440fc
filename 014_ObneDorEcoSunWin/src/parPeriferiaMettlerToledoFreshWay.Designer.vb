Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parPeriferiaMettlerToledoFreshWay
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPeriferiaMettlerToledoFreshWay))
		Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
		Me.BSimpleButtonPrikazVymazanieVsetko = New ObneDor.Fw.Win.bSimpleButton()
		Me.BSimpleButtonPrikazDatumCas = New ObneDor.Fw.Win.bSimpleButton()
		Me.BTextEditPrefix = New ObneDor.Fw.Win.bTextEdit()
		Me.BButtonEditAdresar = New ObneDor.Fw.Win.bButtonEdit()
		Me.BButtonEditTransUC3 = New ObneDor.Fw.Win.bButtonEdit()
		Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.SimpleLabelItemZakladne = New DevExpress.XtraLayout.SimpleLabelItem()
		Me.BLayoutControlItemTransUC3 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemPrefix = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.SimpleLabelItemDalsie = New DevExpress.XtraLayout.SimpleLabelItem()
		Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.SimpleLabelItemPrikazy = New DevExpress.XtraLayout.SimpleLabelItem()
		Me.BLayoutControlItemPrikazDatumCas = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemPrikazVymazanieVsetko = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BImageComboBoxEditCena = New ObneDor.Fw.Win.bImageComboBoxEdit()
		Me.BLayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControl1.SuspendLayout()
		CType(Me.BTextEditPrefix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BButtonEditTransUC3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemTransUC3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SimpleLabelItemPrikazy, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemPrikazDatumCas, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemPrikazVymazanieVsetko, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BImageComboBoxEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BLayoutControl1
		'
		Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditCena)
		Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrikazVymazanieVsetko)
		Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrikazDatumCas)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditPrefix)
		Me.BLayoutControl1.Controls.Add(Me.BButtonEditAdresar)
		Me.BLayoutControl1.Controls.Add(Me.BButtonEditTransUC3)
		resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
		Me.BLayoutControl1.Name = "BLayoutControl1"
		Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(632, 297, 345, 350)
		Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
		Me.BLayoutControl1.Root = Me.LayoutControlGroup1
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
		'BSimpleButtonPrikazDatumCas
		'
		Me.BSimpleButtonPrikazDatumCas.EnterIndex = 0
		Me.BSimpleButtonPrikazDatumCas.EnterMoveNextControl = False
		Me.BSimpleButtonPrikazDatumCas.EnterStop = False
		resources.ApplyResources(Me.BSimpleButtonPrikazDatumCas, "BSimpleButtonPrikazDatumCas")
		Me.BSimpleButtonPrikazDatumCas.Name = "BSimpleButtonPrikazDatumCas"
		Me.BSimpleButtonPrikazDatumCas.PaintDisabledAsEnabled = False
		Me.BSimpleButtonPrikazDatumCas.StyleController = Me.BLayoutControl1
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
		'BButtonEditTransUC3
		'
		Me.BButtonEditTransUC3.EnterIndex = 0
		Me.BButtonEditTransUC3.EnterStop = False
		Me.BButtonEditTransUC3.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BButtonEditTransUC3, "BButtonEditTransUC3")
		Me.BButtonEditTransUC3.Name = "BButtonEditTransUC3"
		Me.BButtonEditTransUC3.NoUpAndDown = True
		Me.BButtonEditTransUC3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.BButtonEditTransUC3.StyleController = Me.BLayoutControl1
		'
		'LayoutControlGroup1
		'
		resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
		Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.LayoutControlGroup1.GroupBordersVisible = False
		Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.SimpleLabelItemZakladne, Me.BLayoutControlItemTransUC3, Me.BLayoutControlItemAdresar, Me.BLayoutControlItemPrefix, Me.EmptySpaceItem2, Me.SimpleLabelItemDalsie, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.SimpleLabelItemPrikazy, Me.BLayoutControlItemPrikazDatumCas, Me.BLayoutControlItemPrikazVymazanieVsetko, Me.BLayoutControlItemCena, Me.EmptySpaceItem5})
		Me.LayoutControlGroup1.Name = "Root"
		Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
		Me.LayoutControlGroup1.TextVisible = False
		'
		'EmptySpaceItem1
		'
		Me.EmptySpaceItem1.AllowHotTrack = False
		resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
		Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 193)
		Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
		Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 107)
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
		'BLayoutControlItemTransUC3
		'
		Me.BLayoutControlItemTransUC3.Control = Me.BButtonEditTransUC3
		Me.BLayoutControlItemTransUC3.Location = New System.Drawing.Point(0, 17)
		Me.BLayoutControlItemTransUC3.Name = "BLayoutControlItemTransUC3"
		Me.BLayoutControlItemTransUC3.Size = New System.Drawing.Size(500, 24)
		resources.ApplyResources(Me.BLayoutControlItemTransUC3, "BLayoutControlItemTransUC3")
		Me.BLayoutControlItemTransUC3.TextSize = New System.Drawing.Size(111, 13)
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
		Me.BLayoutControlItemPrefix.Location = New System.Drawing.Point(0, 116)
		Me.BLayoutControlItemPrefix.Name = "BLayoutControlItemPrefix"
		Me.BLayoutControlItemPrefix.Size = New System.Drawing.Size(250, 24)
		resources.ApplyResources(Me.BLayoutControlItemPrefix, "BLayoutControlItemPrefix")
		Me.BLayoutControlItemPrefix.TextSize = New System.Drawing.Size(111, 13)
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
		Me.SimpleLabelItemDalsie.Location = New System.Drawing.Point(0, 75)
		Me.SimpleLabelItemDalsie.Name = "SimpleLabelItemDalsie"
		Me.SimpleLabelItemDalsie.Size = New System.Drawing.Size(500, 17)
		resources.ApplyResources(Me.SimpleLabelItemDalsie, "SimpleLabelItemDalsie")
		Me.SimpleLabelItemDalsie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.SimpleLabelItemDalsie.TextSize = New System.Drawing.Size(100, 13)
		'
		'EmptySpaceItem3
		'
		Me.EmptySpaceItem3.AllowHotTrack = False
		Me.EmptySpaceItem3.Location = New System.Drawing.Point(250, 116)
		Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
		Me.EmptySpaceItem3.Size = New System.Drawing.Size(250, 24)
		Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
		'
		'EmptySpaceItem4
		'
		Me.EmptySpaceItem4.AllowHotTrack = False
		Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 140)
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
		Me.SimpleLabelItemPrikazy.Location = New System.Drawing.Point(0, 150)
		Me.SimpleLabelItemPrikazy.Name = "SimpleLabelItemPrikazy"
		Me.SimpleLabelItemPrikazy.Size = New System.Drawing.Size(500, 17)
		resources.ApplyResources(Me.SimpleLabelItemPrikazy, "SimpleLabelItemPrikazy")
		Me.SimpleLabelItemPrikazy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.SimpleLabelItemPrikazy.TextSize = New System.Drawing.Size(95, 13)
		'
		'BLayoutControlItemPrikazDatumCas
		'
		Me.BLayoutControlItemPrikazDatumCas.Control = Me.BSimpleButtonPrikazDatumCas
		Me.BLayoutControlItemPrikazDatumCas.Location = New System.Drawing.Point(0, 167)
		Me.BLayoutControlItemPrikazDatumCas.Name = "BLayoutControlItemPrikazDatumCas"
		Me.BLayoutControlItemPrikazDatumCas.Size = New System.Drawing.Size(250, 26)
		Me.BLayoutControlItemPrikazDatumCas.TextSize = New System.Drawing.Size(0, 0)
		Me.BLayoutControlItemPrikazDatumCas.TextVisible = False
		'
		'BLayoutControlItemPrikazVymazanieVsetko
		'
		Me.BLayoutControlItemPrikazVymazanieVsetko.Control = Me.BSimpleButtonPrikazVymazanieVsetko
		Me.BLayoutControlItemPrikazVymazanieVsetko.Location = New System.Drawing.Point(250, 167)
		Me.BLayoutControlItemPrikazVymazanieVsetko.Name = "BLayoutControlItemPrikazVymazanieVsetko"
		Me.BLayoutControlItemPrikazVymazanieVsetko.Size = New System.Drawing.Size(250, 26)
		Me.BLayoutControlItemPrikazVymazanieVsetko.TextSize = New System.Drawing.Size(0, 0)
		Me.BLayoutControlItemPrikazVymazanieVsetko.TextVisible = False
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
		'BImageComboBoxEditCena
		'
		Me.BImageComboBoxEditCena.EnterIndex = 0
		Me.BImageComboBoxEditCena.EnterStop = False
		Me.BImageComboBoxEditCena.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BImageComboBoxEditCena, "BImageComboBoxEditCena")
		Me.BImageComboBoxEditCena.Name = "BImageComboBoxEditCena"
		Me.BImageComboBoxEditCena.NoUpAndDown = True
		Me.BImageComboBoxEditCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BImageComboBoxEditCena.StyleController = Me.BLayoutControl1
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
		'EmptySpaceItem5
		'
		Me.EmptySpaceItem5.AllowHotTrack = False
		Me.EmptySpaceItem5.Location = New System.Drawing.Point(250, 92)
		Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
		Me.EmptySpaceItem5.Size = New System.Drawing.Size(250, 24)
		Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
		'
		'parPeriferiaMettlerToledoFreshWay
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.BLayoutControl1)
		Me.Name = "parPeriferiaMettlerToledoFreshWay"
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl1.ResumeLayout(False)
		CType(Me.BTextEditPrefix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BButtonEditTransUC3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemTransUC3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemPrefix, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SimpleLabelItemPrikazy, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemPrikazDatumCas, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemPrikazVymazanieVsetko, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BImageComboBoxEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents BLayoutControl1 As bLayoutControl
	Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
	Friend WithEvents LayoutControlItem35 As bLayoutControlItem
	Friend WithEvents LayoutControlItem1 As bLayoutControlItem
	Friend WithEvents LayoutControlItem2 As bLayoutControlItem
	Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
	Friend WithEvents SimpleLabelItemZakladne As DevExpress.XtraLayout.SimpleLabelItem
	Friend WithEvents BButtonEditAdresar As bButtonEdit
	Friend WithEvents BButtonEditTransUC3 As bButtonEdit
	Friend WithEvents BLayoutControlItemTransUC3 As bLayoutControlItem
	Friend WithEvents BLayoutControlItemAdresar As bLayoutControlItem
	Friend WithEvents BSimpleButtonPrikazVymazanieVsetko As bSimpleButton
	Friend WithEvents BSimpleButtonPrikazDatumCas As bSimpleButton
	Friend WithEvents BTextEditPrefix As bTextEdit
	Friend WithEvents BLayoutControlItemPrefix As bLayoutControlItem
	Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents SimpleLabelItemDalsie As DevExpress.XtraLayout.SimpleLabelItem
	Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents SimpleLabelItemPrikazy As DevExpress.XtraLayout.SimpleLabelItem
	Friend WithEvents BLayoutControlItemPrikazDatumCas As bLayoutControlItem
	Friend WithEvents BLayoutControlItemPrikazVymazanieVsetko As bLayoutControlItem
	Friend WithEvents BImageComboBoxEditCena As bImageComboBoxEdit
	Friend WithEvents BLayoutControlItemCena As bLayoutControlItem
	Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem

End Class

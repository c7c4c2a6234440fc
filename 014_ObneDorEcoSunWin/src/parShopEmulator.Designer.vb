<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parShopEmulator
    Inherits _parEcoSun

    'Prepíše metódu Dispose rodičovského formulára, aby sa vyčistil zoznam komponentov.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje sa pre Návrhára formulárov Windows
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Nasledujúca procedúra je vyžadovaná Návrhárom formulárov Windows
    'Môže sa modifikovať v Návrhári formulárov Windows.  
    'Neupravovať v editore zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShopEmulator))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPrevadzkaAdresaRiadok2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPrevadzkaAdresaRiadok1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPrevadzkaNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditRezim = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BComboBoxEditTlaciaren = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BSimpleButtonTest = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditCesta = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemCesta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemZakladne = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemServisneFunkcie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemTest = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTlaciaren = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layRezim = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem17 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.labelPrevadzka = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layPrevadzkaNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPrevadzkaAdresaRiadok1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPrevadzkaAdresaRiadok2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BTextEditKodPokl = New ObneDor.Fw.Win.bTextEdit()
        Me.layKodPokl = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditPrevadzkaAdresaRiadok2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPrevadzkaAdresaRiadok1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPrevadzkaNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditRezim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCesta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemServisneFunkcie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRezim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.labelPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrevadzkaNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrevadzkaAdresaRiadok1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrevadzkaAdresaRiadok2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKodPokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKodPokl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKodPokl)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPrevadzkaAdresaRiadok2)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPrevadzkaAdresaRiadok1)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPrevadzkaNazov)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditRezim)
        Me.BLayoutControlMain.Controls.Add(Me.BComboBoxEditTlaciaren)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTest)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditCesta)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1173, 225, 477, 450)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditPrevadzkaAdresaRiadok2
        '
        Me.BTextEditPrevadzkaAdresaRiadok2.EnterIndex = 0
        Me.BTextEditPrevadzkaAdresaRiadok2.EnterStop = False
        Me.BTextEditPrevadzkaAdresaRiadok2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrevadzkaAdresaRiadok2, "BTextEditPrevadzkaAdresaRiadok2")
        Me.BTextEditPrevadzkaAdresaRiadok2.Name = "BTextEditPrevadzkaAdresaRiadok2"
        Me.BTextEditPrevadzkaAdresaRiadok2.NoUpAndDown = True
        Me.BTextEditPrevadzkaAdresaRiadok2.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrevadzkaAdresaRiadok2.StyleController = Me.BLayoutControlMain
        '
        'BTextEditPrevadzkaAdresaRiadok1
        '
        Me.BTextEditPrevadzkaAdresaRiadok1.EnterIndex = 0
        Me.BTextEditPrevadzkaAdresaRiadok1.EnterStop = False
        Me.BTextEditPrevadzkaAdresaRiadok1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrevadzkaAdresaRiadok1, "BTextEditPrevadzkaAdresaRiadok1")
        Me.BTextEditPrevadzkaAdresaRiadok1.Name = "BTextEditPrevadzkaAdresaRiadok1"
        Me.BTextEditPrevadzkaAdresaRiadok1.NoUpAndDown = True
        Me.BTextEditPrevadzkaAdresaRiadok1.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrevadzkaAdresaRiadok1.StyleController = Me.BLayoutControlMain
        '
        'BTextEditPrevadzkaNazov
        '
        Me.BTextEditPrevadzkaNazov.EnterIndex = 0
        Me.BTextEditPrevadzkaNazov.EnterStop = False
        Me.BTextEditPrevadzkaNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrevadzkaNazov, "BTextEditPrevadzkaNazov")
        Me.BTextEditPrevadzkaNazov.Name = "BTextEditPrevadzkaNazov"
        Me.BTextEditPrevadzkaNazov.NoUpAndDown = True
        Me.BTextEditPrevadzkaNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrevadzkaNazov.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditRezim
        '
        Me.BImageComboBoxEditRezim.EnterIndex = 0
        Me.BImageComboBoxEditRezim.EnterStop = False
        Me.BImageComboBoxEditRezim.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditRezim, "BImageComboBoxEditRezim")
        Me.BImageComboBoxEditRezim.Name = "BImageComboBoxEditRezim"
        Me.BImageComboBoxEditRezim.NoUpAndDown = True
        Me.BImageComboBoxEditRezim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditRezim.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditRezim.StyleController = Me.BLayoutControlMain
        '
        'BComboBoxEditTlaciaren
        '
        Me.BComboBoxEditTlaciaren.EnterIndex = 0
        Me.BComboBoxEditTlaciaren.EnterStop = False
        Me.BComboBoxEditTlaciaren.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditTlaciaren, "BComboBoxEditTlaciaren")
        Me.BComboBoxEditTlaciaren.Name = "BComboBoxEditTlaciaren"
        Me.BComboBoxEditTlaciaren.NoUpAndDown = False
        Me.BComboBoxEditTlaciaren.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditTlaciaren.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditTlaciaren.StyleController = Me.BLayoutControlMain
        '
        'BSimpleButtonTest
        '
        Me.BSimpleButtonTest.EnterIndex = 0
        Me.BSimpleButtonTest.EnterMoveNextControl = False
        Me.BSimpleButtonTest.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTest, "BSimpleButtonTest")
        Me.BSimpleButtonTest.Name = "BSimpleButtonTest"
        Me.BSimpleButtonTest.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTest.StyleController = Me.BLayoutControlMain
        '
        'BButtonEditCesta
        '
        Me.BButtonEditCesta.EnterIndex = 0
        Me.BButtonEditCesta.EnterStop = False
        Me.BButtonEditCesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditCesta, "BButtonEditCesta")
        Me.BButtonEditCesta.Name = "BButtonEditCesta"
        Me.BButtonEditCesta.NoUpAndDown = True
        Me.BButtonEditCesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditCesta.StyleController = Me.BLayoutControlMain
        '
        'LayoutControlGroupRoot
        '
        resources.ApplyResources(Me.LayoutControlGroupRoot, "LayoutControlGroupRoot")
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCesta, Me.SimpleLabelItemZakladne, Me.SimpleLabelItemServisneFunkcie, Me.BLayoutControlItemTest, Me.EmptySpaceItem6, Me.EmptySpaceItem13, Me.BLayoutControlItemTlaciaren, Me.EmptySpaceItem1, Me.layRezim, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.EmptySpaceItem17, Me.labelPrevadzka, Me.layPrevadzkaNazov, Me.layPrevadzkaAdresaRiadok1, Me.layPrevadzkaAdresaRiadok2, Me.BEmptySpaceItem3, Me.layKodPokl})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(710, 494)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'LayoutControlItemCesta
        '
        Me.LayoutControlItemCesta.Control = Me.BButtonEditCesta
        resources.ApplyResources(Me.LayoutControlItemCesta, "LayoutControlItemCesta")
        Me.LayoutControlItemCesta.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItemCesta.Name = "LayoutControlItemCesta"
        Me.LayoutControlItemCesta.Size = New System.Drawing.Size(690, 24)
        Me.LayoutControlItemCesta.TextSize = New System.Drawing.Size(75, 13)
        '
        'SimpleLabelItemZakladne
        '
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemZakladne.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemZakladne.Name = "SimpleLabelItemZakladne"
        Me.SimpleLabelItemZakladne.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemZakladne, "SimpleLabelItemZakladne")
        Me.SimpleLabelItemZakladne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemZakladne.TextSize = New System.Drawing.Size(118, 13)
        '
        'SimpleLabelItemServisneFunkcie
        '
        Me.SimpleLabelItemServisneFunkcie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemServisneFunkcie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemServisneFunkcie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemServisneFunkcie.Location = New System.Drawing.Point(0, 222)
        Me.SimpleLabelItemServisneFunkcie.Name = "SimpleLabelItemServisneFunkcie"
        Me.SimpleLabelItemServisneFunkcie.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItemServisneFunkcie, "SimpleLabelItemServisneFunkcie")
        Me.SimpleLabelItemServisneFunkcie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemServisneFunkcie.TextSize = New System.Drawing.Size(93, 13)
        '
        'BLayoutControlItemTest
        '
        Me.BLayoutControlItemTest.Control = Me.BSimpleButtonTest
        Me.BLayoutControlItemTest.Location = New System.Drawing.Point(0, 239)
        Me.BLayoutControlItemTest.Name = "BLayoutControlItemTest"
        Me.BLayoutControlItemTest.Size = New System.Drawing.Size(345, 26)
        Me.BLayoutControlItemTest.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(345, 239)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(345, 26)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 212)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemTlaciaren
        '
        Me.BLayoutControlItemTlaciaren.Control = Me.BComboBoxEditTlaciaren
        Me.BLayoutControlItemTlaciaren.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItemTlaciaren.Name = "BLayoutControlItemTlaciaren"
        Me.BLayoutControlItemTlaciaren.Size = New System.Drawing.Size(345, 24)
        resources.ApplyResources(Me.BLayoutControlItemTlaciaren, "BLayoutControlItemTlaciaren")
        Me.BLayoutControlItemTlaciaren.TextSize = New System.Drawing.Size(75, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(345, 41)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(345, 48)
        '
        'layRezim
        '
        Me.layRezim.Control = Me.BImageComboBoxEditRezim
        Me.layRezim.Location = New System.Drawing.Point(0, 89)
        Me.layRezim.Name = "layRezim"
        Me.layRezim.Size = New System.Drawing.Size(161, 24)
        resources.ApplyResources(Me.layRezim, "layRezim")
        Me.layRezim.TextSize = New System.Drawing.Size(75, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(161, 89)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(529, 24)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 265)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(690, 209)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(0, 113)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'labelPrevadzka
        '
        Me.labelPrevadzka.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("labelPrevadzka.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.labelPrevadzka.AppearanceItemCaption.Options.UseFont = True
        Me.labelPrevadzka.Location = New System.Drawing.Point(0, 123)
        Me.labelPrevadzka.Name = "labelPrevadzka"
        Me.labelPrevadzka.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.labelPrevadzka, "labelPrevadzka")
        Me.labelPrevadzka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.labelPrevadzka.TextSize = New System.Drawing.Size(60, 13)
        '
        'layPrevadzkaNazov
        '
        Me.layPrevadzkaNazov.Control = Me.BTextEditPrevadzkaNazov
        Me.layPrevadzkaNazov.Location = New System.Drawing.Point(0, 140)
        Me.layPrevadzkaNazov.Name = "layPrevadzkaNazov"
        Me.layPrevadzkaNazov.Size = New System.Drawing.Size(345, 24)
        resources.ApplyResources(Me.layPrevadzkaNazov, "layPrevadzkaNazov")
        Me.layPrevadzkaNazov.TextSize = New System.Drawing.Size(75, 13)
        '
        'layPrevadzkaAdresaRiadok1
        '
        Me.layPrevadzkaAdresaRiadok1.Control = Me.BTextEditPrevadzkaAdresaRiadok1
        Me.layPrevadzkaAdresaRiadok1.Location = New System.Drawing.Point(0, 164)
        Me.layPrevadzkaAdresaRiadok1.Name = "layPrevadzkaAdresaRiadok1"
        Me.layPrevadzkaAdresaRiadok1.Size = New System.Drawing.Size(345, 24)
        resources.ApplyResources(Me.layPrevadzkaAdresaRiadok1, "layPrevadzkaAdresaRiadok1")
        Me.layPrevadzkaAdresaRiadok1.TextSize = New System.Drawing.Size(75, 13)
        '
        'layPrevadzkaAdresaRiadok2
        '
        Me.layPrevadzkaAdresaRiadok2.Control = Me.BTextEditPrevadzkaAdresaRiadok2
        Me.layPrevadzkaAdresaRiadok2.Location = New System.Drawing.Point(0, 188)
        Me.layPrevadzkaAdresaRiadok2.Name = "layPrevadzkaAdresaRiadok2"
        Me.layPrevadzkaAdresaRiadok2.Size = New System.Drawing.Size(345, 24)
        resources.ApplyResources(Me.layPrevadzkaAdresaRiadok2, "layPrevadzkaAdresaRiadok2")
        Me.layPrevadzkaAdresaRiadok2.TextSize = New System.Drawing.Size(75, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(345, 140)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(345, 72)
        '
        'BTextEditKodPokl
        '
        Me.BTextEditKodPokl.EnterIndex = 0
        Me.BTextEditKodPokl.EnterStop = False
        Me.BTextEditKodPokl.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKodPokl, "BTextEditKodPokl")
        Me.BTextEditKodPokl.Name = "BTextEditKodPokl"
        Me.BTextEditKodPokl.NoUpAndDown = True
        Me.BTextEditKodPokl.ReadOnlyKeepNormalColors = True
        Me.BTextEditKodPokl.StyleController = Me.BLayoutControlMain
        '
        'layKodPokl
        '
        Me.layKodPokl.Control = Me.BTextEditKodPokl
        Me.layKodPokl.Location = New System.Drawing.Point(0, 41)
        Me.layKodPokl.Name = "layKodPokl"
        Me.layKodPokl.Size = New System.Drawing.Size(345, 24)
        resources.ApplyResources(Me.layKodPokl, "layKodPokl")
        Me.layKodPokl.TextSize = New System.Drawing.Size(75, 13)
        '
        'parShopEmulator
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parShopEmulator"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditPrevadzkaAdresaRiadok2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPrevadzkaAdresaRiadok1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPrevadzkaNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditRezim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCesta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemServisneFunkcie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRezim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.labelPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrevadzkaNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrevadzkaAdresaRiadok1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrevadzkaAdresaRiadok2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKodPokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKodPokl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    Friend WithEvents BButtonEditCesta As Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItemCesta As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemZakladne As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem17 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItemServisneFunkcie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonTest As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemTest As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BComboBoxEditTlaciaren As Fw.Win.bComboBoxEdit
    Friend WithEvents BLayoutControlItemTlaciaren As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditRezim As Fw.Win.bImageComboBoxEdit
    Friend WithEvents layRezim As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditPrevadzkaAdresaRiadok2 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPrevadzkaAdresaRiadok1 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPrevadzkaNazov As Fw.Win.bTextEdit
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents labelPrevadzka As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents layPrevadzkaNazov As Fw.Win.bLayoutControlItem
    Friend WithEvents layPrevadzkaAdresaRiadok1 As Fw.Win.bLayoutControlItem
    Friend WithEvents layPrevadzkaAdresaRiadok2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditKodPokl As Fw.Win.bTextEdit
    Friend WithEvents layKodPokl As Fw.Win.bLayoutControlItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parOasisUPS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisUPS))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditKoniecAppUpozornenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPoistkaTuzemska = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPoistkaZahranicna = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcFTP = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditID2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditID1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BButtonEditCesta = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemCesta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemFTP = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemFTP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemPoistkaZahranicna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPoistkaTuzemska = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemDalsie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemKoniecAppUpozornenie = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditKoniecAppUpozornenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistkaTuzemska.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistkaZahranicna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcFTP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditID2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditID1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCesta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoistkaZahranicna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoistkaTuzemska, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKoniecAppUpozornenie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditKoniecAppUpozornenie)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPoistkaTuzemska)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPoistkaZahranicna)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcFTP)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditID2)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditID1)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditCesta)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1155, 194, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        '
        'BCheckEditKoniecAppUpozornenie
        '
        Me.BCheckEditKoniecAppUpozornenie.EnterIndex = 0
        Me.BCheckEditKoniecAppUpozornenie.EnterStop = False
        Me.BCheckEditKoniecAppUpozornenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKoniecAppUpozornenie, "BCheckEditKoniecAppUpozornenie")
        Me.BCheckEditKoniecAppUpozornenie.Name = "BCheckEditKoniecAppUpozornenie"
        Me.BCheckEditKoniecAppUpozornenie.Properties.Caption = resources.GetString("BCheckEditKoniecAppUpozornenie.Properties.Caption")
        Me.BCheckEditKoniecAppUpozornenie.StyleController = Me.BLayoutControlMain
        '
        'BCalcEditPoistkaTuzemska
        '
        Me.BCalcEditPoistkaTuzemska.EnterIndex = 0
        Me.BCalcEditPoistkaTuzemska.EnterStop = False
        Me.BCalcEditPoistkaTuzemska.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPoistkaTuzemska, "BCalcEditPoistkaTuzemska")
        Me.BCalcEditPoistkaTuzemska.Name = "BCalcEditPoistkaTuzemska"
        Me.BCalcEditPoistkaTuzemska.NemenitDisabledColor = False
        Me.BCalcEditPoistkaTuzemska.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistkaTuzemska.NezobrazovatNulu = False
        Me.BCalcEditPoistkaTuzemska.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoistkaTuzemska.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPoistkaTuzemska.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPoistkaTuzemska.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPoistkaZahranicna
        '
        Me.BCalcEditPoistkaZahranicna.EnterIndex = 0
        Me.BCalcEditPoistkaZahranicna.EnterStop = False
        Me.BCalcEditPoistkaZahranicna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPoistkaZahranicna, "BCalcEditPoistkaZahranicna")
        Me.BCalcEditPoistkaZahranicna.Name = "BCalcEditPoistkaZahranicna"
        Me.BCalcEditPoistkaZahranicna.NemenitDisabledColor = False
        Me.BCalcEditPoistkaZahranicna.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistkaZahranicna.NezobrazovatNulu = False
        Me.BCalcEditPoistkaZahranicna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoistkaZahranicna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPoistkaZahranicna.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPoistkaZahranicna.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcFTP
        '
        Me.BLookUpEditXpcFTP.DajLenPrezeranie = False
        Me.BLookUpEditXpcFTP.EditValueObject = Nothing
        Me.BLookUpEditXpcFTP.EnterIndex = 0
        Me.BLookUpEditXpcFTP.EnterStop = False
        Me.BLookUpEditXpcFTP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcFTP, "BLookUpEditXpcFTP")
        Me.BLookUpEditXpcFTP.Name = "BLookUpEditXpcFTP"
        Me.BLookUpEditXpcFTP.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcFTP.NoUpAndDown = True
        Me.BLookUpEditXpcFTP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcFTP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcFTP.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcFTP.VypniTriBodkyTlacitka = False
        '
        'BTextEditID2
        '
        Me.BTextEditID2.EnterIndex = 0
        Me.BTextEditID2.EnterStop = False
        Me.BTextEditID2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditID2, "BTextEditID2")
        Me.BTextEditID2.Name = "BTextEditID2"
        Me.BTextEditID2.NoUpAndDown = True
        Me.BTextEditID2.ReadOnlyKeepNormalColors = True
        Me.BTextEditID2.StyleController = Me.BLayoutControlMain
        '
        'BTextEditID1
        '
        Me.BTextEditID1.EnterIndex = 0
        Me.BTextEditID1.EnterStop = False
        Me.BTextEditID1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditID1, "BTextEditID1")
        Me.BTextEditID1.Name = "BTextEditID1"
        Me.BTextEditID1.NoUpAndDown = True
        Me.BTextEditID1.ReadOnlyKeepNormalColors = True
        Me.BTextEditID1.StyleController = Me.BLayoutControlMain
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
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemCesta, Me.EmptySpaceItem1, Me.SimpleLabelItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem2, Me.SimpleLabelItemFTP, Me.BLayoutControlItemFTP, Me.BEmptySpaceItem2, Me.BLayoutControlItemPoistkaZahranicna, Me.BLayoutControlItemPoistkaTuzemska, Me.BEmptySpaceItem1, Me.BEmptySpaceItem3, Me.SimpleLabelItemDalsie, Me.BLayoutControlItemKoniecAppUpozornenie})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItemCesta
        '
        Me.BLayoutControlItemCesta.Control = Me.BButtonEditCesta
        Me.BLayoutControlItemCesta.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemCesta.Name = "BLayoutControlItemCesta"
        Me.BLayoutControlItemCesta.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemCesta, "BLayoutControlItemCesta")
        Me.BLayoutControlItemCesta.TextSize = New System.Drawing.Size(89, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 140)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditID1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditID2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(89, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemFTP
        '
        Me.SimpleLabelItemFTP.AllowHotTrack = False
        Me.SimpleLabelItemFTP.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemFTP.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemFTP.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemFTP.Location = New System.Drawing.Point(0, 99)
        Me.SimpleLabelItemFTP.Name = "SimpleLabelItemFTP"
        Me.SimpleLabelItemFTP.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemFTP, "SimpleLabelItemFTP")
        Me.SimpleLabelItemFTP.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemFTP
        '
        Me.BLayoutControlItemFTP.Control = Me.BLookUpEditXpcFTP
        Me.BLayoutControlItemFTP.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItemFTP.Name = "BLayoutControlItemFTP"
        Me.BLayoutControlItemFTP.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemFTP, "BLayoutControlItemFTP")
        Me.BLayoutControlItemFTP.TextSize = New System.Drawing.Size(89, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 238)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(500, 62)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPoistkaZahranicna
        '
        Me.BLayoutControlItemPoistkaZahranicna.Control = Me.BCalcEditPoistkaZahranicna
        Me.BLayoutControlItemPoistkaZahranicna.Location = New System.Drawing.Point(0, 167)
        Me.BLayoutControlItemPoistkaZahranicna.Name = "BLayoutControlItemPoistkaZahranicna"
        Me.BLayoutControlItemPoistkaZahranicna.Size = New System.Drawing.Size(249, 24)
        resources.ApplyResources(Me.BLayoutControlItemPoistkaZahranicna, "BLayoutControlItemPoistkaZahranicna")
        Me.BLayoutControlItemPoistkaZahranicna.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemPoistkaTuzemska
        '
        Me.BLayoutControlItemPoistkaTuzemska.Control = Me.BCalcEditPoistkaTuzemska
        Me.BLayoutControlItemPoistkaTuzemska.Location = New System.Drawing.Point(0, 191)
        Me.BLayoutControlItemPoistkaTuzemska.Name = "BLayoutControlItemPoistkaTuzemska"
        Me.BLayoutControlItemPoistkaTuzemska.Size = New System.Drawing.Size(249, 24)
        resources.ApplyResources(Me.BLayoutControlItemPoistkaTuzemska, "BLayoutControlItemPoistkaTuzemska")
        Me.BLayoutControlItemPoistkaTuzemska.TextSize = New System.Drawing.Size(89, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(249, 167)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(251, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(249, 191)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(251, 24)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemDalsie
        '
        Me.SimpleLabelItemDalsie.AllowHotTrack = False
        Me.SimpleLabelItemDalsie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemDalsie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemDalsie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemDalsie.Location = New System.Drawing.Point(0, 150)
        Me.SimpleLabelItemDalsie.Name = "SimpleLabelItemDalsie"
        Me.SimpleLabelItemDalsie.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemDalsie, "SimpleLabelItemDalsie")
        Me.SimpleLabelItemDalsie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemDalsie.TextSize = New System.Drawing.Size(34, 13)
        '
        'BLayoutControlItemKoniecAppUpozornenie
        '
        Me.BLayoutControlItemKoniecAppUpozornenie.Control = Me.BCheckEditKoniecAppUpozornenie
        Me.BLayoutControlItemKoniecAppUpozornenie.Location = New System.Drawing.Point(0, 215)
        Me.BLayoutControlItemKoniecAppUpozornenie.Name = "BLayoutControlItemKoniecAppUpozornenie"
        Me.BLayoutControlItemKoniecAppUpozornenie.Size = New System.Drawing.Size(500, 23)
        Me.BLayoutControlItemKoniecAppUpozornenie.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemKoniecAppUpozornenie.TextVisible = False
        '
        'parOasisUPS
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parOasisUPS"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditKoniecAppUpozornenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoistkaTuzemska.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoistkaZahranicna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcFTP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditID2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditID1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCesta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemFTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoistkaZahranicna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoistkaTuzemska, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKoniecAppUpozornenie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BButtonEditCesta As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemCesta As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTextEditID2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditID1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemFTP As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditXpcFTP As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemFTP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPoistkaTuzemska As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPoistkaZahranicna As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItemPoistkaZahranicna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPoistkaTuzemska As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditKoniecAppUpozornenie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItemDalsie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemKoniecAppUpozornenie As ObneDor.Fw.Win.bLayoutControlItem
End Class

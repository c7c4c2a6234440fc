<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parOasisDPD
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisDPD))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditIdBankUctov = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditVytlacitStitky = New ObneDor.Fw.Win.bCheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.BImageComboBoxEditTypSluzby = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditOstreUrl = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditDelisID = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditAdrSenderID = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditEmail = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditClientKey = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcFTP = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUzivatelPreSynchronizaciu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BImageComboBoxEditProdukt = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BComboBoxEditTlaciaren = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypSluzby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemFTP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemUzivatelPreSynchronizaciu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypSluzby1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemTlaciaren = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layIdBankUctov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditIdBankUctov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVytlacitStitky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypSluzby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOstreUrl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDelisID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAdrSenderID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditClientKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcFTP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUzivatelPreSynchronizaciu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditProdukt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypSluzby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUzivatelPreSynchronizaciu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypSluzby1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layIdBankUctov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditIdBankUctov)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVytlacitStitky)
        Me.BLayoutControlMain.Controls.Add(Me.LabelControl1)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditTypSluzby)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditOstreUrl)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDelisID)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditAdrSenderID)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditEmail)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditClientKey)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcFTP)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUzivatelPreSynchronizaciu)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditProdukt)
        Me.BLayoutControlMain.Controls.Add(Me.BComboBoxEditTlaciaren)
        Me.BLayoutControlMain.Controls.Add(Me.LabelControl11)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1155, 194, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        '
        'BTextEditIdBankUctov
        '
        Me.BTextEditIdBankUctov.EnterIndex = 0
        Me.BTextEditIdBankUctov.EnterStop = False
        Me.BTextEditIdBankUctov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditIdBankUctov, "BTextEditIdBankUctov")
        Me.BTextEditIdBankUctov.Name = "BTextEditIdBankUctov"
        Me.BTextEditIdBankUctov.NoUpAndDown = True
        Me.BTextEditIdBankUctov.ReadOnlyKeepNormalColors = True
        Me.BTextEditIdBankUctov.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditVytlacitStitky
        '
        Me.BCheckEditVytlacitStitky.EnterIndex = 0
        Me.BCheckEditVytlacitStitky.EnterStop = False
        Me.BCheckEditVytlacitStitky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVytlacitStitky, "BCheckEditVytlacitStitky")
        Me.BCheckEditVytlacitStitky.Name = "BCheckEditVytlacitStitky"
        Me.BCheckEditVytlacitStitky.Properties.Caption = resources.GetString("BCheckEditVytlacitStitky.Properties.Caption")
        Me.BCheckEditVytlacitStitky.StyleController = Me.BLayoutControlMain
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = CType(resources.GetObject("LabelControl1.Appearance.Font"), System.Drawing.Font)
        Me.LabelControl1.Appearance.Options.UseFont = True
        resources.ApplyResources(Me.LabelControl1, "LabelControl1")
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditTypSluzby
        '
        Me.BImageComboBoxEditTypSluzby.EnterIndex = 0
        Me.BImageComboBoxEditTypSluzby.EnterStop = False
        Me.BImageComboBoxEditTypSluzby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTypSluzby, "BImageComboBoxEditTypSluzby")
        Me.BImageComboBoxEditTypSluzby.Name = "BImageComboBoxEditTypSluzby"
        Me.BImageComboBoxEditTypSluzby.NoUpAndDown = True
        Me.BImageComboBoxEditTypSluzby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTypSluzby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTypSluzby.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditOstreUrl
        '
        Me.BCheckEditOstreUrl.EnterIndex = 0
        Me.BCheckEditOstreUrl.EnterStop = False
        Me.BCheckEditOstreUrl.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOstreUrl, "BCheckEditOstreUrl")
        Me.BCheckEditOstreUrl.Name = "BCheckEditOstreUrl"
        Me.BCheckEditOstreUrl.Properties.Caption = resources.GetString("BCheckEditOstreUrl.Properties.Caption")
        Me.BCheckEditOstreUrl.StyleController = Me.BLayoutControlMain
        '
        'BTextEditDelisID
        '
        Me.BTextEditDelisID.EnterIndex = 0
        Me.BTextEditDelisID.EnterStop = False
        Me.BTextEditDelisID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDelisID, "BTextEditDelisID")
        Me.BTextEditDelisID.Name = "BTextEditDelisID"
        Me.BTextEditDelisID.NoUpAndDown = True
        Me.BTextEditDelisID.ReadOnlyKeepNormalColors = True
        Me.BTextEditDelisID.StyleController = Me.BLayoutControlMain
        '
        'BTextEditAdrSenderID
        '
        Me.BTextEditAdrSenderID.EnterIndex = 0
        Me.BTextEditAdrSenderID.EnterStop = False
        Me.BTextEditAdrSenderID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditAdrSenderID, "BTextEditAdrSenderID")
        Me.BTextEditAdrSenderID.Name = "BTextEditAdrSenderID"
        Me.BTextEditAdrSenderID.NoUpAndDown = True
        Me.BTextEditAdrSenderID.ReadOnlyKeepNormalColors = True
        Me.BTextEditAdrSenderID.StyleController = Me.BLayoutControlMain
        '
        'BTextEditEmail
        '
        Me.BTextEditEmail.EnterIndex = 0
        Me.BTextEditEmail.EnterStop = False
        Me.BTextEditEmail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEmail, "BTextEditEmail")
        Me.BTextEditEmail.Name = "BTextEditEmail"
        Me.BTextEditEmail.NoUpAndDown = True
        Me.BTextEditEmail.ReadOnlyKeepNormalColors = True
        Me.BTextEditEmail.StyleController = Me.BLayoutControlMain
        '
        'BTextEditClientKey
        '
        Me.BTextEditClientKey.EnterIndex = 0
        Me.BTextEditClientKey.EnterStop = False
        Me.BTextEditClientKey.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditClientKey, "BTextEditClientKey")
        Me.BTextEditClientKey.Name = "BTextEditClientKey"
        Me.BTextEditClientKey.NoUpAndDown = True
        Me.BTextEditClientKey.ReadOnlyKeepNormalColors = True
        Me.BTextEditClientKey.StyleController = Me.BLayoutControlMain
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
        'BLookUpEditUzivatelPreSynchronizaciu
        '
        Me.BLookUpEditUzivatelPreSynchronizaciu.DajLenPrezeranie = False
        Me.BLookUpEditUzivatelPreSynchronizaciu.EditValueObject = Nothing
        Me.BLookUpEditUzivatelPreSynchronizaciu.EnterIndex = 0
        Me.BLookUpEditUzivatelPreSynchronizaciu.EnterStop = False
        Me.BLookUpEditUzivatelPreSynchronizaciu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUzivatelPreSynchronizaciu, "BLookUpEditUzivatelPreSynchronizaciu")
        Me.BLookUpEditUzivatelPreSynchronizaciu.Name = "BLookUpEditUzivatelPreSynchronizaciu"
        Me.BLookUpEditUzivatelPreSynchronizaciu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUzivatelPreSynchronizaciu.NoUpAndDown = True
        Me.BLookUpEditUzivatelPreSynchronizaciu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUzivatelPreSynchronizaciu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUzivatelPreSynchronizaciu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditUzivatelPreSynchronizaciu.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditProdukt
        '
        Me.BImageComboBoxEditProdukt.EnterIndex = 0
        Me.BImageComboBoxEditProdukt.EnterStop = False
        Me.BImageComboBoxEditProdukt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditProdukt, "BImageComboBoxEditProdukt")
        Me.BImageComboBoxEditProdukt.Name = "BImageComboBoxEditProdukt"
        Me.BImageComboBoxEditProdukt.NoUpAndDown = True
        Me.BImageComboBoxEditProdukt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditProdukt.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditProdukt.StyleController = Me.BLayoutControlMain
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
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = CType(resources.GetObject("LabelControl11.Appearance.Font"), System.Drawing.Font)
        Me.LabelControl11.Appearance.Options.UseFont = True
        resources.ApplyResources(Me.LabelControl11, "LabelControl11")
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.StyleController = Me.BLayoutControlMain
        '
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BEmptySpaceItem2, Me.BLayoutControlItem4, Me.BLayoutControlItem3, Me.BLayoutControlItem5, Me.BLayoutControlItemTypSluzby, Me.SimpleLabelItem2, Me.BLayoutControlItemFTP, Me.EmptySpaceItem2, Me.BLayoutControlItemUzivatelPreSynchronizaciu, Me.BLayoutControlItem7, Me.BLayoutControlItemTypSluzby1, Me.EmptySpaceItem3, Me.SimpleLabelItem3, Me.BLayoutControlItemTlaciaren, Me.BLayoutControlItem8, Me.layIdBankUctov, Me.BLayoutControlItem6, Me.BEmptySpaceItem1, Me.BEmptySpaceItem3})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(503, 423)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(483, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(46, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditClientKey
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(483, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(109, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditEmail
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(483, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(109, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 393)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(483, 10)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditDelisID
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(483, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(109, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditAdrSenderID
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(483, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(109, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditOstreUrl
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 267)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(483, 24)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItemTypSluzby
        '
        Me.BLayoutControlItemTypSluzby.Control = Me.BImageComboBoxEditTypSluzby
        Me.BLayoutControlItemTypSluzby.Location = New System.Drawing.Point(0, 171)
        Me.BLayoutControlItemTypSluzby.Name = "BLayoutControlItemTypSluzby"
        Me.BLayoutControlItemTypSluzby.Size = New System.Drawing.Size(483, 24)
        resources.ApplyResources(Me.BLayoutControlItemTypSluzby, "BLayoutControlItemTypSluzby")
        Me.BLayoutControlItemTypSluzby.TextSize = New System.Drawing.Size(109, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 301)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(483, 17)
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(138, 13)
        '
        'BLayoutControlItemFTP
        '
        Me.BLayoutControlItemFTP.Control = Me.BLookUpEditXpcFTP
        resources.ApplyResources(Me.BLayoutControlItemFTP, "BLayoutControlItemFTP")
        Me.BLayoutControlItemFTP.Location = New System.Drawing.Point(0, 318)
        Me.BLayoutControlItemFTP.Name = "BLayoutControlItemFTP"
        Me.BLayoutControlItemFTP.Size = New System.Drawing.Size(483, 24)
        Me.BLayoutControlItemFTP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemFTP.TextSize = New System.Drawing.Size(145, 13)
        Me.BLayoutControlItemFTP.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 291)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(483, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemUzivatelPreSynchronizaciu
        '
        Me.BLayoutControlItemUzivatelPreSynchronizaciu.Control = Me.BLookUpEditUzivatelPreSynchronizaciu
        resources.ApplyResources(Me.BLayoutControlItemUzivatelPreSynchronizaciu, "BLayoutControlItemUzivatelPreSynchronizaciu")
        Me.BLayoutControlItemUzivatelPreSynchronizaciu.Location = New System.Drawing.Point(0, 342)
        Me.BLayoutControlItemUzivatelPreSynchronizaciu.Name = "BLayoutControlItemUzivatelPreSynchronizaciu"
        Me.BLayoutControlItemUzivatelPreSynchronizaciu.Size = New System.Drawing.Size(483, 24)
        Me.BLayoutControlItemUzivatelPreSynchronizaciu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemUzivatelPreSynchronizaciu.TextSize = New System.Drawing.Size(145, 13)
        Me.BLayoutControlItemUzivatelPreSynchronizaciu.TextToControlDistance = 5
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.LabelControl1
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(483, 17)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(109, 13)
        '
        'BLayoutControlItemTypSluzby1
        '
        Me.BLayoutControlItemTypSluzby1.Control = Me.BImageComboBoxEditProdukt
        resources.ApplyResources(Me.BLayoutControlItemTypSluzby1, "BLayoutControlItemTypSluzby1")
        Me.BLayoutControlItemTypSluzby1.Location = New System.Drawing.Point(223, 195)
        Me.BLayoutControlItemTypSluzby1.Name = "BLayoutControlItemTypSluzby1"
        Me.BLayoutControlItemTypSluzby1.Size = New System.Drawing.Size(260, 24)
        Me.BLayoutControlItemTypSluzby1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemTypSluzby1.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemTypSluzby1.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 195)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(223, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 366)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(483, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(228, 13)
        '
        'BLayoutControlItemTlaciaren
        '
        Me.BLayoutControlItemTlaciaren.Control = Me.BComboBoxEditTlaciaren
        resources.ApplyResources(Me.BLayoutControlItemTlaciaren, "BLayoutControlItemTlaciaren")
        Me.BLayoutControlItemTlaciaren.Location = New System.Drawing.Point(0, 219)
        Me.BLayoutControlItemTlaciaren.Name = "BLayoutControlItemTlaciaren"
        Me.BLayoutControlItemTlaciaren.Size = New System.Drawing.Size(483, 24)
        Me.BLayoutControlItemTlaciaren.TextSize = New System.Drawing.Size(109, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditVytlacitStitky
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 243)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(483, 24)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'layIdBankUctov
        '
        Me.layIdBankUctov.Control = Me.BTextEditIdBankUctov
        Me.layIdBankUctov.Location = New System.Drawing.Point(0, 130)
        Me.layIdBankUctov.Name = "layIdBankUctov"
        Me.layIdBankUctov.Size = New System.Drawing.Size(483, 24)
        resources.ApplyResources(Me.layIdBankUctov, "layIdBankUctov")
        Me.layIdBankUctov.TextSize = New System.Drawing.Size(109, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.LabelControl11
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(114, 154)
        Me.BLayoutControlItem6.MaxSize = New System.Drawing.Size(369, 17)
        Me.BLayoutControlItem6.MinSize = New System.Drawing.Size(369, 17)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(369, 17)
        Me.BLayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 154)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(114, 17)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(114, 17)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(114, 17)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 383)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(483, 10)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'parOasisDPD
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parOasisDPD"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditIdBankUctov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVytlacitStitky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypSluzby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOstreUrl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDelisID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAdrSenderID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditClientKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcFTP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUzivatelPreSynchronizaciu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditProdukt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypSluzby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUzivatelPreSynchronizaciu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypSluzby1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layIdBankUctov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTextEditEmail As Fw.Win.bTextEdit
    Friend WithEvents BTextEditClientKey As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditAdrSenderID As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDelisID As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditOstreUrl As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTypSluzby As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTypSluzby As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditXpcFTP As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemFTP As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditUzivatelPreSynchronizaciu As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemUzivatelPreSynchronizaciu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditProdukt As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTypSluzby1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BComboBoxEditTlaciaren As Fw.Win.bComboBoxEdit
    Friend WithEvents BLayoutControlItemTlaciaren As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVytlacitStitky As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditIdBankUctov As Fw.Win.bTextEdit
    Friend WithEvents layIdBankUctov As Fw.Win.bLayoutControlItem
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem

End Class

Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parOasisCalririo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisCalririo))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPrednastavenyObal = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditNotifikaciaSMS = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNotifikaciaTelefon = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNotifikaciaEmail = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditStitok = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditOstreUrl = New ObneDor.Fw.Win.bCheckEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.BTextEditSenderID = New ObneDor.Fw.Win.bTextEdit()
        Me.BComboBoxEditTlaciaren = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BCheckEditVytlacitStitky = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemVytlacitStitky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemNastaveniaAPI = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemAPIKey = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlaciaren = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemNotifikacie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemPrednastavene = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layPrednastavenyObal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditNaJednuStranu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditPrednastavenyObal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNotifikaciaSMS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNotifikaciaTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNotifikaciaEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditStitok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOstreUrl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSenderID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVytlacitStitky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVytlacitStitky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNastaveniaAPI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAPIKey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNotifikacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPrednastavene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrednastavenyObal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNaJednuStranu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNaJednuStranu)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPrednastavenyObal)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNotifikaciaSMS)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNotifikaciaTelefon)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNotifikaciaEmail)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditStitok)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditOstreUrl)
        Me.BLayoutControlMain.Controls.Add(Me.SimpleButton1)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditSenderID)
        Me.BLayoutControlMain.Controls.Add(Me.BComboBoxEditTlaciaren)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVytlacitStitky)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1155, 194, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        '
        'BTextEditPrednastavenyObal
        '
        Me.BTextEditPrednastavenyObal.EnterIndex = 0
        Me.BTextEditPrednastavenyObal.EnterStop = False
        Me.BTextEditPrednastavenyObal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrednastavenyObal, "BTextEditPrednastavenyObal")
        Me.BTextEditPrednastavenyObal.Name = "BTextEditPrednastavenyObal"
        Me.BTextEditPrednastavenyObal.NoUpAndDown = True
        Me.BTextEditPrednastavenyObal.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrednastavenyObal.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditNotifikaciaSMS
        '
        Me.BCheckEditNotifikaciaSMS.EnterIndex = 0
        Me.BCheckEditNotifikaciaSMS.EnterStop = False
        Me.BCheckEditNotifikaciaSMS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNotifikaciaSMS, "BCheckEditNotifikaciaSMS")
        Me.BCheckEditNotifikaciaSMS.Name = "BCheckEditNotifikaciaSMS"
        Me.BCheckEditNotifikaciaSMS.Properties.Caption = resources.GetString("BCheckEditNotifikaciaSMS.Properties.Caption")
        Me.BCheckEditNotifikaciaSMS.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditNotifikaciaTelefon
        '
        Me.BCheckEditNotifikaciaTelefon.EnterIndex = 0
        Me.BCheckEditNotifikaciaTelefon.EnterStop = False
        Me.BCheckEditNotifikaciaTelefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNotifikaciaTelefon, "BCheckEditNotifikaciaTelefon")
        Me.BCheckEditNotifikaciaTelefon.Name = "BCheckEditNotifikaciaTelefon"
        Me.BCheckEditNotifikaciaTelefon.Properties.Caption = resources.GetString("BCheckEditNotifikaciaTelefon.Properties.Caption")
        Me.BCheckEditNotifikaciaTelefon.StyleController = Me.BLayoutControlMain
        '
        'BCheckEditNotifikaciaEmail
        '
        Me.BCheckEditNotifikaciaEmail.EnterIndex = 0
        Me.BCheckEditNotifikaciaEmail.EnterStop = False
        Me.BCheckEditNotifikaciaEmail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNotifikaciaEmail, "BCheckEditNotifikaciaEmail")
        Me.BCheckEditNotifikaciaEmail.Name = "BCheckEditNotifikaciaEmail"
        Me.BCheckEditNotifikaciaEmail.Properties.Caption = resources.GetString("BCheckEditNotifikaciaEmail.Properties.Caption")
        Me.BCheckEditNotifikaciaEmail.StyleController = Me.BLayoutControlMain
        '
        'BImageComboBoxEditStitok
        '
        Me.BImageComboBoxEditStitok.EnterIndex = 0
        Me.BImageComboBoxEditStitok.EnterStop = False
        Me.BImageComboBoxEditStitok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditStitok, "BImageComboBoxEditStitok")
        Me.BImageComboBoxEditStitok.Name = "BImageComboBoxEditStitok"
        Me.BImageComboBoxEditStitok.NoUpAndDown = True
        Me.BImageComboBoxEditStitok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditStitok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditStitok.StyleController = Me.BLayoutControlMain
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
        'SimpleButton1
        '
        resources.ApplyResources(Me.SimpleButton1, "SimpleButton1")
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.StyleController = Me.BLayoutControlMain
        '
        'BTextEditSenderID
        '
        Me.BTextEditSenderID.EnterIndex = 0
        Me.BTextEditSenderID.EnterStop = False
        Me.BTextEditSenderID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSenderID, "BTextEditSenderID")
        Me.BTextEditSenderID.Name = "BTextEditSenderID"
        Me.BTextEditSenderID.NoUpAndDown = True
        Me.BTextEditSenderID.ReadOnlyKeepNormalColors = True
        Me.BTextEditSenderID.StyleController = Me.BLayoutControlMain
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
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemVytlacitStitky, Me.SimpleLabelItem1, Me.BEmptySpaceItem1, Me.SimpleLabelItemNastaveniaAPI, Me.BLayoutControlItemAPIKey, Me.BLayoutControlItem1, Me.BEmptySpaceItem2, Me.BLayoutControlItem2, Me.BLayoutControlItemTlaciaren, Me.BLayoutControlItem3, Me.SimpleLabelItemNotifikacie, Me.BLayoutControlItem4, Me.BEmptySpaceItem3, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BEmptySpaceItem4, Me.BEmptySpaceItem5, Me.SimpleLabelItemPrednastavene, Me.BEmptySpaceItem6, Me.BEmptySpaceItem7, Me.layPrednastavenyObal, Me.BLayoutControlItem7})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(520, 476)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItemVytlacitStitky
        '
        Me.BLayoutControlItemVytlacitStitky.Control = Me.BCheckEditVytlacitStitky
        Me.BLayoutControlItemVytlacitStitky.Location = New System.Drawing.Point(0, 190)
        Me.BLayoutControlItemVytlacitStitky.Name = "BLayoutControlItemVytlacitStitky"
        Me.BLayoutControlItemVytlacitStitky.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemVytlacitStitky.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemVytlacitStitky.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVytlacitStitky.TextToControlDistance = 0
        Me.BLayoutControlItemVytlacitStitky.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 101)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(94, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 364)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(500, 92)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemNastaveniaAPI
        '
        Me.SimpleLabelItemNastaveniaAPI.AllowHotTrack = False
        Me.SimpleLabelItemNastaveniaAPI.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemNastaveniaAPI.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemNastaveniaAPI.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemNastaveniaAPI.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemNastaveniaAPI.Name = "SimpleLabelItemNastaveniaAPI"
        Me.SimpleLabelItemNastaveniaAPI.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemNastaveniaAPI, "SimpleLabelItemNastaveniaAPI")
        Me.SimpleLabelItemNastaveniaAPI.TextSize = New System.Drawing.Size(86, 13)
        '
        'BLayoutControlItemAPIKey
        '
        Me.BLayoutControlItemAPIKey.Control = Me.BTextEditSenderID
        Me.BLayoutControlItemAPIKey.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemAPIKey.Name = "BLayoutControlItemAPIKey"
        Me.BLayoutControlItemAPIKey.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemAPIKey, "BLayoutControlItemAPIKey")
        Me.BLayoutControlItemAPIKey.TextSize = New System.Drawing.Size(86, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.SimpleButton1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(337, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(337, 41)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(163, 50)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditOstreUrl
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 67)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(337, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemTlaciaren
        '
        Me.BLayoutControlItemTlaciaren.Control = Me.BComboBoxEditTlaciaren
        Me.BLayoutControlItemTlaciaren.Location = New System.Drawing.Point(0, 142)
        Me.BLayoutControlItemTlaciaren.Name = "BLayoutControlItemTlaciaren"
        Me.BLayoutControlItemTlaciaren.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemTlaciaren, "BLayoutControlItemTlaciaren")
        Me.BLayoutControlItemTlaciaren.TextSize = New System.Drawing.Size(86, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BImageComboBoxEditStitok
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 118)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(86, 13)
        '
        'SimpleLabelItemNotifikacie
        '
        Me.SimpleLabelItemNotifikacie.AllowHotTrack = False
        Me.SimpleLabelItemNotifikacie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemNotifikacie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemNotifikacie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemNotifikacie.Location = New System.Drawing.Point(0, 224)
        Me.SimpleLabelItemNotifikacie.Name = "SimpleLabelItemNotifikacie"
        Me.SimpleLabelItemNotifikacie.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemNotifikacie, "SimpleLabelItemNotifikacie")
        Me.SimpleLabelItemNotifikacie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemNotifikacie.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditNotifikaciaEmail
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 241)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(119, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(119, 241)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(381, 72)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditNotifikaciaTelefon
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 265)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(119, 24)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditNotifikaciaSMS
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 289)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(119, 24)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(0, 214)
        Me.BEmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(500, 10)
        Me.BEmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 91)
        Me.BEmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(500, 10)
        Me.BEmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPrednastavene
        '
        Me.SimpleLabelItemPrednastavene.AllowHotTrack = False
        Me.SimpleLabelItemPrednastavene.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPrednastavene.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPrednastavene.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPrednastavene.Location = New System.Drawing.Point(0, 323)
        Me.SimpleLabelItemPrednastavene.Name = "SimpleLabelItemPrednastavene"
        Me.SimpleLabelItemPrednastavene.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemPrednastavene, "SimpleLabelItemPrednastavene")
        Me.SimpleLabelItemPrednastavene.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemPrednastavene.TextSize = New System.Drawing.Size(136, 13)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.AllowHotTrack = False
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(337, 340)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(163, 24)
        Me.BEmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.AllowHotTrack = False
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(0, 313)
        Me.BEmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(500, 10)
        Me.BEmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'layPrednastavenyObal
        '
        Me.layPrednastavenyObal.Control = Me.BTextEditPrednastavenyObal
        Me.layPrednastavenyObal.Location = New System.Drawing.Point(0, 340)
        Me.layPrednastavenyObal.Name = "layPrednastavenyObal"
        Me.layPrednastavenyObal.Size = New System.Drawing.Size(337, 24)
        resources.ApplyResources(Me.layPrednastavenyObal, "layPrednastavenyObal")
        Me.layPrednastavenyObal.TextSize = New System.Drawing.Size(86, 13)
        '
        'BCheckEditNaJednuStranu
        '
        Me.BCheckEditNaJednuStranu.EnterIndex = 0
        Me.BCheckEditNaJednuStranu.EnterStop = False
        Me.BCheckEditNaJednuStranu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNaJednuStranu, "BCheckEditNaJednuStranu")
        Me.BCheckEditNaJednuStranu.Name = "BCheckEditNaJednuStranu"
        Me.BCheckEditNaJednuStranu.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditNaJednuStranu.StyleController = Me.BLayoutControlMain
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditNaJednuStranu
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 166)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'parOasisCalririo
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parOasisCalririo"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditPrednastavenyObal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNotifikaciaSMS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNotifikaciaTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNotifikaciaEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditStitok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOstreUrl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSenderID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVytlacitStitky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVytlacitStitky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNastaveniaAPI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAPIKey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNotifikacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPrednastavene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrednastavenyObal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNaJednuStranu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As bLayoutControlGroup
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BComboBoxEditTlaciaren As bComboBoxEdit
    Friend WithEvents BCheckEditVytlacitStitky As bCheckEdit
    Friend WithEvents BLayoutControlItemVytlacitStitky As bLayoutControlItem
    Friend WithEvents BLayoutControlItemTlaciaren As bLayoutControlItem
    Friend WithEvents SimpleLabelItemNastaveniaAPI As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTextEditSenderID As bTextEdit
    Friend WithEvents BLayoutControlItemAPIKey As bLayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BCheckEditOstreUrl As bCheckEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditStitok As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents SimpleLabelItemNotifikacie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditNotifikaciaTelefon As bCheckEdit
    Friend WithEvents BCheckEditNotifikaciaEmail As bCheckEdit
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BCheckEditNotifikaciaSMS As bCheckEdit
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents SimpleLabelItemPrednastavene As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents BTextEditPrednastavenyObal As bTextEdit
    Friend WithEvents layPrednastavenyObal As bLayoutControlItem
    Friend WithEvents BCheckEditNaJednuStranu As bCheckEdit
    Friend WithEvents BLayoutControlItem7 As bLayoutControlItem
End Class

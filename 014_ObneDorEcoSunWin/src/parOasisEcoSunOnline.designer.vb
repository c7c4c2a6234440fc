Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parOasisEcoSunOnline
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisEcoSunOnline))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNapojenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditApiKluc = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItemPripojenie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemKluc = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditURL = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditNapojenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditApiKluc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPripojenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKluc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditURL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditURL)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNapojenie)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditApiKluc)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1155, 194, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditNapojenie
        '
        Me.BCheckEditNapojenie.EnterIndex = 0
        Me.BCheckEditNapojenie.EnterStop = False
        Me.BCheckEditNapojenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNapojenie, "BCheckEditNapojenie")
        Me.BCheckEditNapojenie.Name = "BCheckEditNapojenie"
        Me.BCheckEditNapojenie.Properties.Caption = resources.GetString("BCheckEditNapojenie.Properties.Caption")
        Me.BCheckEditNapojenie.StyleController = Me.BLayoutControlMain
        '
        'BTextEditApiKluc
        '
        Me.BTextEditApiKluc.EnterIndex = 0
        Me.BTextEditApiKluc.EnterStop = False
        Me.BTextEditApiKluc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditApiKluc, "BTextEditApiKluc")
        Me.BTextEditApiKluc.Name = "BTextEditApiKluc"
        Me.BTextEditApiKluc.NoUpAndDown = True
        Me.BTextEditApiKluc.ReadOnlyKeepNormalColors = True
        Me.BTextEditApiKluc.StyleController = Me.BLayoutControlMain
        '
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItemPripojenie, Me.BLayoutControlItemKluc, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(520, 476)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'SimpleLabelItemPripojenie
        '
        Me.SimpleLabelItemPripojenie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPripojenie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPripojenie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPripojenie.Location = New System.Drawing.Point(0, 24)
        Me.SimpleLabelItemPripojenie.Name = "SimpleLabelItemPripojenie"
        Me.SimpleLabelItemPripojenie.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemPripojenie, "SimpleLabelItemPripojenie")
        Me.SimpleLabelItemPripojenie.TextSize = New System.Drawing.Size(57, 13)
        '
        'BLayoutControlItemKluc
        '
        Me.BLayoutControlItemKluc.Control = Me.BTextEditApiKluc
        Me.BLayoutControlItemKluc.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemKluc.Name = "BLayoutControlItemKluc"
        Me.BLayoutControlItemKluc.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemKluc, "BLayoutControlItemKluc")
        Me.BLayoutControlItemKluc.TextSize = New System.Drawing.Size(57, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 154)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(500, 302)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 89)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(500, 65)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNapojenie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BTextEditURL
        '
        Me.BTextEditURL.EnterIndex = 0
        Me.BTextEditURL.EnterStop = False
        Me.BTextEditURL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditURL, "BTextEditURL")
        Me.BTextEditURL.Name = "BTextEditURL"
        Me.BTextEditURL.NoUpAndDown = True
        Me.BTextEditURL.Properties.NullValuePrompt = resources.GetString("BTextEdit1.Properties.NullValuePrompt")
        Me.BTextEditURL.ReadOnlyKeepNormalColors = True
        Me.BTextEditURL.StyleController = Me.BLayoutControlMain
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditURL
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(57, 13)
        '
        'parOasisEcoSunOnline
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parOasisEcoSunOnline"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditNapojenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditApiKluc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPripojenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKluc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditURL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As bLayoutControlGroup
    Friend WithEvents SimpleLabelItemPripojenie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTextEditApiKluc As bTextEdit
    Friend WithEvents BLayoutControlItemKluc As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BCheckEditNapojenie As bCheckEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BTextEditURL As bTextEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
End Class

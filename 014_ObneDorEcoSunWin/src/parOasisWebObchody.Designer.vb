<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parOasisWebObchody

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisWebObchody))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditNazvyPlatiebPrevod = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazvyPlatiebDobierka = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazvyPlatiebParagon = New ObneDor.Fw.Win.bTextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemNastaveniaAPI = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditNazvyPlatiebPrevod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazvyPlatiebDobierka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazvyPlatiebParagon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNastaveniaAPI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazvyPlatiebPrevod)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazvyPlatiebDobierka)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazvyPlatiebParagon)
        Me.BLayoutControlMain.Controls.Add(Me.LabelControl11)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1155, 194, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        '
        'BTextEditNazvyPlatiebPrevod
        '
        Me.BTextEditNazvyPlatiebPrevod.EnterIndex = 0
        Me.BTextEditNazvyPlatiebPrevod.EnterStop = False
        Me.BTextEditNazvyPlatiebPrevod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazvyPlatiebPrevod, "BTextEditNazvyPlatiebPrevod")
        Me.BTextEditNazvyPlatiebPrevod.Name = "BTextEditNazvyPlatiebPrevod"
        Me.BTextEditNazvyPlatiebPrevod.NoUpAndDown = True
        Me.BTextEditNazvyPlatiebPrevod.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazvyPlatiebPrevod.StyleController = Me.BLayoutControlMain
        '
        'BTextEditNazvyPlatiebDobierka
        '
        Me.BTextEditNazvyPlatiebDobierka.EnterIndex = 0
        Me.BTextEditNazvyPlatiebDobierka.EnterStop = False
        Me.BTextEditNazvyPlatiebDobierka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazvyPlatiebDobierka, "BTextEditNazvyPlatiebDobierka")
        Me.BTextEditNazvyPlatiebDobierka.Name = "BTextEditNazvyPlatiebDobierka"
        Me.BTextEditNazvyPlatiebDobierka.NoUpAndDown = True
        Me.BTextEditNazvyPlatiebDobierka.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazvyPlatiebDobierka.StyleController = Me.BLayoutControlMain
        '
        'BTextEditNazvyPlatiebParagon
        '
        Me.BTextEditNazvyPlatiebParagon.EnterIndex = 0
        Me.BTextEditNazvyPlatiebParagon.EnterStop = False
        Me.BTextEditNazvyPlatiebParagon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazvyPlatiebParagon, "BTextEditNazvyPlatiebParagon")
        Me.BTextEditNazvyPlatiebParagon.Name = "BTextEditNazvyPlatiebParagon"
        Me.BTextEditNazvyPlatiebParagon.NoUpAndDown = True
        Me.BTextEditNazvyPlatiebParagon.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazvyPlatiebParagon.StyleController = Me.BLayoutControlMain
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
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BEmptySpaceItem1, Me.SimpleLabelItemNastaveniaAPI, Me.BEmptySpaceItem5, Me.BEmptySpaceItem6, Me.BLayoutControlItem1, Me.BLayoutControlItem4, Me.BLayoutControlItem3, Me.BLayoutControlItem7})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(520, 476)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 167)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(500, 289)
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
        Me.SimpleLabelItemNastaveniaAPI.TextSize = New System.Drawing.Size(76, 13)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 106)
        Me.BEmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(500, 10)
        Me.BEmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.AllowHotTrack = False
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(0, 116)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(500, 51)
        Me.BEmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditNazvyPlatiebParagon
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(76, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditNazvyPlatiebPrevod
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(76, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditNazvyPlatiebDobierka
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(76, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.LabelControl11
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(500, 17)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'parOasisWebObchody
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parOasisWebObchody"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditNazvyPlatiebPrevod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazvyPlatiebDobierka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazvyPlatiebParagon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNastaveniaAPI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    Friend WithEvents SimpleLabelItemNastaveniaAPI As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditNazvyPlatiebParagon As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazvyPlatiebPrevod As Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazvyPlatiebDobierka As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem

End Class

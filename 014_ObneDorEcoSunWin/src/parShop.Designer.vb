Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parShop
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShop))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditTypTerminal = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXnoDotykProfil = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BImageComboBoxEditTypObrazovky = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditTypFM = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemTypFM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTypObrazovka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemProfil = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypTerminal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BImageComboBoxEditTypTerminal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDotykProfil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypObrazovky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypFM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypFM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypObrazovka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypTerminal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypTerminal)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDotykProfil)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypObrazovky)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypFM)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(632, 296, 345, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BImageComboBoxEditTypTerminal
        '
        Me.BImageComboBoxEditTypTerminal.EnterIndex = 0
        Me.BImageComboBoxEditTypTerminal.EnterStop = False
        Me.BImageComboBoxEditTypTerminal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTypTerminal, "BImageComboBoxEditTypTerminal")
        Me.BImageComboBoxEditTypTerminal.Name = "BImageComboBoxEditTypTerminal"
        Me.BImageComboBoxEditTypTerminal.NoUpAndDown = True
        Me.BImageComboBoxEditTypTerminal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTypTerminal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTypTerminal.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoDotykProfil
        '
        Me.BLookUpEditXnoDotykProfil.DajLenPrezeranie = False
        Me.BLookUpEditXnoDotykProfil.DetailMember = Nothing
        Me.BLookUpEditXnoDotykProfil.EditValueObject = Nothing
        Me.BLookUpEditXnoDotykProfil.EnterIndex = 0
        Me.BLookUpEditXnoDotykProfil.EnterStop = False
        Me.BLookUpEditXnoDotykProfil.Funkcie = Nothing
        Me.BLookUpEditXnoDotykProfil.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDotykProfil, "BLookUpEditXnoDotykProfil")
        Me.BLookUpEditXnoDotykProfil.Name = "BLookUpEditXnoDotykProfil"
        Me.BLookUpEditXnoDotykProfil.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDotykProfil.NoUpAndDown = True
        Me.BLookUpEditXnoDotykProfil.ParentObject = Nothing
        Me.BLookUpEditXnoDotykProfil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDotykProfil.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDotykProfil.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDotykProfil.VypniEditTlacitka = False
        Me.BLookUpEditXnoDotykProfil.VypniGridTlacitko = False
        Me.BLookUpEditXnoDotykProfil.VypniNovy = False
        Me.BLookUpEditXnoDotykProfil.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditTypObrazovky
        '
        Me.BImageComboBoxEditTypObrazovky.EnterIndex = 0
        Me.BImageComboBoxEditTypObrazovky.EnterStop = False
        Me.BImageComboBoxEditTypObrazovky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTypObrazovky, "BImageComboBoxEditTypObrazovky")
        Me.BImageComboBoxEditTypObrazovky.Name = "BImageComboBoxEditTypObrazovky"
        Me.BImageComboBoxEditTypObrazovky.NoUpAndDown = True
        Me.BImageComboBoxEditTypObrazovky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTypObrazovky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTypObrazovky.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditTypFM
        '
        Me.BImageComboBoxEditTypFM.EnterIndex = 0
        Me.BImageComboBoxEditTypFM.EnterStop = False
        Me.BImageComboBoxEditTypFM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTypFM, "BImageComboBoxEditTypFM")
        Me.BImageComboBoxEditTypFM.Name = "BImageComboBoxEditTypFM"
        Me.BImageComboBoxEditTypFM.NoUpAndDown = True
        Me.BImageComboBoxEditTypFM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTypFM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTypFM.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItemTypFM, Me.LayoutControlItemTypObrazovka, Me.SimpleLabelItem1, Me.EmptySpaceItem2, Me.BLayoutControlItemProfil, Me.BLayoutControlItemTypTerminal})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 113)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 187)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemTypFM
        '
        Me.LayoutControlItemTypFM.Control = Me.BImageComboBoxEditTypFM
        Me.LayoutControlItemTypFM.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItemTypFM.Name = "LayoutControlItemTypFM"
        Me.LayoutControlItemTypFM.Size = New System.Drawing.Size(316, 24)
        resources.ApplyResources(Me.LayoutControlItemTypFM, "LayoutControlItemTypFM")
        Me.LayoutControlItemTypFM.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItemTypObrazovka
        '
        Me.LayoutControlItemTypObrazovka.Control = Me.BImageComboBoxEditTypObrazovky
        Me.LayoutControlItemTypObrazovka.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItemTypObrazovka.Name = "LayoutControlItemTypObrazovka"
        Me.LayoutControlItemTypObrazovka.Size = New System.Drawing.Size(316, 24)
        resources.ApplyResources(Me.LayoutControlItemTypObrazovka, "LayoutControlItemTypObrazovka")
        Me.LayoutControlItemTypObrazovka.TextSize = New System.Drawing.Size(128, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(316, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(316, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(184, 113)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemProfil
        '
        Me.BLayoutControlItemProfil.Control = Me.BLookUpEditXnoDotykProfil
        Me.BLayoutControlItemProfil.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItemProfil.Name = "BLayoutControlItemProfil"
        Me.BLayoutControlItemProfil.Size = New System.Drawing.Size(316, 24)
        resources.ApplyResources(Me.BLayoutControlItemProfil, "BLayoutControlItemProfil")
        Me.BLayoutControlItemProfil.TextSize = New System.Drawing.Size(128, 13)
        '
        'BLayoutControlItemTypTerminal
        '
        Me.BLayoutControlItemTypTerminal.Control = Me.BImageComboBoxEditTypTerminal
        Me.BLayoutControlItemTypTerminal.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemTypTerminal.Name = "BLayoutControlItemTypTerminal"
        Me.BLayoutControlItemTypTerminal.Size = New System.Drawing.Size(316, 24)
        resources.ApplyResources(Me.BLayoutControlItemTypTerminal, "BLayoutControlItemTypTerminal")
        Me.BLayoutControlItemTypTerminal.TextSize = New System.Drawing.Size(128, 13)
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
        'parShop
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parShop"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxEditTypTerminal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDotykProfil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypObrazovky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypFM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypFM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypObrazovka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypTerminal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem35 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditTypFM As bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTypFM As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTypObrazovky As bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTypObrazovka As bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoDotykProfil As bLookUpEditXno
    Friend WithEvents BLayoutControlItemProfil As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTypTerminal As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTypTerminal As bLayoutControlItem
End Class

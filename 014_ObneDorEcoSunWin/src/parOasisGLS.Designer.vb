<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parOasisGLS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisGLS))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditPriamoMDB = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckedComboBoxEditStaty = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BButtonEditCestaExe = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemCestaExe = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemStaty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditPriamoMDB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditStaty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditCestaExe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCestaExe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemStaty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditPriamoMDB)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditStaty)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditCestaExe)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1155, 194, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        '
        'BCheckEditPriamoMDB
        '
        Me.BCheckEditPriamoMDB.EnterIndex = 0
        Me.BCheckEditPriamoMDB.EnterStop = False
        Me.BCheckEditPriamoMDB.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriamoMDB, "BCheckEditPriamoMDB")
        Me.BCheckEditPriamoMDB.Name = "BCheckEditPriamoMDB"
        Me.BCheckEditPriamoMDB.Properties.Caption = resources.GetString("BCheckEditPriamoMDB.Properties.Caption")
        Me.BCheckEditPriamoMDB.StyleController = Me.BLayoutControlMain
        '
        'BCheckedComboBoxEditStaty
        '
        Me.BCheckedComboBoxEditStaty.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditStaty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditStaty, "BCheckedComboBoxEditStaty")
        Me.BCheckedComboBoxEditStaty.Name = "BCheckedComboBoxEditStaty"
        Me.BCheckedComboBoxEditStaty.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditStaty.NoUpAndDown = False
        Me.BCheckedComboBoxEditStaty.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditStaty.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditStaty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditStaty.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditStaty.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditStaty.StyleController = Me.BLayoutControlMain
        '
        'BButtonEditCestaExe
        '
        Me.BButtonEditCestaExe.EnterIndex = 0
        Me.BButtonEditCestaExe.EnterStop = False
        Me.BButtonEditCestaExe.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditCestaExe, "BButtonEditCestaExe")
        Me.BButtonEditCestaExe.Name = "BButtonEditCestaExe"
        Me.BButtonEditCestaExe.NoUpAndDown = True
        Me.BButtonEditCestaExe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditCestaExe.StyleController = Me.BLayoutControlMain
        '
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemCestaExe, Me.EmptySpaceItem1, Me.BLayoutControlItemStaty, Me.SimpleLabelItem1, Me.BLayoutControlItem1})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItemCestaExe
        '
        Me.BLayoutControlItemCestaExe.Control = Me.BButtonEditCestaExe
        Me.BLayoutControlItemCestaExe.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemCestaExe.Name = "BLayoutControlItemCestaExe"
        Me.BLayoutControlItemCestaExe.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemCestaExe, "BLayoutControlItemCestaExe")
        Me.BLayoutControlItemCestaExe.TextSize = New System.Drawing.Size(157, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 211)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemStaty
        '
        Me.BLayoutControlItemStaty.Control = Me.BCheckedComboBoxEditStaty
        Me.BLayoutControlItemStaty.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemStaty.Name = "BLayoutControlItemStaty"
        Me.BLayoutControlItemStaty.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemStaty, "BLayoutControlItemStaty")
        Me.BLayoutControlItemStaty.TextSize = New System.Drawing.Size(157, 13)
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
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(157, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditPriamoMDB
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'parOasisGLS
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parOasisGLS"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditPriamoMDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditStaty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditCestaExe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCestaExe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStaty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BButtonEditCestaExe As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemCestaExe As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditStaty As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemStaty As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditPriamoMDB As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class

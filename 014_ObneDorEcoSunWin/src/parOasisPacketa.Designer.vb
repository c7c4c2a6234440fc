<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parOasisPacketa
    Inherits _parEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisPacketa))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditDopravcaId = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPassword = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditUzivatelPreSynchronizaciu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemPacketa = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemDopravcaId = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemUzivatelPreSynchronizaciu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditDopravcaId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUzivatelPreSynchronizaciu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPacketa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDopravcaId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUzivatelPreSynchronizaciu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDopravcaId)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPassword)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUzivatelPreSynchronizaciu)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1155, 194, 250, 350))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        '
        'BTextEditDopravcaId
        '
        Me.BTextEditDopravcaId.EnterIndex = 0
        Me.BTextEditDopravcaId.EnterStop = False
        Me.BTextEditDopravcaId.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDopravcaId, "BTextEditDopravcaId")
        Me.BTextEditDopravcaId.Name = "BTextEditDopravcaId"
        Me.BTextEditDopravcaId.NoUpAndDown = True
        Me.BTextEditDopravcaId.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.BTextEditDopravcaId.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.BTextEditDopravcaId.Properties.MaskSettings.Set("mask", "d")
        Me.BTextEditDopravcaId.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditDopravcaId.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditDopravcaId.ReadOnlyKeepNormalColors = True
        Me.BTextEditDopravcaId.StyleController = Me.BLayoutControlMain
        '
        'BTextEditPassword
        '
        Me.BTextEditPassword.EnterIndex = 0
        Me.BTextEditPassword.EnterStop = False
        Me.BTextEditPassword.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPassword, "BTextEditPassword")
        Me.BTextEditPassword.Name = "BTextEditPassword"
        Me.BTextEditPassword.NoUpAndDown = True
        Me.BTextEditPassword.ReadOnlyKeepNormalColors = True
        Me.BTextEditPassword.StyleController = Me.BLayoutControlMain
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
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.BEmptySpaceItem2, Me.SimpleLabelItemPacketa, Me.BLayoutControlItemDopravcaId, Me.SimpleLabelItem1, Me.EmptySpaceItem1, Me.BLayoutControlItemUzivatelPreSynchronizaciu, Me.SimpleLabelItem2})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditPassword
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(60, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 133)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(500, 167)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPacketa
        '
        Me.SimpleLabelItemPacketa.AllowHotTrack = False
        Me.SimpleLabelItemPacketa.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPacketa.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPacketa.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPacketa.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemPacketa.Name = "SimpleLabelItemPacketa"
        Me.SimpleLabelItemPacketa.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemPacketa, "SimpleLabelItemPacketa")
        Me.SimpleLabelItemPacketa.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPacketa.TextSize = New System.Drawing.Size(69, 13)
        '
        'BLayoutControlItemDopravcaId
        '
        Me.BLayoutControlItemDopravcaId.Control = Me.BTextEditDopravcaId
        Me.BLayoutControlItemDopravcaId.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemDopravcaId.Name = "BLayoutControlItemDopravcaId"
        Me.BLayoutControlItemDopravcaId.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItemDopravcaId, "BLayoutControlItemDopravcaId")
        Me.BLayoutControlItemDopravcaId.TextSize = New System.Drawing.Size(60, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 75)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(138, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemUzivatelPreSynchronizaciu
        '
        Me.BLayoutControlItemUzivatelPreSynchronizaciu.Control = Me.BLookUpEditUzivatelPreSynchronizaciu
        resources.ApplyResources(Me.BLayoutControlItemUzivatelPreSynchronizaciu, "BLayoutControlItemUzivatelPreSynchronizaciu")
        Me.BLayoutControlItemUzivatelPreSynchronizaciu.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItemUzivatelPreSynchronizaciu.Name = "BLayoutControlItemUzivatelPreSynchronizaciu"
        Me.BLayoutControlItemUzivatelPreSynchronizaciu.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemUzivatelPreSynchronizaciu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemUzivatelPreSynchronizaciu.TextSize = New System.Drawing.Size(143, 13)
        Me.BLayoutControlItemUzivatelPreSynchronizaciu.TextToControlDistance = 5
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 116)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(210, 13)
        '
        'parOasisPacketa
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parOasisPacketa"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditDopravcaId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUzivatelPreSynchronizaciu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPacketa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDopravcaId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUzivatelPreSynchronizaciu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    Friend WithEvents SimpleLabelItemPacketa As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTextEditPassword As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditDopravcaId As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemDopravcaId As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditUzivatelPreSynchronizaciu As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemUzivatelPreSynchronizaciu As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
End Class

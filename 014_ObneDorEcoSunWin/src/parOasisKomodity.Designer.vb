<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parOasisKomodity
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisKomodity))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditUplatnitMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcDphPlnenieVystup = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcDphPlnenie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditPredaj = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditHranica = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemHranica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPredaj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemZakladne = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemShop = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditUplatnitMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDphPlnenieVystup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDphPlnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPredaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHranica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHranica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPredaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemShop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditUplatnitMJ)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcDphPlnenieVystup)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcDphPlnenie)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditPredaj)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditHranica)
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(930, 296, 646, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        '
        'BCheckEditUplatnitMJ
        '
        Me.BCheckEditUplatnitMJ.EnterIndex = 0
        Me.BCheckEditUplatnitMJ.EnterStop = False
        Me.BCheckEditUplatnitMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUplatnitMJ, "BCheckEditUplatnitMJ")
        Me.BCheckEditUplatnitMJ.Name = "BCheckEditUplatnitMJ"
        Me.BCheckEditUplatnitMJ.Properties.Caption = resources.GetString("BCheckEditUplatnitMJ.Properties.Caption")
        Me.BCheckEditUplatnitMJ.StyleController = Me.BLayoutControlMain
        '
        'BLookUpEditXpcDphPlnenieVystup
        '
        Me.BLookUpEditXpcDphPlnenieVystup.DajLenPrezeranie = False
        Me.BLookUpEditXpcDphPlnenieVystup.EditValueObject = Nothing
        Me.BLookUpEditXpcDphPlnenieVystup.EnterIndex = 0
        Me.BLookUpEditXpcDphPlnenieVystup.EnterStop = False
        Me.BLookUpEditXpcDphPlnenieVystup.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDphPlnenieVystup, "BLookUpEditXpcDphPlnenieVystup")
        Me.BLookUpEditXpcDphPlnenieVystup.Name = "BLookUpEditXpcDphPlnenieVystup"
        Me.BLookUpEditXpcDphPlnenieVystup.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDphPlnenieVystup.NoUpAndDown = True
        Me.BLookUpEditXpcDphPlnenieVystup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDphPlnenieVystup.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDphPlnenieVystup.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcDphPlnenieVystup.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcDphPlnenie
        '
        Me.BLookUpEditXpcDphPlnenie.DajLenPrezeranie = False
        Me.BLookUpEditXpcDphPlnenie.EditValueObject = Nothing
        Me.BLookUpEditXpcDphPlnenie.EnterIndex = 0
        Me.BLookUpEditXpcDphPlnenie.EnterStop = False
        Me.BLookUpEditXpcDphPlnenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDphPlnenie, "BLookUpEditXpcDphPlnenie")
        Me.BLookUpEditXpcDphPlnenie.Name = "BLookUpEditXpcDphPlnenie"
        Me.BLookUpEditXpcDphPlnenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDphPlnenie.NoUpAndDown = True
        Me.BLookUpEditXpcDphPlnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDphPlnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDphPlnenie.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcDphPlnenie.VypniTriBodkyTlacitka = True
        '
        'BCheckEditPredaj
        '
        Me.BCheckEditPredaj.EnterIndex = 0
        Me.BCheckEditPredaj.EnterStop = False
        Me.BCheckEditPredaj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPredaj, "BCheckEditPredaj")
        Me.BCheckEditPredaj.Name = "BCheckEditPredaj"
        Me.BCheckEditPredaj.Properties.Caption = resources.GetString("BCheckEditPredaj.Properties.Caption")
        Me.BCheckEditPredaj.StyleController = Me.BLayoutControlMain
        '
        'BCalcEditHranica
        '
        Me.BCalcEditHranica.EnterIndex = 0
        Me.BCalcEditHranica.EnterStop = False
        Me.BCalcEditHranica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditHranica, "BCalcEditHranica")
        Me.BCalcEditHranica.Name = "BCalcEditHranica"
        Me.BCalcEditHranica.NemenitDisabledColor = False
        Me.BCalcEditHranica.NezobrazovatKalkulacku = True
        Me.BCalcEditHranica.NezobrazovatNulu = False
        Me.BCalcEditHranica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditHranica.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditHranica.StyleController = Me.BLayoutControlMain
        Me.BCalcEditHranica.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemHranica, Me.BLayoutControlItemPredaj, Me.EmptySpaceItem3, Me.SimpleLabelItemZakladne, Me.SimpleLabelItemShop, Me.BLayoutControlItem2, Me.EmptySpaceItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem3})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 164)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 136)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemHranica
        '
        Me.BLayoutControlItemHranica.Control = Me.BCalcEditHranica
        Me.BLayoutControlItemHranica.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemHranica.Name = "BLayoutControlItemHranica"
        Me.BLayoutControlItemHranica.Size = New System.Drawing.Size(373, 24)
        resources.ApplyResources(Me.BLayoutControlItemHranica, "BLayoutControlItemHranica")
        Me.BLayoutControlItemHranica.TextSize = New System.Drawing.Size(301, 13)
        '
        'BLayoutControlItemPredaj
        '
        Me.BLayoutControlItemPredaj.Control = Me.BCheckEditPredaj
        Me.BLayoutControlItemPredaj.Location = New System.Drawing.Point(0, 140)
        Me.BLayoutControlItemPredaj.Name = "BLayoutControlItemPredaj"
        Me.BLayoutControlItemPredaj.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItemPredaj.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPredaj.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 113)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(373, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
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
        'SimpleLabelItemShop
        '
        Me.SimpleLabelItemShop.AllowHotTrack = False
        Me.SimpleLabelItemShop.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemShop.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemShop.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemShop.Location = New System.Drawing.Point(0, 123)
        Me.SimpleLabelItemShop.Name = "SimpleLabelItemShop"
        Me.SimpleLabelItemShop.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemShop, "SimpleLabelItemShop")
        Me.SimpleLabelItemShop.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemShop.TextSize = New System.Drawing.Size(30, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditXpcDphPlnenie
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(373, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(301, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(373, 17)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(127, 106)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXpcDphPlnenieVystup
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(373, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(301, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditUplatnitMJ
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(373, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'parOasisKomodity
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "parOasisKomodity"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditUplatnitMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDphPlnenieVystup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDphPlnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPredaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHranica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHranica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPredaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemShop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPredaj As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCalcEditHranica As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemHranica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPredaj As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemZakladne As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemShop As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditXpcDphPlnenie As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXpcDphPlnenieVystup As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditUplatnitMJ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Fenrevel

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditShopZasuvka
    Inherits _frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditShopZasuvka))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditVydaj = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijem = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpDpohz = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditPozn = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrijem = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVydaj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditVydaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpDpohz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPozn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrijem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVydaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(448, 42)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydaj)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijem)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpDpohz)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPozn)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1086, 264, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditVydaj
        '
        Me.BCalcEditVydaj.EnterIndex = 0
        Me.BCalcEditVydaj.EnterStop = False
        Me.BCalcEditVydaj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVydaj, "BCalcEditVydaj")
        Me.BCalcEditVydaj.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVydaj.Name = "BCalcEditVydaj"
        Me.BCalcEditVydaj.NemenitDisabledColor = False
        Me.BCalcEditVydaj.NezobrazovatKalkulacku = True
        Me.BCalcEditVydaj.NezobrazovatNulu = False
        Me.BCalcEditVydaj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditVydaj.Properties.Buttons1"), CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BCalcEditVydaj.Properties.Buttons6"), resources.GetObject("BCalcEditVydaj.Properties.Buttons7"), CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditVydaj.Properties.Mask.EditMask = resources.GetString("BCalcEditVydaj.Properties.Mask.EditMask")
        Me.BCalcEditVydaj.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditVydaj.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditVydaj.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydaj.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijem
        '
        Me.BCalcEditPrijem.EnterIndex = 0
        Me.BCalcEditPrijem.EnterStop = False
        Me.BCalcEditPrijem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrijem, "BCalcEditPrijem")
        Me.BCalcEditPrijem.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijem.Name = "BCalcEditPrijem"
        Me.BCalcEditPrijem.NemenitDisabledColor = False
        Me.BCalcEditPrijem.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijem.NezobrazovatNulu = False
        Me.BCalcEditPrijem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditPrijem.Properties.Buttons1"), CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons5"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BCalcEditPrijem.Properties.Buttons6"), resources.GetObject("BCalcEditPrijem.Properties.Buttons7"), CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditPrijem.Properties.Mask.EditMask = resources.GetString("BCalcEditPrijem.Properties.Mask.EditMask")
        Me.BCalcEditPrijem.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditPrijem.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditPrijem.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpDpohz
        '
        Me.BLookUpDpohz.EnterIndex = 0
        Me.BLookUpDpohz.EnterMoveNextControl = True
        Me.BLookUpDpohz.EnterStop = False
        Me.BLookUpDpohz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpDpohz, "BLookUpDpohz")
        Me.BLookUpDpohz.MenuManager = Me.BarManagerEdit
        Me.BLookUpDpohz.Name = "BLookUpDpohz"
        Me.BLookUpDpohz.NoUpAndDown = True
        Me.BLookUpDpohz.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpDpohz.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpDpohz.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpDpohz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpDpohz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpDpohz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpDpohz.Properties.NullText = resources.GetString("BLookUpDpohz.Properties.NullText")
        Me.BLookUpDpohz.StyleController = Me.BLayoutControl1
        '
        'BTextEditPozn
        '
        Me.BTextEditPozn.EnterIndex = 0
        Me.BTextEditPozn.EnterMoveNextControl = True
        Me.BTextEditPozn.EnterStop = False
        Me.BTextEditPozn.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPozn, "BTextEditPozn")
        Me.BTextEditPozn.MenuManager = Me.BarManagerEdit
        Me.BTextEditPozn.Name = "BTextEditPozn"
        Me.BTextEditPozn.NoUpAndDown = True
        Me.BTextEditPozn.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPozn.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPozn.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPozn.ReadOnlyKeepNormalColors = True
        Me.BTextEditPozn.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItemPrijem, Me.LayoutControlItemVydaj, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(440, 147)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(420, 55)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditPozn
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(420, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpDpohz
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItemPrijem
        '
        Me.LayoutControlItemPrijem.Control = Me.BCalcEditPrijem
        Me.LayoutControlItemPrijem.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemPrijem.Name = "LayoutControlItemPrijem"
        Me.LayoutControlItemPrijem.Size = New System.Drawing.Size(210, 24)
        resources.ApplyResources(Me.LayoutControlItemPrijem, "LayoutControlItemPrijem")
        Me.LayoutControlItemPrijem.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItemVydaj
        '
        Me.LayoutControlItemVydaj.Control = Me.BCalcEditVydaj
        Me.LayoutControlItemVydaj.Location = New System.Drawing.Point(210, 24)
        Me.LayoutControlItemVydaj.Name = "LayoutControlItemVydaj"
        Me.LayoutControlItemVydaj.Size = New System.Drawing.Size(210, 24)
        resources.ApplyResources(Me.LayoutControlItemVydaj, "LayoutControlItemVydaj")
        Me.LayoutControlItemVydaj.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(210, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(210, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditShopZasuvka
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditShopZasuvka"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditVydaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpDpohz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPozn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrijem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVydaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditPozn As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents barDockControlTop As BarDockControl
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BLookUpDpohz As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BCalcEditVydaj As bCalcEdit
    Friend WithEvents BCalcEditPrijem As bCalcEdit
    Friend WithEvents LayoutControlItemPrijem As bLayoutControlItem
    Friend WithEvents LayoutControlItemVydaj As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
End Class
End Namespace

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSkladovaPozicia
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSkladovaPozicia))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BTextEditRegal = New Fw.Win.bTextEdit()
        Me.BTextEditNazov = New Fw.Win.bTextEdit()
        Me.BTextEditBudova = New Fw.Win.bTextEdit()
        Me.BTextEditPolica = New Fw.Win.bTextEdit()
        Me.BTextEditPole = New Fw.Win.bTextEdit()
        Me.BTextEditPopis = New Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemRegal = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPole = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPopis = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemBudova = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPolica = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.BLookUpEditSklad = New Fw.Win.bLookUpEdit()
        Me.BLayoutControlItemSklad = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditRegal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBudova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPolica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRegal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPole, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemBudova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPolica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRegal)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditBudova)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPolica)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPole)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(829, 360, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditRegal
        '
        Me.BTextEditRegal.EnterIndex = 0
        Me.BTextEditRegal.EnterMoveNextControl = True
        Me.BTextEditRegal.EnterStop = False
        Me.BTextEditRegal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRegal, "BTextEditRegal")
        Me.BTextEditRegal.Name = "BTextEditRegal"
        Me.BTextEditRegal.NoUpAndDown = True
        Me.BTextEditRegal.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditRegal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRegal.ReadOnlyKeepNormalColors = True
        Me.BTextEditRegal.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditBudova
        '
        Me.BTextEditBudova.EnterIndex = 0
        Me.BTextEditBudova.EnterMoveNextControl = True
        Me.BTextEditBudova.EnterStop = False
        Me.BTextEditBudova.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditBudova, "BTextEditBudova")
        Me.BTextEditBudova.MenuManager = Me.BarManagerEdit
        Me.BTextEditBudova.Name = "BTextEditBudova"
        Me.BTextEditBudova.NoUpAndDown = True
        Me.BTextEditBudova.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditBudova.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditBudova.ReadOnlyKeepNormalColors = True
        Me.BTextEditBudova.StyleController = Me.BLayoutControl1
        '
        'BTextEditPolica
        '
        Me.BTextEditPolica.EnterIndex = 0
        Me.BTextEditPolica.EnterMoveNextControl = True
        Me.BTextEditPolica.EnterStop = False
        Me.BTextEditPolica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPolica, "BTextEditPolica")
        Me.BTextEditPolica.Name = "BTextEditPolica"
        Me.BTextEditPolica.NoUpAndDown = True
        Me.BTextEditPolica.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPolica.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPolica.ReadOnlyKeepNormalColors = True
        Me.BTextEditPolica.StyleController = Me.BLayoutControl1
        '
        'BTextEditPole
        '
        Me.BTextEditPole.EnterIndex = 0
        Me.BTextEditPole.EnterMoveNextControl = True
        Me.BTextEditPole.EnterStop = False
        Me.BTextEditPole.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPole, "BTextEditPole")
        Me.BTextEditPole.Name = "BTextEditPole"
        Me.BTextEditPole.NoUpAndDown = True
        Me.BTextEditPole.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPole.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPole.ReadOnlyKeepNormalColors = True
        Me.BTextEditPole.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemRegal, Me.BLayoutControlItemPole, Me.BLayoutControlItemPopis, Me.LayoutControlItem2, Me.LayoutControlItemBudova, Me.BLayoutControlItemPolica, Me.BEmptySpaceItem1, Me.BLayoutControlItemSklad, Me.EmptySpaceItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(484, 158)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemRegal
        '
        Me.LayoutControlItemRegal.Control = Me.BTextEditRegal
        resources.ApplyResources(Me.LayoutControlItemRegal, "LayoutControlItemRegal")
        Me.LayoutControlItemRegal.Location = New System.Drawing.Point(240, 48)
        Me.LayoutControlItemRegal.Name = "LayoutControlItemRegal"
        Me.LayoutControlItemRegal.Size = New System.Drawing.Size(224, 24)
        Me.LayoutControlItemRegal.TextSize = New System.Drawing.Size(36, 13)
        '
        'BLayoutControlItemPole
        '
        Me.BLayoutControlItemPole.Control = Me.BTextEditPole
        resources.ApplyResources(Me.BLayoutControlItemPole, "BLayoutControlItemPole")
        Me.BLayoutControlItemPole.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemPole.Name = "BLayoutControlItemPole"
        Me.BLayoutControlItemPole.Size = New System.Drawing.Size(230, 24)
        Me.BLayoutControlItemPole.TextSize = New System.Drawing.Size(36, 13)
        '
        'BLayoutControlItemPopis
        '
        Me.BLayoutControlItemPopis.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.BLayoutControlItemPopis, "BLayoutControlItemPopis")
        Me.BLayoutControlItemPopis.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemPopis.Name = "BLayoutControlItemPopis"
        Me.BLayoutControlItemPopis.Size = New System.Drawing.Size(464, 24)
        Me.BLayoutControlItemPopis.TextSize = New System.Drawing.Size(36, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(464, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(36, 13)
        '
        'LayoutControlItemBudova
        '
        Me.LayoutControlItemBudova.Control = Me.BTextEditBudova
        resources.ApplyResources(Me.LayoutControlItemBudova, "LayoutControlItemBudova")
        Me.LayoutControlItemBudova.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemBudova.Name = "LayoutControlItemBudova"
        Me.LayoutControlItemBudova.Size = New System.Drawing.Size(230, 24)
        Me.LayoutControlItemBudova.TextSize = New System.Drawing.Size(36, 13)
        '
        'BLayoutControlItemPolica
        '
        Me.BLayoutControlItemPolica.Control = Me.BTextEditPolica
        resources.ApplyResources(Me.BLayoutControlItemPolica, "BLayoutControlItemPolica")
        Me.BLayoutControlItemPolica.Location = New System.Drawing.Point(240, 72)
        Me.BLayoutControlItemPolica.Name = "BLayoutControlItemPolica"
        Me.BLayoutControlItemPolica.Size = New System.Drawing.Size(224, 24)
        Me.BLayoutControlItemPolica.TextSize = New System.Drawing.Size(36, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(230, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(240, 24)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(224, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditRegal
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'BLookUpEditSklad
        '
        Me.BLookUpEditSklad.DajLenPrezeranie = False
        Me.BLookUpEditSklad.EditValueObject = Nothing
        Me.BLookUpEditSklad.EnterIndex = 0
        Me.BLookUpEditSklad.EnterStop = False
        Me.BLookUpEditSklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSklad, "BLookUpEditSklad")
        Me.BLookUpEditSklad.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditSklad.Name = "BLookUpEditSklad"
        Me.BLookUpEditSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSklad.NoUpAndDown = True
        Me.BLookUpEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSklad.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItemSklad
        '
        Me.BLayoutControlItemSklad.Control = Me.BLookUpEditSklad
        Me.BLayoutControlItemSklad.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemSklad.Name = "BLayoutControlItemSklad"
        Me.BLayoutControlItemSklad.Size = New System.Drawing.Size(230, 24)
        resources.ApplyResources(Me.BLayoutControlItemSklad, "BLayoutControlItemSklad")
        Me.BLayoutControlItemSklad.TextSize = New System.Drawing.Size(36, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(464, 18)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditSkladovaPozicia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSkladovaPozicia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditRegal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBudova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPolica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRegal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPole, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemBudova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPolica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents BTextEditBudova As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemBudova As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditRegal As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemRegal As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditPolica As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPole As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemPolica As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPole As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPopis As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditSklad As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemSklad As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class

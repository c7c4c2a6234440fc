<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditWfsOsobaOrganizacia
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditWfsOsobaOrganizacia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNeplatny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditLinqPost = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pBSearchLookUpEditOsoba = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditOrganizacia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditExtCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNeplatny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqPost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBSearchLookUpEditOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeplatny)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqPost)
        Me.BLayoutControl1.Controls.Add(Me.pBSearchLookUpEditOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditExtCislo)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(146, 390, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditNeplatny
        '
        Me.BCheckEditNeplatny.EnterIndex = 0
        Me.BCheckEditNeplatny.EnterStop = False
        Me.BCheckEditNeplatny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeplatny, "BCheckEditNeplatny")
        Me.BCheckEditNeplatny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeplatny.Name = "BCheckEditNeplatny"
        Me.BCheckEditNeplatny.Properties.Appearance.Font = CType(resources.GetObject("BCheckEditNeplatny.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCheckEditNeplatny.Properties.Appearance.ForeColor = CType(resources.GetObject("BCheckEditNeplatny.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.BCheckEditNeplatny.Properties.Appearance.Options.UseFont = True
        Me.BCheckEditNeplatny.Properties.Appearance.Options.UseForeColor = True
        Me.BCheckEditNeplatny.Properties.Caption = resources.GetString("BCheckEditNeplatny.Properties.Caption")
        Me.BCheckEditNeplatny.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditLinqPost
        '
        Me.BSearchLookUpEditLinqPost.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqPost.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqPost.DetailMember = Nothing
        Me.BSearchLookUpEditLinqPost.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqPost.EnterIndex = 10
        Me.BSearchLookUpEditLinqPost.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqPost.EnterStop = True
        Me.BSearchLookUpEditLinqPost.Funkcie = Nothing
        Me.BSearchLookUpEditLinqPost.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqPost.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqPost, "BSearchLookUpEditLinqPost")
        Me.BSearchLookUpEditLinqPost.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqPost.Name = "BSearchLookUpEditLinqPost"
        Me.BSearchLookUpEditLinqPost.NoUpAndDown = True
        Me.BSearchLookUpEditLinqPost.OknoZVonka = False
        Me.BSearchLookUpEditLinqPost.ParentObject = Nothing
        Me.BSearchLookUpEditLinqPost.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqPost.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditLinqPost.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditLinqPost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqPost.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqPost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqPost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqPost.Properties.NullText = resources.GetString("BSearchLookUpEditLinqPost.Properties.NullText")
        Me.BSearchLookUpEditLinqPost.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditLinqPost.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqPost.View = Nothing
        Me.BSearchLookUpEditLinqPost.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqPost.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqPost.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'pBSearchLookUpEditOsoba
        '
        Me.pBSearchLookUpEditOsoba.CriteriaIgnorovat = False
        Me.pBSearchLookUpEditOsoba.DajLenPrezeranie = False
        Me.pBSearchLookUpEditOsoba.DetailMember = Nothing
        Me.pBSearchLookUpEditOsoba.EditValueObject = Nothing
        Me.pBSearchLookUpEditOsoba.EnterIndex = 10
        Me.pBSearchLookUpEditOsoba.EnterMoveNextControl = True
        Me.pBSearchLookUpEditOsoba.EnterStop = True
        Me.pBSearchLookUpEditOsoba.Funkcie = Nothing
        Me.pBSearchLookUpEditOsoba.HodnotaAutomatickyPamatat = False
        Me.pBSearchLookUpEditOsoba.LinqIFSource = Nothing
        resources.ApplyResources(Me.pBSearchLookUpEditOsoba, "pBSearchLookUpEditOsoba")
        Me.pBSearchLookUpEditOsoba.MenuManager = Me.BarManagerEdit
        Me.pBSearchLookUpEditOsoba.Name = "pBSearchLookUpEditOsoba"
        Me.pBSearchLookUpEditOsoba.NoUpAndDown = True
        Me.pBSearchLookUpEditOsoba.OknoZVonka = False
        Me.pBSearchLookUpEditOsoba.ParentObject = Nothing
        Me.pBSearchLookUpEditOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.pBSearchLookUpEditOsoba.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("pBSearchLookUpEditOsoba.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.pBSearchLookUpEditOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.pBSearchLookUpEditOsoba.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.pBSearchLookUpEditOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("pBSearchLookUpEditOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.pBSearchLookUpEditOsoba.Properties.NullText = resources.GetString("pBSearchLookUpEditOsoba.Properties.NullText")
        Me.pBSearchLookUpEditOsoba.Properties.PopupView = Me.GridView5
        Me.pBSearchLookUpEditOsoba.StyleController = Me.BLayoutControl1
        Me.pBSearchLookUpEditOsoba.View = Nothing
        Me.pBSearchLookUpEditOsoba.VypniEditTlacitka = False
        Me.pBSearchLookUpEditOsoba.VypniTriBodkyTlacitka = False
        Me.pBSearchLookUpEditOsoba.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BTextEditOrganizacia
        '
        Me.BTextEditOrganizacia.EnterIndex = 0
        Me.BTextEditOrganizacia.EnterMoveNextControl = True
        Me.BTextEditOrganizacia.EnterStop = False
        Me.BTextEditOrganizacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOrganizacia, "BTextEditOrganizacia")
        Me.BTextEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BTextEditOrganizacia.Name = "BTextEditOrganizacia"
        Me.BTextEditOrganizacia.NoUpAndDown = True
        Me.BTextEditOrganizacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditOrganizacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOrganizacia.Properties.ReadOnly = True
        Me.BTextEditOrganizacia.ReadOnlyKeepNormalColors = True
        Me.BTextEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BTextEditOrganizacia.TabStop = False
        '
        'BTextEditExtCislo
        '
        Me.BTextEditExtCislo.EnterIndex = 0
        Me.BTextEditExtCislo.EnterMoveNextControl = True
        Me.BTextEditExtCislo.EnterStop = False
        Me.BTextEditExtCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditExtCislo, "BTextEditExtCislo")
        Me.BTextEditExtCislo.Name = "BTextEditExtCislo"
        Me.BTextEditExtCislo.NoUpAndDown = True
        Me.BTextEditExtCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditExtCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditExtCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditExtCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditExtCislo.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(234, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem2, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(470, 116)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditOrganizacia
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(450, 24)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSearchLookUpEditLinqPost
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(450, 24)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.pBSearchLookUpEditOsoba
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(450, 25)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNeplatny
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(450, 23)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'EditWfsOsobaOrganizacia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditWfsOsobaOrganizacia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNeplatny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqPost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBSearchLookUpEditOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditExtCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditOrganizacia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqPost As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pBSearchLookUpEditOsoba As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNeplatny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

End Class

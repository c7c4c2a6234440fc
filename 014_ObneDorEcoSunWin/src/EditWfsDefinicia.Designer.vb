<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditWfsDefinicia
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditWfsDefinicia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNeplatna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditGlobalnaDefinicia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditNadSumu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditTyp = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.pBSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageKroky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySchvaluje = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySuma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BarButtonItemDiagram = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNeplatna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGlobalnaDefinicia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNadSumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySchvaluje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySuma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BarManagerEdit
        '
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemDiagram, Me.BarButtonItem1})
        Me.BarManagerEdit.MaxItemId = 21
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDiagram), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1)})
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeplatna)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGlobalnaDefinicia)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNadSumu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTyp)
        Me.BLayoutControl1.Controls.Add(Me.pBSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(146, 390, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditNeplatna
        '
        Me.BCheckEditNeplatna.EnterIndex = CType(0, Long)
        Me.BCheckEditNeplatna.EnterStop = False
        Me.BCheckEditNeplatna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeplatna, "BCheckEditNeplatna")
        Me.BCheckEditNeplatna.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeplatna.Name = "BCheckEditNeplatna"
        Me.BCheckEditNeplatna.Properties.Caption = resources.GetString("BCheckEditNeplatna.Properties.Caption")
        Me.BCheckEditNeplatna.StyleController = Me.BLayoutControl1
        '
        'BCheckEditGlobalnaDefinicia
        '
        Me.BCheckEditGlobalnaDefinicia.EnterIndex = CType(0, Long)
        Me.BCheckEditGlobalnaDefinicia.EnterStop = False
        Me.BCheckEditGlobalnaDefinicia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGlobalnaDefinicia, "BCheckEditGlobalnaDefinicia")
        Me.BCheckEditGlobalnaDefinicia.MenuManager = Me.BarManagerEdit
        Me.BCheckEditGlobalnaDefinicia.Name = "BCheckEditGlobalnaDefinicia"
        Me.BCheckEditGlobalnaDefinicia.Properties.Caption = resources.GetString("BCheckEditGlobalnaDefinicia.Properties.Caption")
        Me.BCheckEditGlobalnaDefinicia.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = CType(0, Long)
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Image = My.Resources.Resources.forcetesting_16x16
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'BCalcEditNadSumu
        '
        Me.BCalcEditNadSumu.EnterIndex = CType(0, Long)
        Me.BCalcEditNadSumu.EnterStop = False
        Me.BCalcEditNadSumu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNadSumu, "BCalcEditNadSumu")
        Me.BCalcEditNadSumu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNadSumu.Name = "BCalcEditNadSumu"
        Me.BCalcEditNadSumu.NemenitDisabledColor = False
        Me.BCalcEditNadSumu.NezobrazovatKalkulacku = True
        Me.BCalcEditNadSumu.NezobrazovatNulu = False
        Me.BCalcEditNadSumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNadSumu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNadSumu.StyleController = Me.BLayoutControl1
        Me.BCalcEditNadSumu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditTyp
        '
        Me.BLookUpEditTyp.DajLenPrezeranie = False
        Me.BLookUpEditTyp.DetailMember = Nothing
        Me.BLookUpEditTyp.EditValueObject = Nothing
        Me.BLookUpEditTyp.EnterIndex = CType(0, Long)
        Me.BLookUpEditTyp.EnterStop = False
        Me.BLookUpEditTyp.Funkcie = Nothing
        Me.BLookUpEditTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTyp, "BLookUpEditTyp")
        Me.BLookUpEditTyp.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTyp.Name = "BLookUpEditTyp"
        Me.BLookUpEditTyp.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTyp.NoUpAndDown = True
        Me.BLookUpEditTyp.ParentObject = Nothing
        Me.BLookUpEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTyp.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTyp.VypniEditTlacitka = False
        Me.BLookUpEditTyp.VypniGridTlacitko = False
        Me.BLookUpEditTyp.VypniNovy = False
        Me.BLookUpEditTyp.VypniTriBodkyTlacitka = False
        '
        'pBSearchLookUpEditOrganizacia
        '
        Me.pBSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.pBSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.pBSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.pBSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.pBSearchLookUpEditOrganizacia.EnterIndex = CType(10, Long)
        Me.pBSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.pBSearchLookUpEditOrganizacia.EnterStop = True
        Me.pBSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.pBSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.pBSearchLookUpEditOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.pBSearchLookUpEditOrganizacia, "pBSearchLookUpEditOrganizacia")
        Me.pBSearchLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.pBSearchLookUpEditOrganizacia.Name = "pBSearchLookUpEditOrganizacia"
        Me.pBSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.pBSearchLookUpEditOrganizacia.OknoZVonka = False
        Me.pBSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.pBSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.pBSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.pBSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.pBSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.pBSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("pBSearchLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.pBSearchLookUpEditOrganizacia.Properties.NullText = resources.GetString("pBSearchLookUpEditOrganizacia.Properties.NullText")
        Me.pBSearchLookUpEditOrganizacia.Properties.PopupView = Me.GridView5
        Me.pBSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.pBSearchLookUpEditOrganizacia.View = Nothing
        Me.pBSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.pBSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.pBSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageKroky
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageKroky})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageKroky
        '
        Me.BXtraTabPageKroky.Name = "BXtraTabPageKroky"
        Me.BXtraTabPageKroky.PageVisibleByUser = True
        Me.BXtraTabPageKroky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageKroky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageKroky, "BXtraTabPageKroky")
        Me.BXtraTabPageKroky.Visibility = True
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = CType(0, Long)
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
        'LayoutControlItem4
        '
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.laySchvaluje, Me.LayoutControlItem6, Me.laySuma, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem1, Me.LayoutControlItem2, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(493, 393)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(473, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BXtraTabControl1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 98)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(473, 275)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'laySchvaluje
        '
        Me.laySchvaluje.Control = Me.pBSearchLookUpEditOrganizacia
        Me.laySchvaluje.Location = New System.Drawing.Point(0, 48)
        Me.laySchvaluje.Name = "laySchvaluje"
        Me.laySchvaluje.Size = New System.Drawing.Size(473, 24)
        resources.ApplyResources(Me.laySchvaluje, "laySchvaluje")
        Me.laySchvaluje.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditTyp
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(289, 24)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(48, 13)
        '
        'laySuma
        '
        Me.laySuma.Control = Me.BCalcEditNadSumu
        Me.laySuma.Location = New System.Drawing.Point(299, 24)
        Me.laySuma.Name = "laySuma"
        Me.laySuma.Size = New System.Drawing.Size(174, 24)
        resources.ApplyResources(Me.laySuma, "laySuma")
        Me.laySuma.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButton2
        Me.LayoutControlItem3.Location = New System.Drawing.Point(305, 72)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(168, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(295, 72)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(289, 24)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditGlobalnaDefinicia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(110, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditNeplatna
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(120, 72)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(175, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(110, 72)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 26)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BarButtonItemDiagram
        '
        resources.ApplyResources(Me.BarButtonItemDiagram, "BarButtonItemDiagram")
        Me.BarButtonItemDiagram.Id = 19
        Me.BarButtonItemDiagram.ImageOptions.Image = My.Resources.Resources.documentmap_16x16
        Me.BarButtonItemDiagram.Name = "BarButtonItemDiagram"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 20
        Me.BarButtonItem1.ImageOptions.Image = My.Resources.Resources.forcetesting_16x16
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'EditWfsDefinicia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditWfsDefinicia.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditWfsDefinicia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNeplatna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGlobalnaDefinicia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNadSumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySchvaluje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySuma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageKroky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents pBSearchLookUpEditOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents laySchvaluje As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTyp As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNadSumu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents laySuma As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BarButtonItemDiagram As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BCheckEditGlobalnaDefinicia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNeplatna As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class

Partial Class EditNavrhZmluvy
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(EditNavrhZmluvy))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEdit4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckedComboBoxEditXpc1 = New ObneDor.Fw.Win.bCheckedComboBoxEditXpc()
        Me.BLookUpEditXpcZodpovednyOD = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXnoAdresaDorucenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoTyp = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCasOdozvy = New ObneDor.Fw.Win.bTextEdit()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePredmety = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageKontakty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BImageComboBoxEditFaktObdobie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditDobaSplatnosti = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditPlatnaDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPlatnaOD = New ObneDor.Fw.Win.bDateEdit()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditVlBankovyUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditCasOpravy = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDobaPlatnosti = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditZastupenyDod = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditZastupenyOd = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.Text1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Text2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Text3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Text4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutVlBankovyUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPlatnaOD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2PlatnaDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDobaPlatnosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemCasOpravy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemFaktObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCasOdozvy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemDobaSplatnosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemAdresaDorucenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZodpovednyOdb = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEdit5 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEdit6 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEdit7 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEdit8 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEdit9 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditXpc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZodpovednyOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoAdresaDorucenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCasOdozvy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BImageComboBoxEditFaktObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDobaSplatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnaDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnaDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnaOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnaOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVlBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCasOpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDobaPlatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZastupenyDod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZastupenyOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutVlBankovyUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPlatnaOD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2PlatnaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDobaPlatnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCasOpravy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFaktObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCasOdozvy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDobaSplatnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresaDorucenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZodpovednyOdb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 457)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(649, 44)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BTextEdit9)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEdit8)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEdit7)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEdit6)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEdit5)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEdit4)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEdit3)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEdit2)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditXpc1)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcZodpovednyOD)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXnoAdresaDorucenia)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditXnoTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCasOdozvy)
        Me.BLayoutControlMain.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditFaktObdobie)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditDobaSplatnosti)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditPlatnaDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditPlatnaOD)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditVlBankovyUcet)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCasOpravy)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDobaPlatnosti)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditZastupenyDod)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditZastupenyOd)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Text1, Me.Text2, Me.Text3, Me.Text4, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7})
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(787, 205, 379, 350))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(649, 433)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BTextEdit4
        '
        Me.BTextEdit4.EnterIndex = 0
        Me.BTextEdit4.EnterStop = False
        Me.BTextEdit4.HodnotaAutomatickyPamatat = False
        Me.BTextEdit4.Location = New System.Drawing.Point(97, 239)
        Me.BTextEdit4.MenuManager = Me.BarManagerEdit
        Me.BTextEdit4.Name = "BTextEdit4"
        Me.BTextEdit4.NoUpAndDown = True
        Me.BTextEdit4.ReadOnlyKeepNormalColors = True
        Me.BTextEdit4.Size = New System.Drawing.Size(540, 20)
        Me.BTextEdit4.StyleController = Me.BLayoutControlMain
        Me.BTextEdit4.TabIndex = 169
        '
        'BTextEdit3
        '
        Me.BTextEdit3.EnterIndex = 0
        Me.BTextEdit3.EnterStop = False
        Me.BTextEdit3.HodnotaAutomatickyPamatat = False
        Me.BTextEdit3.Location = New System.Drawing.Point(97, 239)
        Me.BTextEdit3.MenuManager = Me.BarManagerEdit
        Me.BTextEdit3.Name = "BTextEdit3"
        Me.BTextEdit3.NoUpAndDown = True
        Me.BTextEdit3.ReadOnlyKeepNormalColors = True
        Me.BTextEdit3.Size = New System.Drawing.Size(540, 20)
        Me.BTextEdit3.StyleController = Me.BLayoutControlMain
        Me.BTextEdit3.TabIndex = 168
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterIndex = 0
        Me.BTextEdit2.EnterStop = False
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        Me.BTextEdit2.Location = New System.Drawing.Point(97, 239)
        Me.BTextEdit2.MenuManager = Me.BarManagerEdit
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.ReadOnlyKeepNormalColors = True
        Me.BTextEdit2.Size = New System.Drawing.Size(540, 20)
        Me.BTextEdit2.StyleController = Me.BLayoutControlMain
        Me.BTextEdit2.TabIndex = 167
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        Me.BTextEdit1.Location = New System.Drawing.Point(97, 239)
        Me.BTextEdit1.MenuManager = Me.BarManagerEdit
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.Size = New System.Drawing.Size(540, 20)
        Me.BTextEdit1.StyleController = Me.BLayoutControlMain
        Me.BTextEdit1.TabIndex = 166
        '
        'BCheckedComboBoxEditXpc1
        '
        Me.BCheckedComboBoxEditXpc1.DajLenPrezeranie = False
        Me.BCheckedComboBoxEditXpc1.EditValueObject = Nothing
        Me.BCheckedComboBoxEditXpc1.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditXpc1.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditXpc1.Location = New System.Drawing.Point(408, 191)
        Me.BCheckedComboBoxEditXpc1.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditXpc1.Name = "BCheckedComboBoxEditXpc1"
        Me.BCheckedComboBoxEditXpc1.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditXpc1.NoUpAndDown = False
        Me.BCheckedComboBoxEditXpc1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditXpc1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditXpc1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditXpc1.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditXpc1.Size = New System.Drawing.Size(229, 20)
        Me.BCheckedComboBoxEditXpc1.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditXpc1.TabIndex = 165
        Me.BCheckedComboBoxEditXpc1.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcZodpovednyOD
        '
        Me.BLookUpEditXpcZodpovednyOD.DajLenPrezeranie = False
        Me.BLookUpEditXpcZodpovednyOD.EditValueObject = Nothing
        Me.BLookUpEditXpcZodpovednyOD.EnterIndex = 0
        Me.BLookUpEditXpcZodpovednyOD.EnterStop = False
        Me.BLookUpEditXpcZodpovednyOD.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcZodpovednyOD.Location = New System.Drawing.Point(388, 143)
        Me.BLookUpEditXpcZodpovednyOD.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcZodpovednyOD.Name = "BLookUpEditXpcZodpovednyOD"
        Me.BLookUpEditXpcZodpovednyOD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcZodpovednyOD.NoUpAndDown = True
        Me.BLookUpEditXpcZodpovednyOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcZodpovednyOD.Size = New System.Drawing.Size(249, 20)
        Me.BLookUpEditXpcZodpovednyOD.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcZodpovednyOD.TabIndex = 164
        Me.BLookUpEditXpcZodpovednyOD.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoAdresaDorucenia
        '
        Me.BLookUpEditXnoAdresaDorucenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoAdresaDorucenia.DetailMember = Nothing
        Me.BLookUpEditXnoAdresaDorucenia.EditValueObject = Nothing
        Me.BLookUpEditXnoAdresaDorucenia.EnterIndex = 0
        Me.BLookUpEditXnoAdresaDorucenia.EnterStop = False
        Me.BLookUpEditXnoAdresaDorucenia.Funkcie = Nothing
        Me.BLookUpEditXnoAdresaDorucenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoAdresaDorucenia.Location = New System.Drawing.Point(97, 167)
        Me.BLookUpEditXnoAdresaDorucenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoAdresaDorucenia.Name = "BLookUpEditXnoAdresaDorucenia"
        Me.BLookUpEditXnoAdresaDorucenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoAdresaDorucenia.NoUpAndDown = True
        Me.BLookUpEditXnoAdresaDorucenia.ParentObject = Nothing
        Me.BLookUpEditXnoAdresaDorucenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoAdresaDorucenia.Size = New System.Drawing.Size(192, 20)
        Me.BLookUpEditXnoAdresaDorucenia.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXnoAdresaDorucenia.TabIndex = 163
        Me.BLookUpEditXnoAdresaDorucenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoAdresaDorucenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoAdresaDorucenia.VypniNovy = False
        Me.BLookUpEditXnoAdresaDorucenia.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoTyp
        '
        Me.BGridLookUpEditXnoTyp.DetailMember = Nothing
        Me.BGridLookUpEditXnoTyp.EditValueObject = Nothing
        Me.BGridLookUpEditXnoTyp.EnterIndex = 0
        Me.BGridLookUpEditXnoTyp.EnterStop = False
        Me.BGridLookUpEditXnoTyp.Funkcie = Nothing
        Me.BGridLookUpEditXnoTyp.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoTyp.Location = New System.Drawing.Point(97, 36)
        Me.BGridLookUpEditXnoTyp.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoTyp.Name = "BGridLookUpEditXnoTyp"
        Me.BGridLookUpEditXnoTyp.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoTyp.NoUpAndDown = False
        Me.BGridLookUpEditXnoTyp.ParentObject = Nothing
        Me.BGridLookUpEditXnoTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoTyp.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoTyp.Size = New System.Drawing.Size(193, 20)
        Me.BGridLookUpEditXnoTyp.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditXnoTyp.TabIndex = 160
        Me.BGridLookUpEditXnoTyp.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoTyp.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoTyp.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.Location = New System.Drawing.Point(97, 12)
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.Size = New System.Drawing.Size(193, 20)
        Me.BTextEditCislo.StyleController = Me.BLayoutControlMain
        Me.BTextEditCislo.TabIndex = 159
        '
        'BTextEditCasOdozvy
        '
        Me.BTextEditCasOdozvy.EnterIndex = 0
        Me.BTextEditCasOdozvy.EnterStop = False
        Me.BTextEditCasOdozvy.HodnotaAutomatickyPamatat = False
        Me.BTextEditCasOdozvy.Location = New System.Drawing.Point(389, 84)
        Me.BTextEditCasOdozvy.MenuManager = Me.BarManagerEdit
        Me.BTextEditCasOdozvy.Name = "BTextEditCasOdozvy"
        Me.BTextEditCasOdozvy.NoUpAndDown = True
        Me.BTextEditCasOdozvy.ReadOnlyKeepNormalColors = True
        Me.BTextEditCasOdozvy.Size = New System.Drawing.Size(136, 20)
        Me.BTextEditCasOdozvy.StyleController = Me.BLayoutControlMain
        Me.BTextEditCasOdozvy.TabIndex = 157
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(12, 249)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePolozky
        Me.BXtraTabControl1.Size = New System.Drawing.Size(625, 172)
        Me.BXtraTabControl1.TabIndex = 156
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePolozky, Me.BXtraTabPagePredmety, Me.BXtraTabPageKontakty, Me.BXtraTabPagePoznamka, Me.BXtraTabPagePrilohy})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePolozky
        '
        Me.BXtraTabPagePolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.BXtraTabPagePolozky.Name = "BXtraTabPagePolozky"
        Me.BXtraTabPagePolozky.PageVisibleByUser = True
        Me.BXtraTabPagePolozky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePolozky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePolozky.Size = New System.Drawing.Size(623, 144)
        Me.BXtraTabPagePolozky.Text = resources.GetString("BXtraTabPagePolozky.Text")
        Me.BXtraTabPagePolozky.Visibility = True
        '
        'BXtraTabPagePredmety
        '
        Me.BXtraTabPagePredmety.ImageOptions.Image = My.Resources.Resources.procedure_edit
        Me.BXtraTabPagePredmety.Name = "BXtraTabPagePredmety"
        Me.BXtraTabPagePredmety.PageVisibleByUser = True
        Me.BXtraTabPagePredmety.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePredmety.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePredmety.Size = New System.Drawing.Size(623, 144)
        Me.BXtraTabPagePredmety.Text = resources.GetString("BXtraTabPagePredmety.Text")
        Me.BXtraTabPagePredmety.Visibility = True
        '
        'BXtraTabPageKontakty
        '
        Me.BXtraTabPageKontakty.Name = "BXtraTabPageKontakty"
        Me.BXtraTabPageKontakty.PageVisibleByUser = True
        Me.BXtraTabPageKontakty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageKontakty.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageKontakty.Size = New System.Drawing.Size(623, 144)
        Me.BXtraTabPageKontakty.Text = resources.GetString("BXtraTabPageKontakty.Text")
        Me.BXtraTabPageKontakty.Visibility = True
        '
        'BXtraTabPagePoznamka
        '
        Me.BXtraTabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamka.Name = "BXtraTabPagePoznamka"
        Me.BXtraTabPagePoznamka.PageVisibleByUser = True
        Me.BXtraTabPagePoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamka.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamka.Size = New System.Drawing.Size(623, 144)
        Me.BXtraTabPagePoznamka.Text = resources.GetString("BXtraTabPagePoznamka.Text")
        Me.BXtraTabPagePoznamka.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(623, 144)
        Me.BXtraTabPagePrilohy.Text = resources.GetString("BXtraTabPagePrilohy.Text")
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BImageComboBoxEditFaktObdobie
        '
        Me.BImageComboBoxEditFaktObdobie.EnterIndex = 0
        Me.BImageComboBoxEditFaktObdobie.EnterStop = False
        Me.BImageComboBoxEditFaktObdobie.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditFaktObdobie.Location = New System.Drawing.Point(97, 108)
        Me.BImageComboBoxEditFaktObdobie.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditFaktObdobie.Name = "BImageComboBoxEditFaktObdobie"
        Me.BImageComboBoxEditFaktObdobie.NoUpAndDown = True
        Me.BImageComboBoxEditFaktObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditFaktObdobie.Size = New System.Drawing.Size(193, 20)
        Me.BImageComboBoxEditFaktObdobie.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditFaktObdobie.TabIndex = 154
        '
        'BCalcEditDobaSplatnosti
        '
        Me.BCalcEditDobaSplatnosti.EnterIndex = 0
        Me.BCalcEditDobaSplatnosti.EnterStop = False
        Me.BCalcEditDobaSplatnosti.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDobaSplatnosti.Location = New System.Drawing.Point(389, 108)
        Me.BCalcEditDobaSplatnosti.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDobaSplatnosti.Name = "BCalcEditDobaSplatnosti"
        Me.BCalcEditDobaSplatnosti.NemenitDisabledColor = False
        Me.BCalcEditDobaSplatnosti.NezobrazovatKalkulacku = True
        Me.BCalcEditDobaSplatnosti.NezobrazovatNulu = False
        Me.BCalcEditDobaSplatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDobaSplatnosti.Size = New System.Drawing.Size(136, 20)
        Me.BCalcEditDobaSplatnosti.StyleController = Me.BLayoutControlMain
        Me.BCalcEditDobaSplatnosti.TabIndex = 153
        Me.BCalcEditDobaSplatnosti.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(389, 12)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(248, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazov.TabIndex = 152
        '
        'BDateEditPlatnaDo
        '
        Me.BDateEditPlatnaDo.EditValue = Nothing
        Me.BDateEditPlatnaDo.EnterIndex = 0
        Me.BDateEditPlatnaDo.EnterStop = False
        Me.BDateEditPlatnaDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnaDo.Location = New System.Drawing.Point(389, 60)
        Me.BDateEditPlatnaDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatnaDo.Name = "BDateEditPlatnaDo"
        Me.BDateEditPlatnaDo.NoUpAndDown = True
        Me.BDateEditPlatnaDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnaDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnaDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnaDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnaDo.Size = New System.Drawing.Size(136, 20)
        Me.BDateEditPlatnaDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditPlatnaDo.TabIndex = 137
        '
        'BDateEditPlatnaOD
        '
        Me.BDateEditPlatnaOD.EditValue = Nothing
        Me.BDateEditPlatnaOD.EnterIndex = 0
        Me.BDateEditPlatnaOD.EnterStop = False
        Me.BDateEditPlatnaOD.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnaOD.Location = New System.Drawing.Point(97, 60)
        Me.BDateEditPlatnaOD.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatnaOD.Name = "BDateEditPlatnaOD"
        Me.BDateEditPlatnaOD.NoUpAndDown = True
        Me.BDateEditPlatnaOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnaOD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnaOD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnaOD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnaOD.Size = New System.Drawing.Size(193, 20)
        Me.BDateEditPlatnaOD.StyleController = Me.BLayoutControlMain
        Me.BDateEditPlatnaOD.TabIndex = 136
        '
        'BSearchLookUpEditOrganizacia
        '
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = 10
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrganizacia.EnterStop = True
        Me.BSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditOrganizacia.LinqIFSource = Nothing
        Me.BSearchLookUpEditOrganizacia.Location = New System.Drawing.Point(97, 143)
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditOrganizacia.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = "-"
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditOrganizacia.Size = New System.Drawing.Size(192, 20)
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditOrganizacia.TabIndex = 135
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditZodpovedny
        '
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditZodpovedny.Location = New System.Drawing.Point(313, 215)
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        Me.BLookUpEditZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZodpovedny.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZodpovedny.Properties.NullText = "-"
        Me.BLookUpEditZodpovedny.Size = New System.Drawing.Size(59, 20)
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditZodpovedny.TabIndex = 149
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditVlBankovyUcet
        '
        Me.BLookUpEditVlBankovyUcet.DajLenPrezeranie = False
        Me.BLookUpEditVlBankovyUcet.DetailMember = Nothing
        Me.BLookUpEditVlBankovyUcet.EditValue = "-"
        Me.BLookUpEditVlBankovyUcet.EditValueObject = Nothing
        Me.BLookUpEditVlBankovyUcet.EnterIndex = 0
        Me.BLookUpEditVlBankovyUcet.EnterMoveNextControl = True
        Me.BLookUpEditVlBankovyUcet.EnterStop = False
        Me.BLookUpEditVlBankovyUcet.Funkcie = Nothing
        Me.BLookUpEditVlBankovyUcet.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditVlBankovyUcet.Location = New System.Drawing.Point(432, 215)
        Me.BLookUpEditVlBankovyUcet.Name = "BLookUpEditVlBankovyUcet"
        Me.BLookUpEditVlBankovyUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVlBankovyUcet.NoUpAndDown = True
        Me.BLookUpEditVlBankovyUcet.ParentObject = Nothing
        Me.BLookUpEditVlBankovyUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVlBankovyUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVlBankovyUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVlBankovyUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditVlBankovyUcet.Properties.ImmediatePopup = True
        Me.BLookUpEditVlBankovyUcet.Properties.NullText = "-"
        Me.BLookUpEditVlBankovyUcet.Size = New System.Drawing.Size(205, 20)
        Me.BLookUpEditVlBankovyUcet.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditVlBankovyUcet.TabIndex = 32
        Me.BLookUpEditVlBankovyUcet.VypniEditTlacitka = False
        Me.BLookUpEditVlBankovyUcet.VypniGridTlacitko = False
        Me.BLookUpEditVlBankovyUcet.VypniNovy = False
        Me.BLookUpEditVlBankovyUcet.VypniTriBodkyTlacitka = False
        '
        'BTextEditCasOpravy
        '
        Me.BTextEditCasOpravy.EnterIndex = 0
        Me.BTextEditCasOpravy.EnterStop = False
        Me.BTextEditCasOpravy.HodnotaAutomatickyPamatat = False
        Me.BTextEditCasOpravy.Location = New System.Drawing.Point(97, 84)
        Me.BTextEditCasOpravy.Name = "BTextEditCasOpravy"
        Me.BTextEditCasOpravy.NoUpAndDown = True
        Me.BTextEditCasOpravy.ReadOnlyKeepNormalColors = True
        Me.BTextEditCasOpravy.Size = New System.Drawing.Size(193, 20)
        Me.BTextEditCasOpravy.StyleController = Me.BLayoutControlMain
        Me.BTextEditCasOpravy.TabIndex = 157
        '
        'BTextEditDobaPlatnosti
        '
        Me.BTextEditDobaPlatnosti.EnterIndex = 0
        Me.BTextEditDobaPlatnosti.EnterStop = False
        Me.BTextEditDobaPlatnosti.HodnotaAutomatickyPamatat = False
        Me.BTextEditDobaPlatnosti.Location = New System.Drawing.Point(389, 36)
        Me.BTextEditDobaPlatnosti.Name = "BTextEditDobaPlatnosti"
        Me.BTextEditDobaPlatnosti.NoUpAndDown = True
        Me.BTextEditDobaPlatnosti.ReadOnlyKeepNormalColors = True
        Me.BTextEditDobaPlatnosti.Size = New System.Drawing.Size(136, 20)
        Me.BTextEditDobaPlatnosti.StyleController = Me.BLayoutControlMain
        Me.BTextEditDobaPlatnosti.TabIndex = 157
        '
        'BLookUpEditZastupenyDod
        '
        Me.BLookUpEditZastupenyDod.DajLenPrezeranie = False
        Me.BLookUpEditZastupenyDod.EditValueObject = Nothing
        Me.BLookUpEditZastupenyDod.EnterIndex = 0
        Me.BLookUpEditZastupenyDod.EnterMoveNextControl = True
        Me.BLookUpEditZastupenyDod.EnterStop = False
        Me.BLookUpEditZastupenyDod.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditZastupenyDod.Location = New System.Drawing.Point(97, 215)
        Me.BLookUpEditZastupenyDod.Name = "BLookUpEditZastupenyDod"
        Me.BLookUpEditZastupenyDod.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZastupenyDod.NoUpAndDown = True
        Me.BLookUpEditZastupenyDod.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZastupenyDod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZastupenyDod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZastupenyDod.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditZastupenyDod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZastupenyDod.Properties.NullText = "-"
        Me.BLookUpEditZastupenyDod.Size = New System.Drawing.Size(122, 20)
        Me.BLookUpEditZastupenyDod.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditZastupenyDod.TabIndex = 149
        Me.BLookUpEditZastupenyDod.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditZastupenyOd
        '
        Me.BLookUpEditZastupenyOd.DajLenPrezeranie = False
        Me.BLookUpEditZastupenyOd.EditValueObject = Nothing
        Me.BLookUpEditZastupenyOd.EnterIndex = 0
        Me.BLookUpEditZastupenyOd.EnterMoveNextControl = True
        Me.BLookUpEditZastupenyOd.EnterStop = False
        Me.BLookUpEditZastupenyOd.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditZastupenyOd.Location = New System.Drawing.Point(388, 167)
        Me.BLookUpEditZastupenyOd.Name = "BLookUpEditZastupenyOd"
        Me.BLookUpEditZastupenyOd.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZastupenyOd.NoUpAndDown = True
        Me.BLookUpEditZastupenyOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZastupenyOd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZastupenyOd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZastupenyOd.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditZastupenyOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZastupenyOd.Properties.NullText = "-"
        Me.BLookUpEditZastupenyOd.Size = New System.Drawing.Size(249, 20)
        Me.BLookUpEditZastupenyOd.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditZastupenyOd.TabIndex = 149
        Me.BLookUpEditZastupenyOd.VypniTriBodkyTlacitka = False
        '
        'Text1
        '
        Me.Text1.Control = Me.BTextEdit1
        Me.Text1.Location = New System.Drawing.Point(0, 227)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(629, 24)
        Me.Text1.TextSize = New System.Drawing.Size(50, 20)
        '
        'Text2
        '
        Me.Text2.Control = Me.BTextEdit2
        Me.Text2.Location = New System.Drawing.Point(0, 227)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(629, 24)
        Me.Text2.TextSize = New System.Drawing.Size(50, 20)
        '
        'Text3
        '
        Me.Text3.Control = Me.BTextEdit3
        Me.Text3.Location = New System.Drawing.Point(0, 227)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(629, 24)
        Me.Text3.TextSize = New System.Drawing.Size(50, 20)
        '
        'Text4
        '
        Me.Text4.Control = Me.BTextEdit4
        Me.Text4.Location = New System.Drawing.Point(0, 227)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(629, 24)
        Me.Text4.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.LayoutOrganizacia, Me.BLayoutControlItemCislo, Me.LayoutVlBankovyUcet, Me.BLayoutControlItemPlatnaOD, Me.BLayoutControlItem2PlatnaDo, Me.BLayoutControlItemNazov, Me.BLayoutControlItemTyp, Me.BLayoutControlItemDobaPlatnosti, Me.EmptySpaceItem1, Me.BLayoutControlItemCasOpravy, Me.BLayoutControlItemFaktObdobie, Me.BLayoutControlItemCasOdozvy, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.BLayoutControlItemDobaSplatnosti, Me.LayoutControlItem12, Me.LayoutControlItem1, Me.BEmptySpaceItem1, Me.BLayoutControlItemAdresaDorucenia, Me.BLayoutControlItemZodpovednyOdb, Me.BEmptySpaceItem2, Me.BLayoutControlItem2, Me.LayoutControlItem2})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(649, 433)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 237)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(629, 176)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutOrganizacia
        '
        Me.LayoutOrganizacia.Control = Me.BSearchLookUpEditOrganizacia
        Me.LayoutOrganizacia.CustomizationFormText = "Odberateľ"
        Me.LayoutOrganizacia.Location = New System.Drawing.Point(0, 131)
        Me.LayoutOrganizacia.Name = "LayoutOrganizacia"
        Me.LayoutOrganizacia.Size = New System.Drawing.Size(281, 24)
        Me.LayoutOrganizacia.Text = resources.GetString("LayoutOrganizacia.Text")
        Me.LayoutOrganizacia.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemCislo
        '
        Me.BLayoutControlItemCislo.Control = Me.BTextEditCislo
        Me.BLayoutControlItemCislo.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemCislo.Name = "BLayoutControlItemCislo"
        Me.BLayoutControlItemCislo.Size = New System.Drawing.Size(282, 24)
        Me.BLayoutControlItemCislo.Text = resources.GetString("BLayoutControlItemCislo.Text")
        Me.BLayoutControlItemCislo.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutVlBankovyUcet
        '
        Me.LayoutVlBankovyUcet.Control = Me.BLookUpEditVlBankovyUcet
        Me.LayoutVlBankovyUcet.CustomizationFormText = "Vlastný BÚ"
        Me.LayoutVlBankovyUcet.Location = New System.Drawing.Point(364, 203)
        Me.LayoutVlBankovyUcet.Name = "LayoutVlBankovyUcet"
        Me.LayoutVlBankovyUcet.Size = New System.Drawing.Size(265, 24)
        Me.LayoutVlBankovyUcet.Text = resources.GetString("LayoutVlBankovyUcet.Text")
        Me.LayoutVlBankovyUcet.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutVlBankovyUcet.TextSize = New System.Drawing.Size(51, 13)
        Me.LayoutVlBankovyUcet.TextToControlDistance = 5
        '
        'BLayoutControlItemPlatnaOD
        '
        Me.BLayoutControlItemPlatnaOD.Control = Me.BDateEditPlatnaOD
        Me.BLayoutControlItemPlatnaOD.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemPlatnaOD.Name = "BLayoutControlItemPlatnaOD"
        Me.BLayoutControlItemPlatnaOD.Size = New System.Drawing.Size(282, 24)
        Me.BLayoutControlItemPlatnaOD.Text = resources.GetString("BLayoutControlItemPlatnaOD.Text")
        Me.BLayoutControlItemPlatnaOD.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItem2PlatnaDo
        '
        Me.BLayoutControlItem2PlatnaDo.Control = Me.BDateEditPlatnaDo
        Me.BLayoutControlItem2PlatnaDo.Location = New System.Drawing.Point(292, 48)
        Me.BLayoutControlItem2PlatnaDo.Name = "BLayoutControlItem2PlatnaDo"
        Me.BLayoutControlItem2PlatnaDo.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItem2PlatnaDo.Text = resources.GetString("BLayoutControlItem2PlatnaDo.Text")
        Me.BLayoutControlItem2PlatnaDo.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(292, 0)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(337, 24)
        Me.BLayoutControlItemNazov.Text = resources.GetString("BLayoutControlItemNazov.Text")
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemTyp
        '
        Me.BLayoutControlItemTyp.Control = Me.BGridLookUpEditXnoTyp
        Me.BLayoutControlItemTyp.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemTyp.Name = "BLayoutControlItemTyp"
        Me.BLayoutControlItemTyp.Size = New System.Drawing.Size(282, 24)
        Me.BLayoutControlItemTyp.Text = resources.GetString("BLayoutControlItemTyp.Text")
        Me.BLayoutControlItemTyp.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemDobaPlatnosti
        '
        Me.BLayoutControlItemDobaPlatnosti.Control = Me.BTextEditDobaPlatnosti
        Me.BLayoutControlItemDobaPlatnosti.CustomizationFormText = "Čas opravy"
        Me.BLayoutControlItemDobaPlatnosti.Location = New System.Drawing.Point(292, 24)
        Me.BLayoutControlItemDobaPlatnosti.Name = "BLayoutControlItemDobaPlatnosti"
        Me.BLayoutControlItemDobaPlatnosti.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItemDobaPlatnosti.Text = resources.GetString("BLayoutControlItemDobaPlatnosti.Text")
        Me.BLayoutControlItemDobaPlatnosti.TextSize = New System.Drawing.Size(80, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 11)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 11)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(629, 11)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemCasOpravy
        '
        Me.BLayoutControlItemCasOpravy.Control = Me.BTextEditCasOpravy
        Me.BLayoutControlItemCasOpravy.CustomizationFormText = "Čas opravy"
        Me.BLayoutControlItemCasOpravy.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemCasOpravy.Name = "BLayoutControlItemCasOpravy"
        Me.BLayoutControlItemCasOpravy.Size = New System.Drawing.Size(282, 24)
        Me.BLayoutControlItemCasOpravy.Text = resources.GetString("BLayoutControlItemCasOpravy.Text")
        Me.BLayoutControlItemCasOpravy.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemFaktObdobie
        '
        Me.BLayoutControlItemFaktObdobie.Control = Me.BImageComboBoxEditFaktObdobie
        Me.BLayoutControlItemFaktObdobie.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemFaktObdobie.Name = "BLayoutControlItemFaktObdobie"
        Me.BLayoutControlItemFaktObdobie.Size = New System.Drawing.Size(282, 24)
        Me.BLayoutControlItemFaktObdobie.Text = resources.GetString("BLayoutControlItemFaktObdobie.Text")
        Me.BLayoutControlItemFaktObdobie.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemCasOdozvy
        '
        Me.BLayoutControlItemCasOdozvy.Control = Me.BTextEditCasOdozvy
        Me.BLayoutControlItemCasOdozvy.Location = New System.Drawing.Point(292, 72)
        Me.BLayoutControlItemCasOdozvy.Name = "BLayoutControlItemCasOdozvy"
        Me.BLayoutControlItemCasOdozvy.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItemCasOdozvy.Text = resources.GetString("BLayoutControlItemCasOdozvy.Text")
        Me.BLayoutControlItemCasOdozvy.TextSize = New System.Drawing.Size(80, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 179)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(291, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 227)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(629, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(517, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(112, 96)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDobaSplatnosti
        '
        Me.BLayoutControlItemDobaSplatnosti.Control = Me.BCalcEditDobaSplatnosti
        Me.BLayoutControlItemDobaSplatnosti.Location = New System.Drawing.Point(292, 96)
        Me.BLayoutControlItemDobaSplatnosti.Name = "BLayoutControlItemDobaSplatnosti"
        Me.BLayoutControlItemDobaSplatnosti.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItemDobaSplatnosti.Text = resources.GetString("BLayoutControlItemDobaSplatnosti.Text")
        Me.BLayoutControlItemDobaSplatnosti.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditZodpovedny
        Me.LayoutControlItem12.CustomizationFormText = "Zodpovedný"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(211, 203)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(153, 24)
        Me.LayoutControlItem12.Text = resources.GetString("LayoutControlItem12.Text")
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditZastupenyDod
        Me.LayoutControlItem1.CustomizationFormText = "Zodpovedný"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 203)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(80, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(282, 0)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 120)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemAdresaDorucenia
        '
        Me.BLayoutControlItemAdresaDorucenia.Control = Me.BLookUpEditXnoAdresaDorucenia
        Me.BLayoutControlItemAdresaDorucenia.Location = New System.Drawing.Point(0, 155)
        Me.BLayoutControlItemAdresaDorucenia.Name = "BLayoutControlItemAdresaDorucenia"
        Me.BLayoutControlItemAdresaDorucenia.Size = New System.Drawing.Size(281, 24)
        Me.BLayoutControlItemAdresaDorucenia.Text = resources.GetString("BLayoutControlItemAdresaDorucenia.Text")
        Me.BLayoutControlItemAdresaDorucenia.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemZodpovednyOdb
        '
        Me.BLayoutControlItemZodpovednyOdb.Control = Me.BLookUpEditXpcZodpovednyOD
        Me.BLayoutControlItemZodpovednyOdb.Location = New System.Drawing.Point(291, 131)
        Me.BLayoutControlItemZodpovednyOdb.Name = "BLayoutControlItemZodpovednyOdb"
        Me.BLayoutControlItemZodpovednyOdb.Size = New System.Drawing.Size(338, 24)
        Me.BLayoutControlItemZodpovednyOdb.Text = resources.GetString("BLayoutControlItemZodpovednyOdb.Text")
        Me.BLayoutControlItemZodpovednyOdb.TextSize = New System.Drawing.Size(80, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(281, 131)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(10, 48)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckedComboBoxEditXpc1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(291, 179)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(338, 24)
        Me.BLayoutControlItem2.Text = resources.GetString("BLayoutControlItem2.Text")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(100, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditZastupenyOd
        Me.LayoutControlItem2.CustomizationFormText = "Dod. zastúpený"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(291, 155)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(338, 24)
        Me.LayoutControlItem2.Text = resources.GetString("LayoutControlItem2.Text")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(80, 13)
        '
        'BTextEdit5
        '
        Me.BTextEdit5.EnterIndex = 0
        Me.BTextEdit5.EnterStop = False
        Me.BTextEdit5.HodnotaAutomatickyPamatat = False
        Me.BTextEdit5.Location = New System.Drawing.Point(97, 305)
        Me.BTextEdit5.MenuManager = Me.BarManagerEdit
        Me.BTextEdit5.Name = "BTextEdit5"
        Me.BTextEdit5.NoUpAndDown = True
        Me.BTextEdit5.ReadOnlyKeepNormalColors = True
        Me.BTextEdit5.Size = New System.Drawing.Size(540, 20)
        Me.BTextEdit5.StyleController = Me.BLayoutControlMain
        Me.BTextEdit5.TabIndex = 170
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEdit5
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 293)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(629, 24)
        Me.BLayoutControlItem3.Text = "Text5"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(50, 20)
        '
        'BTextEdit6
        '
        Me.BTextEdit6.EnterIndex = 0
        Me.BTextEdit6.EnterStop = False
        Me.BTextEdit6.HodnotaAutomatickyPamatat = False
        Me.BTextEdit6.Location = New System.Drawing.Point(97, 329)
        Me.BTextEdit6.MenuManager = Me.BarManagerEdit
        Me.BTextEdit6.Name = "BTextEdit6"
        Me.BTextEdit6.NoUpAndDown = True
        Me.BTextEdit6.ReadOnlyKeepNormalColors = True
        Me.BTextEdit6.Size = New System.Drawing.Size(540, 20)
        Me.BTextEdit6.StyleController = Me.BLayoutControlMain
        Me.BTextEdit6.TabIndex = 171
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEdit6
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 317)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(629, 24)
        Me.BLayoutControlItem4.Text = "Text6"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(50, 20)
        '
        'BTextEdit7
        '
        Me.BTextEdit7.EnterIndex = 0
        Me.BTextEdit7.EnterStop = False
        Me.BTextEdit7.HodnotaAutomatickyPamatat = False
        Me.BTextEdit7.Location = New System.Drawing.Point(97, 353)
        Me.BTextEdit7.MenuManager = Me.BarManagerEdit
        Me.BTextEdit7.Name = "BTextEdit7"
        Me.BTextEdit7.NoUpAndDown = True
        Me.BTextEdit7.ReadOnlyKeepNormalColors = True
        Me.BTextEdit7.Size = New System.Drawing.Size(540, 20)
        Me.BTextEdit7.StyleController = Me.BLayoutControlMain
        Me.BTextEdit7.TabIndex = 172
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTextEdit7
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 341)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(629, 24)
        Me.BLayoutControlItem5.Text = "Text7"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(50, 20)
        '
        'BTextEdit8
        '
        Me.BTextEdit8.EnterIndex = 0
        Me.BTextEdit8.EnterStop = False
        Me.BTextEdit8.HodnotaAutomatickyPamatat = False
        Me.BTextEdit8.Location = New System.Drawing.Point(97, 377)
        Me.BTextEdit8.MenuManager = Me.BarManagerEdit
        Me.BTextEdit8.Name = "BTextEdit8"
        Me.BTextEdit8.NoUpAndDown = True
        Me.BTextEdit8.ReadOnlyKeepNormalColors = True
        Me.BTextEdit8.Size = New System.Drawing.Size(540, 20)
        Me.BTextEdit8.StyleController = Me.BLayoutControlMain
        Me.BTextEdit8.TabIndex = 173
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTextEdit8
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 365)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(629, 24)
        Me.BLayoutControlItem6.Text = "Text8"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(50, 20)
        '
        'BTextEdit9
        '
        Me.BTextEdit9.EnterIndex = 0
        Me.BTextEdit9.EnterStop = False
        Me.BTextEdit9.HodnotaAutomatickyPamatat = False
        Me.BTextEdit9.Location = New System.Drawing.Point(97, 401)
        Me.BTextEdit9.MenuManager = Me.BarManagerEdit
        Me.BTextEdit9.Name = "BTextEdit9"
        Me.BTextEdit9.NoUpAndDown = True
        Me.BTextEdit9.ReadOnlyKeepNormalColors = True
        Me.BTextEdit9.Size = New System.Drawing.Size(540, 20)
        Me.BTextEdit9.StyleController = Me.BLayoutControlMain
        Me.BTextEdit9.TabIndex = 174
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BTextEdit9
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 389)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(629, 24)
        Me.BLayoutControlItem7.Text = "Text9"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(50, 20)
        '
        'EditNavrhZmluvy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 501)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditNavrhZmluvy"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditXpc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZodpovednyOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoAdresaDorucenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCasOdozvy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxEditFaktObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDobaSplatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnaDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnaDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnaOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnaOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVlBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCasOpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDobaPlatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZastupenyDod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZastupenyOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutVlBankovyUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlatnaOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2PlatnaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDobaPlatnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCasOpravy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFaktObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCasOdozvy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDobaSplatnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresaDorucenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZodpovednyOdb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

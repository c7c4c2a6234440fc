Partial Class TlacakForm
    Inherits bXtraFormEcoSun

    'NOTE: Následujúca procedúra je vyžadovaná pre Windows Form Designer
    'Je možné ju modifikovat pomocou Windows Form Designera.  
    'Nemodifikujte ju pomocou editora zdrojového kodu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakForm))
        Me.TreeListVsetky = New bTreeListSimpleParametre()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlParametre = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditDatumTlace = New ObneDor.Fw.Win.bDateEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarBtnPridatDoOblubenych = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnOdstranit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnPremenovatSkupinu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnNovaSkupina = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnObnovit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPridajNovyVlastny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDelVlastny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonExpPdF = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonExpWord = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonExpXls = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPosielanieExportu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonNastaveniaExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemClasicDesigner = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRibbonDesigner = New DevExpress.XtraBars.BarButtonItem()
        Me.BImageComboBoxEditEnumDatumuTlace = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.DropDownButtonExport = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupExport = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.GroupNastavenia = New DevExpress.XtraTab.XtraTabControl()
        Me.LCZgridu = New ObneDor.Fw.Win.bXtraTabPage()
        Me.LCVlastne = New ObneDor.Fw.Win.bXtraTabPage()
        Me.LCGroupParamTlace = New ObneDor.Fw.Win.bXtraTabPage()
        Me.LCNastavenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.cmdNahlad = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonDesigner = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenuDesigner = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.cmdTlacimTlacakom = New ObneDor.Fw.Win.bSimpleButton()
        Me.TreeListAktualne = New bTreeListSimpleParametre()
        Me.TreeListOblubene = New bTreeListSimpleParametre()
        Me.BSimpleButtonVyberTlace = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.GroupTreeListy = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.GroupVsetky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupAktualne = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupOblubene = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTlac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemKoniec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemNadpis = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LabelZostava = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItemNahlad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyber = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemExport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemEnumDatumuTlace = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDatumTlace = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PopupMenuVsetky = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenuOblubene = New DevExpress.XtraBars.PopupMenu(Me.components)

        CType(Me.TreeListVsetky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlParametre.SuspendLayout()
        CType(Me.BDateEditDatumTlace.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumTlace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditEnumDatumuTlace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupNastavenia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupNastavenia.SuspendLayout()
        CType(Me.PopupMenuDesigner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeListAktualne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeListOblubene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupTreeListy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupVsetky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupAktualne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupOblubene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKoniec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNadpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelZostava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNahlad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemEnumDatumuTlace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatumTlace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuVsetky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuOblubene, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TreeListVsetky
        '
        Me.TreeListVsetky.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.TreeListVsetky.Appearance.FocusedCell.Options.UseBackColor = True
        Me.TreeListVsetky.Appearance.FocusedCell.Options.UseFont = True
        Me.TreeListVsetky.Appearance.Row.Options.UseTextOptions = True
        Me.TreeListVsetky.Appearance.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TreeListVsetky.Appearance.TreeLine.Options.UseTextOptions = True
        Me.TreeListVsetky.Appearance.TreeLine.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TreeListVsetky.AppearancePrint.Lines.Options.UseTextOptions = True
        Me.TreeListVsetky.AppearancePrint.Lines.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TreeListVsetky.AppearancePrint.Row.Options.UseTextOptions = True
        Me.TreeListVsetky.AppearancePrint.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TreeListVsetky.Cursor = System.Windows.Forms.Cursors.Default
        Me.TreeListVsetky.JeParametre = True
        resources.ApplyResources(Me.TreeListVsetky, "TreeListVsetky")
        Me.TreeListVsetky.LookAndFeel.UseWindowsXPTheme = True
        Me.TreeListVsetky.Name = "TreeListVsetky"
        Me.TreeListVsetky.NoBoldFont = True
        Me.TreeListVsetky.OptionsBehavior.Editable = False
        Me.TreeListVsetky.OptionsView.FocusRectStyle = DevExpress.XtraTreeList.DrawFocusRectStyle.None
        Me.TreeListVsetky.OptionsView.ShowColumns = False
        Me.TreeListVsetky.OptionsView.ShowHorzLines = False
        Me.TreeListVsetky.OptionsView.ShowIndicator = False
        Me.TreeListVsetky.OptionsView.ShowVertLines = False
        Me.TreeListVsetky.Podfarbenie = True
        Me.TreeListVsetky.PreTlacak = True
        Me.TreeListVsetky.SunFilter = True
        '
        'cmdZrusit
        '
        resources.ApplyResources(Me.cmdZrusit, "cmdZrusit")
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        Me.cmdZrusit.ImageOptions.Image = My.Resources.Resources.MenuBar_Close
        Me.cmdZrusit.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdZrusit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.PaintDisabledAsEnabled = False
        Me.cmdZrusit.StyleController = Me.LayoutControlParametre
        '
        'LayoutControlParametre
        '
        Me.LayoutControlParametre.Controls.Add(Me.BDateEditDatumTlace)
        Me.LayoutControlParametre.Controls.Add(Me.BImageComboBoxEditEnumDatumuTlace)
        Me.LayoutControlParametre.Controls.Add(Me.DropDownButtonExport)
        Me.LayoutControlParametre.Controls.Add(Me.GroupNastavenia)
        Me.LayoutControlParametre.Controls.Add(Me.cmdNahlad)
        Me.LayoutControlParametre.Controls.Add(Me.BSimpleButtonDesigner)
        Me.LayoutControlParametre.Controls.Add(Me.cmdTlacimTlacakom)
        Me.LayoutControlParametre.Controls.Add(Me.cmdZrusit)
        Me.LayoutControlParametre.Controls.Add(Me.TreeListAktualne)
        Me.LayoutControlParametre.Controls.Add(Me.TreeListVsetky)
        Me.LayoutControlParametre.Controls.Add(Me.TreeListOblubene)
        Me.LayoutControlParametre.Controls.Add(Me.BSimpleButtonVyberTlace)
        resources.ApplyResources(Me.LayoutControlParametre, "LayoutControlParametre")
        Me.LayoutControlParametre.Name = "LayoutControlParametre"
        Me.LayoutControlParametre.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(590, 308, 250, 360)
        Me.LayoutControlParametre.OptionsFocus.AllowFocusGroups = False
        Me.LayoutControlParametre.OptionsView.UseSkinIndents = False
        Me.LayoutControlParametre.Root = Me.LayoutControlGroup1
        '
        'BDateEditDatumTlace
        '
        resources.ApplyResources(Me.BDateEditDatumTlace, "BDateEditDatumTlace")
        Me.BDateEditDatumTlace.EnterIndex = 0
        Me.BDateEditDatumTlace.EnterStop = False
        Me.BDateEditDatumTlace.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumTlace.MenuManager = Me.BarManager1
        Me.BDateEditDatumTlace.Name = "BDateEditDatumTlace"
        Me.BDateEditDatumTlace.NoUpAndDown = True
        Me.BDateEditDatumTlace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumTlace.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumTlace.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumTlace.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumTlace.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumTlace.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumTlace.StyleController = Me.LayoutControlParametre
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarBtnPridatDoOblubenych, Me.BarBtnOdstranit, Me.BarBtnPremenovatSkupinu, Me.BarBtnNovaSkupina, Me.BarBtnObnovit, Me.BarButtonItemPridajNovyVlastny, Me.BarButtonItemDelVlastny, Me.BarButtonExpPdF, Me.BarButtonExpWord, Me.BarButtonExpXls, Me.BarButtonPosielanieExportu, Me.BarButtonNastaveniaExport, Me.BarButtonItem1, Me.BarButtonItemClasicDesigner, Me.BarButtonItemRibbonDesigner})
        Me.BarManager1.MaxItemId = 18
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Me.BarManager1
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        Me.barDockControlBottom.Manager = Me.BarManager1
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        Me.barDockControlLeft.Manager = Me.BarManager1
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        Me.barDockControlRight.Manager = Me.BarManager1
        '
        'BarBtnPridatDoOblubenych
        '
        resources.ApplyResources(Me.BarBtnPridatDoOblubenych, "BarBtnPridatDoOblubenych")
        Me.BarBtnPridatDoOblubenych.Id = 2
        Me.BarBtnPridatDoOblubenych.ImageOptions.Image = My.Resources.Resources.Favorites
        Me.BarBtnPridatDoOblubenych.ImageOptions.LargeImage = My.Resources.Resources.feature_32x32
        Me.BarBtnPridatDoOblubenych.Name = "BarBtnPridatDoOblubenych"
        '
        'BarBtnOdstranit
        '
        resources.ApplyResources(Me.BarBtnOdstranit, "BarBtnOdstranit")
        Me.BarBtnOdstranit.Id = 4
        Me.BarBtnOdstranit.ImageOptions.Image = My.Resources.Resources.delete_16x16
        Me.BarBtnOdstranit.ImageOptions.LargeImage = My.Resources.Resources.delete_32x32
        Me.BarBtnOdstranit.Name = "BarBtnOdstranit"
        '
        'BarBtnPremenovatSkupinu
        '
        resources.ApplyResources(Me.BarBtnPremenovatSkupinu, "BarBtnPremenovatSkupinu")
        Me.BarBtnPremenovatSkupinu.Id = 5
        Me.BarBtnPremenovatSkupinu.ImageOptions.Image = My.Resources.Resources.edit_16x16
        Me.BarBtnPremenovatSkupinu.ImageOptions.LargeImage = My.Resources.Resources.edit_32x32
        Me.BarBtnPremenovatSkupinu.Name = "BarBtnPremenovatSkupinu"
        '
        'BarBtnNovaSkupina
        '
        resources.ApplyResources(Me.BarBtnNovaSkupina, "BarBtnNovaSkupina")
        Me.BarBtnNovaSkupina.Id = 6
        Me.BarBtnNovaSkupina.ImageOptions.Image = My.Resources.Resources.copy_16x16
        Me.BarBtnNovaSkupina.ImageOptions.LargeImage = My.Resources.Resources.copy_32x32
        Me.BarBtnNovaSkupina.Name = "BarBtnNovaSkupina"
        '
        'BarBtnObnovit
        '
        resources.ApplyResources(Me.BarBtnObnovit, "BarBtnObnovit")
        Me.BarBtnObnovit.Id = 7
        Me.BarBtnObnovit.ImageOptions.Image = CType(resources.GetObject("BarBtnObnovit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarBtnObnovit.ImageOptions.LargeImage = CType(resources.GetObject("BarBtnObnovit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarBtnObnovit.Name = "BarBtnObnovit"
        '
        'BarButtonItemPridajNovyVlastny
        '
        resources.ApplyResources(Me.BarButtonItemPridajNovyVlastny, "BarButtonItemPridajNovyVlastny")
        Me.BarButtonItemPridajNovyVlastny.Id = 8
        Me.BarButtonItemPridajNovyVlastny.ImageOptions.Image = My.Resources.Resources.Action_Save
        Me.BarButtonItemPridajNovyVlastny.Name = "BarButtonItemPridajNovyVlastny"
        '
        'BarButtonItemDelVlastny
        '
        resources.ApplyResources(Me.BarButtonItemDelVlastny, "BarButtonItemDelVlastny")
        Me.BarButtonItemDelVlastny.Id = 9
        Me.BarButtonItemDelVlastny.ImageOptions.Image = My.Resources.Resources.delete_16x16
        Me.BarButtonItemDelVlastny.Name = "BarButtonItemDelVlastny"
        '
        'BarButtonExpPdF
        '
        resources.ApplyResources(Me.BarButtonExpPdF, "BarButtonExpPdF")
        Me.BarButtonExpPdF.Id = 10
        Me.BarButtonExpPdF.Name = "BarButtonExpPdF"
        Me.BarButtonExpPdF.Tag = "0"
        '
        'BarButtonExpWord
        '
        resources.ApplyResources(Me.BarButtonExpWord, "BarButtonExpWord")
        Me.BarButtonExpWord.Id = 11
        Me.BarButtonExpWord.Name = "BarButtonExpWord"
        Me.BarButtonExpWord.Tag = "1"
        '
        'BarButtonExpXls
        '
        resources.ApplyResources(Me.BarButtonExpXls, "BarButtonExpXls")
        Me.BarButtonExpXls.Id = 12
        Me.BarButtonExpXls.Name = "BarButtonExpXls"
        Me.BarButtonExpXls.Tag = "2"
        '
        'BarButtonPosielanieExportu
        '
        resources.ApplyResources(Me.BarButtonPosielanieExportu, "BarButtonPosielanieExportu")
        Me.BarButtonPosielanieExportu.Id = 13
        Me.BarButtonPosielanieExportu.ImageOptions.Image = CType(resources.GetObject("BarButtonPosielanieExportu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonPosielanieExportu.Name = "BarButtonPosielanieExportu"
        '
        'BarButtonNastaveniaExport
        '
        resources.ApplyResources(Me.BarButtonNastaveniaExport, "BarButtonNastaveniaExport")
        Me.BarButtonNastaveniaExport.Id = 14
        Me.BarButtonNastaveniaExport.ImageOptions.Image = CType(resources.GetObject("BarButtonNastaveniaExport.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonNastaveniaExport.Name = "BarButtonNastaveniaExport"
        Me.BarButtonNastaveniaExport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 15
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItemClasicDesigner
        '
        resources.ApplyResources(Me.BarButtonItemClasicDesigner, "BarButtonItemClasicDesigner")
        Me.BarButtonItemClasicDesigner.Id = 16
        Me.BarButtonItemClasicDesigner.ImageOptions.Image = My.Resources.Resources.MenuBar_ShowReportDesigner
        Me.BarButtonItemClasicDesigner.Name = "BarButtonItemClasicDesigner"
        Me.BarButtonItemClasicDesigner.Tag = "0"
        '
        'BarButtonItemRibbonDesigner
        '
        resources.ApplyResources(Me.BarButtonItemRibbonDesigner, "BarButtonItemRibbonDesigner")
        Me.BarButtonItemRibbonDesigner.Id = 17
        Me.BarButtonItemRibbonDesigner.ImageOptions.Image = My.Resources.Resources.MenuBar_ShowReportDesignerRibon
        Me.BarButtonItemRibbonDesigner.Name = "BarButtonItemRibbonDesigner"
        Me.BarButtonItemRibbonDesigner.Tag = "1"
        '
        'BImageComboBoxEditEnumDatumuTlace
        '
        Me.BImageComboBoxEditEnumDatumuTlace.EnterIndex = 0
        Me.BImageComboBoxEditEnumDatumuTlace.EnterStop = False
        Me.BImageComboBoxEditEnumDatumuTlace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditEnumDatumuTlace, "BImageComboBoxEditEnumDatumuTlace")
        Me.BImageComboBoxEditEnumDatumuTlace.MenuManager = Me.BarManager1
        Me.BImageComboBoxEditEnumDatumuTlace.Name = "BImageComboBoxEditEnumDatumuTlace"
        Me.BImageComboBoxEditEnumDatumuTlace.NoUpAndDown = True
        Me.BImageComboBoxEditEnumDatumuTlace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditEnumDatumuTlace.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditEnumDatumuTlace.StyleController = Me.LayoutControlParametre
        '
        'DropDownButtonExport
        '
        Me.DropDownButtonExport.DropDownControl = Me.PopupExport
        Me.DropDownButtonExport.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.DropDownButtonExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        resources.ApplyResources(Me.DropDownButtonExport, "DropDownButtonExport")
        Me.DropDownButtonExport.MenuManager = Me.BarManager1
        Me.DropDownButtonExport.Name = "DropDownButtonExport"
        Me.DropDownButtonExport.StyleController = Me.LayoutControlParametre
        '
        'PopupExport
        '
        Me.PopupExport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonExpPdF), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonExpWord), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonExpXls), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPosielanieExportu, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonNastaveniaExport)})
        Me.PopupExport.Manager = Me.BarManager1
        Me.PopupExport.Name = "PopupExport"
        '
        'GroupNastavenia
        '
        resources.ApplyResources(Me.GroupNastavenia, "GroupNastavenia")
        Me.GroupNastavenia.Name = "GroupNastavenia"
        Me.GroupNastavenia.SelectedTabPage = Me.LCZgridu
        Me.GroupNastavenia.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.LCZgridu, Me.LCVlastne, Me.LCGroupParamTlace, Me.LCNastavenia})
        '
        'LCZgridu
        '
        Me.LCZgridu.Name = "LCZgridu"
        Me.LCZgridu.PageVisibleByUser = True
        Me.LCZgridu.PageVisibleOnFirstStart = True
        Me.LCZgridu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.LCZgridu, "LCZgridu")
        Me.LCZgridu.Visibility = True
        '
        'LCVlastne
        '
        Me.LCVlastne.Name = "LCVlastne"
        Me.LCVlastne.PageVisibleByUser = True
        Me.LCVlastne.PageVisibleOnFirstStart = True
        Me.LCVlastne.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.LCVlastne, "LCVlastne")
        Me.LCVlastne.Visibility = True
        '
        'LCGroupParamTlace
        '
        Me.LCGroupParamTlace.Name = "LCGroupParamTlace"
        Me.LCGroupParamTlace.PageVisibleByUser = True
        Me.LCGroupParamTlace.PageVisibleOnFirstStart = True
        Me.LCGroupParamTlace.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.LCGroupParamTlace, "LCGroupParamTlace")
        Me.LCGroupParamTlace.Visibility = True
        '
        'LCNastavenia
        '
        Me.LCNastavenia.Name = "LCNastavenia"
        Me.LCNastavenia.PageVisibleByUser = True
        Me.LCNastavenia.PageVisibleOnFirstStart = True
        Me.LCNastavenia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.LCNastavenia, "LCNastavenia")
        Me.LCNastavenia.Visibility = True
        '
        'cmdNahlad
        '
        resources.ApplyResources(Me.cmdNahlad, "cmdNahlad")
        Me.cmdNahlad.EnterIndex = 0
        Me.cmdNahlad.EnterMoveNextControl = False
        Me.cmdNahlad.EnterStop = False
        Me.cmdNahlad.ImageOptions.Image = CType(resources.GetObject("cmdNahlad.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdNahlad.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdNahlad.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.cmdNahlad.Name = "cmdNahlad"
        Me.cmdNahlad.PaintDisabledAsEnabled = False
        Me.cmdNahlad.StyleController = Me.LayoutControlParametre
        '
        'BSimpleButtonDesigner
        '
        Me.BSimpleButtonDesigner.DropDownControl = Me.PopupMenuDesigner
        Me.BSimpleButtonDesigner.ImageOptions.Image = My.Resources.Resources.MenuBar_ShowReportDesigner
        Me.BSimpleButtonDesigner.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        resources.ApplyResources(Me.BSimpleButtonDesigner, "BSimpleButtonDesigner")
        Me.BSimpleButtonDesigner.Name = "BSimpleButtonDesigner"
        Me.BSimpleButtonDesigner.StyleController = Me.LayoutControlParametre
        '
        'PopupMenuDesigner
        '
        Me.PopupMenuDesigner.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemClasicDesigner), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRibbonDesigner)})
        Me.PopupMenuDesigner.Manager = Me.BarManager1
        Me.PopupMenuDesigner.Name = "PopupMenuDesigner"
        '
        'cmdTlacimTlacakom
        '
        resources.ApplyResources(Me.cmdTlacimTlacakom, "cmdTlacimTlacakom")
        Me.cmdTlacimTlacakom.EnterIndex = 0
        Me.cmdTlacimTlacakom.EnterMoveNextControl = False
        Me.cmdTlacimTlacakom.EnterStop = False
        Me.cmdTlacimTlacakom.ImageOptions.Image = CType(resources.GetObject("cmdTlacimTlacakom.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdTlacimTlacakom.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdTlacimTlacakom.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.cmdTlacimTlacakom.Name = "cmdTlacimTlacakom"
        Me.cmdTlacimTlacakom.PaintDisabledAsEnabled = False
        Me.cmdTlacimTlacakom.StyleController = Me.LayoutControlParametre
        '
        'TreeListAktualne
        '
        Me.TreeListAktualne.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.TreeListAktualne.Appearance.FocusedCell.Options.UseBackColor = True
        Me.TreeListAktualne.Appearance.FocusedCell.Options.UseFont = True
        Me.TreeListAktualne.Appearance.Row.Options.UseTextOptions = True
        Me.TreeListAktualne.Appearance.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TreeListAktualne.Appearance.TreeLine.Options.UseTextOptions = True
        Me.TreeListAktualne.Appearance.TreeLine.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TreeListAktualne.AppearancePrint.Lines.Options.UseTextOptions = True
        Me.TreeListAktualne.AppearancePrint.Lines.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TreeListAktualne.AppearancePrint.Row.Options.UseTextOptions = True
        Me.TreeListAktualne.AppearancePrint.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TreeListAktualne.JeParametre = True
        resources.ApplyResources(Me.TreeListAktualne, "TreeListAktualne")
        Me.TreeListAktualne.LookAndFeel.UseWindowsXPTheme = True
        Me.TreeListAktualne.Name = "TreeListAktualne"
        Me.TreeListAktualne.NoBoldFont = True
        Me.TreeListAktualne.OptionsBehavior.Editable = False
        Me.TreeListAktualne.OptionsView.FocusRectStyle = DevExpress.XtraTreeList.DrawFocusRectStyle.None
        Me.TreeListAktualne.OptionsView.ShowColumns = False
        Me.TreeListAktualne.OptionsView.ShowHorzLines = False
        Me.TreeListAktualne.OptionsView.ShowIndicator = False
        Me.TreeListAktualne.OptionsView.ShowVertLines = False
        Me.TreeListAktualne.Podfarbenie = True
        Me.TreeListAktualne.PreTlacak = True
        Me.TreeListAktualne.SunFilter = True
        '
        'TreeListOblubene
        '
        Me.TreeListOblubene.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.TreeListOblubene.Appearance.FocusedCell.Options.UseBackColor = True
        Me.TreeListOblubene.Appearance.FocusedCell.Options.UseFont = True
        Me.TreeListOblubene.JeParametre = True
        resources.ApplyResources(Me.TreeListOblubene, "TreeListOblubene")
        Me.TreeListOblubene.LookAndFeel.UseWindowsXPTheme = True
        Me.TreeListOblubene.Name = "TreeListOblubene"
        Me.TreeListOblubene.NoBoldFont = True
        Me.TreeListOblubene.OptionsBehavior.Editable = False
        Me.TreeListOblubene.OptionsView.FocusRectStyle = DevExpress.XtraTreeList.DrawFocusRectStyle.None
        Me.TreeListOblubene.OptionsView.ShowColumns = False
        Me.TreeListOblubene.OptionsView.ShowHorzLines = False
        Me.TreeListOblubene.OptionsView.ShowIndicator = False
        Me.TreeListOblubene.OptionsView.ShowVertLines = False
        Me.TreeListOblubene.Podfarbenie = True
        Me.TreeListOblubene.PreTlacak = True
        Me.TreeListOblubene.SunFilter = True
        '
        'BSimpleButtonVyberTlace
        '
        resources.ApplyResources(Me.BSimpleButtonVyberTlace, "BSimpleButtonVyberTlace")
        Me.BSimpleButtonVyberTlace.EnterIndex = 0
        Me.BSimpleButtonVyberTlace.EnterMoveNextControl = False
        Me.BSimpleButtonVyberTlace.EnterStop = False
        Me.BSimpleButtonVyberTlace.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVyberTlace.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVyberTlace.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.BSimpleButtonVyberTlace.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.BSimpleButtonVyberTlace.Name = "BSimpleButtonVyberTlace"
        Me.BSimpleButtonVyberTlace.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVyberTlace.StyleController = Me.LayoutControlParametre
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupTreeListy, Me.LayoutControlItemTlac, Me.EmptySpaceItem1, Me.LayoutControlItemKoniec, Me.SimpleLabelItemNadpis, Me.LabelZostava, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.SplitterItem1, Me.LayoutControlItemNahlad, Me.LayoutControlItemVyber, Me.LayoutControlItemExport, Me.BLayoutControlItemEnumDatumuTlace, Me.BLayoutControlItemDatumTlace})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(900, 528)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'GroupTreeListy
        '
        resources.ApplyResources(Me.GroupTreeListy, "GroupTreeListy")
        Me.GroupTreeListy.Location = New System.Drawing.Point(0, 23)
        Me.GroupTreeListy.Name = "TabbedControlGroupTreeListy"
        Me.GroupTreeListy.SelectedTabPage = Me.GroupVsetky
        Me.GroupTreeListy.Size = New System.Drawing.Size(303, 445)
        Me.GroupTreeListy.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupVsetky, Me.GroupAktualne, Me.GroupOblubene})
        '
        'GroupVsetky
        '
        Me.GroupVsetky.CaptionImageOptions.Image = My.Resources.Resources.report_16x16
        resources.ApplyResources(Me.GroupVsetky, "GroupVsetky")
        Me.GroupVsetky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.GroupVsetky.Location = New System.Drawing.Point(0, 0)
        Me.GroupVsetky.Name = "GroupVsetky"
        Me.GroupVsetky.OptionsItemText.TextToControlDistance = 5
        Me.GroupVsetky.Size = New System.Drawing.Size(299, 415)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TreeListVsetky
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(299, 415)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GroupAktualne
        '
        resources.ApplyResources(Me.GroupAktualne, "GroupAktualne")
        Me.GroupAktualne.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.GroupAktualne.Location = New System.Drawing.Point(0, 0)
        Me.GroupAktualne.Name = "GroupAktualne"
        Me.GroupAktualne.OptionsItemText.TextToControlDistance = 5
        Me.GroupAktualne.Size = New System.Drawing.Size(299, 415)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TreeListAktualne
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(299, 415)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GroupOblubene
        '
        Me.GroupOblubene.CaptionImageOptions.Image = My.Resources.Resources.Favorites
        Me.GroupOblubene.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.GroupOblubene.Location = New System.Drawing.Point(0, 0)
        Me.GroupOblubene.Name = "GroupOblubene"
        Me.GroupOblubene.OptionsItemText.TextToControlDistance = 5
        Me.GroupOblubene.Size = New System.Drawing.Size(299, 415)
        resources.ApplyResources(Me.GroupOblubene, "GroupOblubene")
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.TreeListOblubene
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(299, 415)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItemTlac
        '
        Me.LayoutControlItemTlac.Control = Me.cmdTlacimTlacakom
        resources.ApplyResources(Me.LayoutControlItemTlac, "LayoutControlItemTlac")
        Me.LayoutControlItemTlac.Location = New System.Drawing.Point(627, 468)
        Me.LayoutControlItemTlac.MinSize = New System.Drawing.Size(57, 49)
        Me.LayoutControlItemTlac.Name = "LayoutControlItemTlac"
        Me.LayoutControlItemTlac.Size = New System.Drawing.Size(92, 60)
        Me.LayoutControlItemTlac.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemTlac.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTlac.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(285, 468)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(110, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(137, 60)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemKoniec
        '
        Me.LayoutControlItemKoniec.Control = Me.cmdZrusit
        resources.ApplyResources(Me.LayoutControlItemKoniec, "LayoutControlItemKoniec")
        Me.LayoutControlItemKoniec.Location = New System.Drawing.Point(809, 468)
        Me.LayoutControlItemKoniec.MinSize = New System.Drawing.Size(67, 49)
        Me.LayoutControlItemKoniec.Name = "LayoutControlItemKoniec"
        Me.LayoutControlItemKoniec.Size = New System.Drawing.Size(91, 60)
        Me.LayoutControlItemKoniec.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemKoniec.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemKoniec.TextVisible = False
        '
        'SimpleLabelItemNadpis
        '
        Me.SimpleLabelItemNadpis.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleLabelItemNadpis, "SimpleLabelItemNadpis")
        Me.SimpleLabelItemNadpis.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemNadpis.Name = "SimpleLabelItemNadpis"
        Me.SimpleLabelItemNadpis.Size = New System.Drawing.Size(102, 23)
        Me.SimpleLabelItemNadpis.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemNadpis.TextSize = New System.Drawing.Size(85, 13)
        '
        'LabelZostava
        '
        Me.LabelZostava.AllowHotTrack = False
        Me.LabelZostava.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LabelZostava.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LabelZostava.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.LabelZostava, "LabelZostava")
        Me.LabelZostava.Location = New System.Drawing.Point(102, 0)
        Me.LabelZostava.Name = "LabelZostava"
        Me.LabelZostava.Size = New System.Drawing.Size(798, 23)
        Me.LabelZostava.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonDesigner
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 468)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(112, 49)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(114, 60)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.GroupNastavenia
        Me.LayoutControlItem8.Location = New System.Drawing.Point(313, 23)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(587, 445)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(303, 23)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 445)
        '
        'LayoutControlItemNahlad
        '
        Me.LayoutControlItemNahlad.Control = Me.cmdNahlad
        resources.ApplyResources(Me.LayoutControlItemNahlad, "LayoutControlItemNahlad")
        Me.LayoutControlItemNahlad.Location = New System.Drawing.Point(719, 468)
        Me.LayoutControlItemNahlad.MinSize = New System.Drawing.Size(73, 49)
        Me.LayoutControlItemNahlad.Name = "LayoutControlItemNahlad"
        Me.LayoutControlItemNahlad.Size = New System.Drawing.Size(90, 60)
        Me.LayoutControlItemNahlad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemNahlad.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemNahlad.TextVisible = False
        '
        'LayoutControlItemVyber
        '
        Me.LayoutControlItemVyber.Control = Me.BSimpleButtonVyberTlace
        resources.ApplyResources(Me.LayoutControlItemVyber, "LayoutControlItemVyber")
        Me.LayoutControlItemVyber.Location = New System.Drawing.Point(517, 468)
        Me.LayoutControlItemVyber.MinSize = New System.Drawing.Size(110, 49)
        Me.LayoutControlItemVyber.Name = "LayoutControlItemVyber"
        Me.LayoutControlItemVyber.Size = New System.Drawing.Size(110, 60)
        Me.LayoutControlItemVyber.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemVyber.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVyber.TextVisible = False
        '
        'LayoutControlItemExport
        '
        Me.LayoutControlItemExport.Control = Me.DropDownButtonExport
        Me.LayoutControlItemExport.Location = New System.Drawing.Point(422, 468)
        Me.LayoutControlItemExport.MinSize = New System.Drawing.Size(67, 32)
        Me.LayoutControlItemExport.Name = "LayoutControlItemExport"
        Me.LayoutControlItemExport.Size = New System.Drawing.Size(95, 60)
        Me.LayoutControlItemExport.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemExport.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemExport.TextVisible = False
        '
        'BLayoutControlItemEnumDatumuTlace
        '
        Me.BLayoutControlItemEnumDatumuTlace.Control = Me.BImageComboBoxEditEnumDatumuTlace
        Me.BLayoutControlItemEnumDatumuTlace.Location = New System.Drawing.Point(114, 468)
        Me.BLayoutControlItemEnumDatumuTlace.Name = "BLayoutControlItemEnumDatumuTlace"
        Me.BLayoutControlItemEnumDatumuTlace.Size = New System.Drawing.Size(171, 30)
        resources.ApplyResources(Me.BLayoutControlItemEnumDatumuTlace, "BLayoutControlItemEnumDatumuTlace")
        Me.BLayoutControlItemEnumDatumuTlace.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemEnumDatumuTlace.TextSize = New System.Drawing.Size(57, 13)
        Me.BLayoutControlItemEnumDatumuTlace.TextToControlDistance = 5
        '
        'BLayoutControlItemDatumTlace
        '
        Me.BLayoutControlItemDatumTlace.Control = Me.BDateEditDatumTlace
        Me.BLayoutControlItemDatumTlace.Location = New System.Drawing.Point(114, 498)
        Me.BLayoutControlItemDatumTlace.Name = "BLayoutControlItemDatumTlace"
        Me.BLayoutControlItemDatumTlace.Size = New System.Drawing.Size(171, 30)
        Me.BLayoutControlItemDatumTlace.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDatumTlace.TextVisible = False
        '
        'ToolTipController1
        '
        Me.ToolTipController1.AutoPopDelay = 50000
        Me.ToolTipController1.CloseOnClick = DevExpress.Utils.DefaultBoolean.[True]
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.ImageList1, "ImageList1")
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'PopupMenuVsetky
        '
        Me.PopupMenuVsetky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarBtnPridatDoOblubenych), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPridajNovyVlastny), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDelVlastny)})
        Me.PopupMenuVsetky.Manager = Me.BarManager1
        Me.PopupMenuVsetky.Name = "PopupMenuVsetky"
        '
        'PopupMenuOblubene
        '
        Me.PopupMenuOblubene.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarBtnOdstranit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarBtnNovaSkupina), New DevExpress.XtraBars.LinkPersistInfo(Me.BarBtnPremenovatSkupinu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarBtnObnovit)})
        Me.PopupMenuOblubene.Manager = Me.BarManager1
        Me.PopupMenuOblubene.Name = "PopupMenuOblubene"
        '
        'TlacakForm
        '
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.cmdZrusit
        Me.Controls.Add(Me.LayoutControlParametre)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("TlacakForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.LayNewPouzit = False
        Me.Name = "TlacakForm"
        CType(Me.TreeListVsetky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlParametre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlParametre.ResumeLayout(False)
        CType(Me.BDateEditDatumTlace.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumTlace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditEnumDatumuTlace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupNastavenia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupNastavenia.ResumeLayout(False)
        CType(Me.PopupMenuDesigner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeListAktualne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeListOblubene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTreeListy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupVsetky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupAktualne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupOblubene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKoniec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNadpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelZostava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNahlad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemEnumDatumuTlace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatumTlace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuVsetky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuOblubene, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

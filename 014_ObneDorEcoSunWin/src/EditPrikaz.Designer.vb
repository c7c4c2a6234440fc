Partial Class EditPrikaz
    Inherits ObneDor.Fw.Win._frmEditDetail


    'Note: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPrikaz))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonOdoslatCezAPI = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditTlacQR = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKumulovatSEPA = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKontrTlacPozn = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton7 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGenerujXML = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditSumaUhrad = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSumaPoloziek = New ObneDor.Fw.Win.bCalcEdit()
        Me.DropDownButtonTrovy0 = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BLookUpEditXpcParZah = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSimpleButton4 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton3 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXpcOsoba = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditMiesto = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditGenr = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditDir = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazSub = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridPolozkyHB = New ObneDor.EcoSun.Win.uPanelGridPrikazPol()
        Me.BLookUpEditXpcTypHB = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXpcBankUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditOkamzitaPlatbaInstant = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKumulovatSEPA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOkamzitaPlatbaInstant = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditTlacQR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKumulovatSEPA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKontrTlacPozn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaUhrad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaPoloziek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcParZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMiesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditGenr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditGenr.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazSub.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTypHB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcBankUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOkamzitaPlatbaInstant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKumulovatSEPA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOkamzitaPlatbaInstant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2})
        Me.BarManagerEdit.MaxItemId = 12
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
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOdoslatCezAPI)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacQR)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKumulovatSEPA)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKontrTlacPozn)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton7)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGenerujXML)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaUhrad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaPoloziek)
        Me.BLayoutControl1.Controls.Add(Me.DropDownButtonTrovy0)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcParZah)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton4)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton3)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMiesto)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditGenr)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDir)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazSub)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozkyHB)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTypHB)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcBankUcet)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOkamzitaPlatbaInstant)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27})
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(872, 357, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSimpleButtonOdoslatCezAPI
        '
        Me.BSimpleButtonOdoslatCezAPI.EnterIndex = 0
        Me.BSimpleButtonOdoslatCezAPI.EnterMoveNextControl = False
        Me.BSimpleButtonOdoslatCezAPI.EnterStop = False
        Me.BSimpleButtonOdoslatCezAPI.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.exporttoxml_16x16
        Me.BSimpleButtonOdoslatCezAPI.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        resources.ApplyResources(Me.BSimpleButtonOdoslatCezAPI, "BSimpleButtonOdoslatCezAPI")
        Me.BSimpleButtonOdoslatCezAPI.Name = "BSimpleButtonOdoslatCezAPI"
        Me.BSimpleButtonOdoslatCezAPI.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdoslatCezAPI.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacQR
        '
        Me.BCheckEditTlacQR.EnterIndex = 0
        Me.BCheckEditTlacQR.EnterStop = False
        Me.BCheckEditTlacQR.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditTlacQR, "BCheckEditTlacQR")
        Me.BCheckEditTlacQR.MenuManager = Me.BarManagerEdit
        Me.BCheckEditTlacQR.Name = "BCheckEditTlacQR"
        Me.BCheckEditTlacQR.Properties.Caption = resources.GetString("BCheckEditTlacQR.Properties.Caption")
        Me.BCheckEditTlacQR.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKumulovatSEPA
        '
        Me.BCheckEditKumulovatSEPA.EnterIndex = 0
        Me.BCheckEditKumulovatSEPA.EnterStop = False
        Me.BCheckEditKumulovatSEPA.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditKumulovatSEPA, "BCheckEditKumulovatSEPA")
        Me.BCheckEditKumulovatSEPA.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKumulovatSEPA.Name = "BCheckEditKumulovatSEPA"
        Me.BCheckEditKumulovatSEPA.Properties.Caption = resources.GetString("BCheckEditKumulovatSEPA.Properties.Caption")
        Me.BCheckEditKumulovatSEPA.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKontrTlacPozn
        '
        Me.BCheckEditKontrTlacPozn.EnterIndex = 0
        Me.BCheckEditKontrTlacPozn.EnterStop = False
        Me.BCheckEditKontrTlacPozn.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditKontrTlacPozn, "BCheckEditKontrTlacPozn")
        Me.BCheckEditKontrTlacPozn.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKontrTlacPozn.Name = "BCheckEditKontrTlacPozn"
        Me.BCheckEditKontrTlacPozn.Properties.Caption = resources.GetString("BCheckEditKontrTlacPozn.Properties.Caption")
        Me.BCheckEditKontrTlacPozn.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton7
        '
        Me.BSimpleButton7.EnterIndex = 0
        Me.BSimpleButton7.EnterMoveNextControl = False
        Me.BSimpleButton7.EnterStop = False
        Me.BSimpleButton7.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.MenuBar_Print
        Me.BSimpleButton7.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        resources.ApplyResources(Me.BSimpleButton7, "BSimpleButton7")
        Me.BSimpleButton7.Name = "BSimpleButton7"
        Me.BSimpleButton7.PaintDisabledAsEnabled = False
        Me.BSimpleButton7.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonGenerujXML
        '
        Me.BSimpleButtonGenerujXML.EnterIndex = 0
        Me.BSimpleButtonGenerujXML.EnterMoveNextControl = False
        Me.BSimpleButtonGenerujXML.EnterStop = False
        Me.BSimpleButtonGenerujXML.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGenerujXML.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonGenerujXML.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        resources.ApplyResources(Me.BSimpleButtonGenerujXML, "BSimpleButtonGenerujXML")
        Me.BSimpleButtonGenerujXML.Name = "BSimpleButtonGenerujXML"
        Me.BSimpleButtonGenerujXML.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerujXML.StyleController = Me.BLayoutControl1
        '
        'BCalcEditSumaUhrad
        '
        Me.BCalcEditSumaUhrad.EnterIndex = 0
        Me.BCalcEditSumaUhrad.EnterStop = False
        Me.BCalcEditSumaUhrad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaUhrad, "BCalcEditSumaUhrad")
        Me.BCalcEditSumaUhrad.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaUhrad.Name = "BCalcEditSumaUhrad"
        Me.BCalcEditSumaUhrad.NemenitDisabledColor = False
        Me.BCalcEditSumaUhrad.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaUhrad.NezobrazovatNulu = False
        Me.BCalcEditSumaUhrad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditSumaUhrad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditSumaUhrad.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaUhrad.Properties.ReadOnly = True
        Me.BCalcEditSumaUhrad.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaUhrad.TabStop = False
        Me.BCalcEditSumaUhrad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaPoloziek
        '
        Me.BCalcEditSumaPoloziek.EnterIndex = 0
        Me.BCalcEditSumaPoloziek.EnterStop = False
        Me.BCalcEditSumaPoloziek.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaPoloziek, "BCalcEditSumaPoloziek")
        Me.BCalcEditSumaPoloziek.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaPoloziek.Name = "BCalcEditSumaPoloziek"
        Me.BCalcEditSumaPoloziek.NemenitDisabledColor = False
        Me.BCalcEditSumaPoloziek.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaPoloziek.NezobrazovatNulu = False
        Me.BCalcEditSumaPoloziek.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditSumaPoloziek.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditSumaPoloziek.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaPoloziek.Properties.ReadOnly = True
        Me.BCalcEditSumaPoloziek.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaPoloziek.TabStop = False
        Me.BCalcEditSumaPoloziek.ZobrazovatNulyZaDesCiarkou = False
        '
        'DropDownButtonTrovy0
        '
        Me.DropDownButtonTrovy0.DropDownControl = Me.PopupMenu1
        Me.DropDownButtonTrovy0.ImageOptions.Image = CType(resources.GetObject("DropDownButtonTrovy0.ImageOptions.Image"), System.Drawing.Image)
        Me.DropDownButtonTrovy0.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        resources.ApplyResources(Me.DropDownButtonTrovy0, "DropDownButtonTrovy0")
        Me.DropDownButtonTrovy0.MenuManager = Me.BarManagerEdit
        Me.DropDownButtonTrovy0.Name = "DropDownButtonTrovy0"
        Me.DropDownButtonTrovy0.StyleController = Me.BLayoutControl1
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2, True)})
        Me.PopupMenu1.Manager = Me.BarManagerEdit
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 10
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 11
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BLookUpEditXpcParZah
        '
        Me.BLookUpEditXpcParZah.DajLenPrezeranie = False
        Me.BLookUpEditXpcParZah.DetailMember = Nothing
        Me.BLookUpEditXpcParZah.EditValueObject = Nothing
        Me.BLookUpEditXpcParZah.EnterIndex = 0
        Me.BLookUpEditXpcParZah.EnterMoveNextControl = True
        Me.BLookUpEditXpcParZah.EnterStop = False
        Me.BLookUpEditXpcParZah.Funkcie = Nothing
        Me.BLookUpEditXpcParZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcParZah, "BLookUpEditXpcParZah")
        Me.BLookUpEditXpcParZah.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcParZah.Name = "BLookUpEditXpcParZah"
        Me.BLookUpEditXpcParZah.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcParZah.NoUpAndDown = True
        Me.BLookUpEditXpcParZah.ParentObject = Nothing
        Me.BLookUpEditXpcParZah.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcParZah.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcParZah.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcParZah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcParZah.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcParZah.Properties.NullText = resources.GetString("BLookUpEditXpcParZah.Properties.NullText")
        Me.BLookUpEditXpcParZah.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcParZah.VypniEditTlacitka = False
        Me.BLookUpEditXpcParZah.VypniGridTlacitko = True
        Me.BLookUpEditXpcParZah.VypniNovy = False
        Me.BLookUpEditXpcParZah.VypniTriBodkyTlacitka = False
        '
        'BSimpleButton4
        '
        Me.BSimpleButton4.EnterIndex = 0
        Me.BSimpleButton4.EnterMoveNextControl = False
        Me.BSimpleButton4.EnterStop = False
        Me.BSimpleButton4.ImageOptions.Image = CType(resources.GetObject("BSimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButton4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButton4, "BSimpleButton4")
        Me.BSimpleButton4.Name = "BSimpleButton4"
        Me.BSimpleButton4.PaintDisabledAsEnabled = False
        Me.BSimpleButton4.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton3
        '
        Me.BSimpleButton3.EnterIndex = 0
        Me.BSimpleButton3.EnterMoveNextControl = False
        Me.BSimpleButton3.EnterStop = False
        Me.BSimpleButton3.ImageOptions.Image = CType(resources.GetObject("BSimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButton3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButton3, "BSimpleButton3")
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.PaintDisabledAsEnabled = False
        Me.BSimpleButton3.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcOsoba
        '
        Me.BLookUpEditXpcOsoba.DajLenPrezeranie = False
        Me.BLookUpEditXpcOsoba.DetailMember = Nothing
        Me.BLookUpEditXpcOsoba.EditValueObject = Nothing
        Me.BLookUpEditXpcOsoba.EnterIndex = 0
        Me.BLookUpEditXpcOsoba.EnterMoveNextControl = True
        Me.BLookUpEditXpcOsoba.EnterStop = False
        Me.BLookUpEditXpcOsoba.Funkcie = Nothing
        Me.BLookUpEditXpcOsoba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcOsoba, "BLookUpEditXpcOsoba")
        Me.BLookUpEditXpcOsoba.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcOsoba.Name = "BLookUpEditXpcOsoba"
        Me.BLookUpEditXpcOsoba.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcOsoba.NoUpAndDown = True
        Me.BLookUpEditXpcOsoba.ParentObject = Nothing
        Me.BLookUpEditXpcOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcOsoba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcOsoba.Properties.NullText = resources.GetString("BLookUpEditXpcOsoba.Properties.NullText")
        Me.BLookUpEditXpcOsoba.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcOsoba.VypniEditTlacitka = False
        Me.BLookUpEditXpcOsoba.VypniGridTlacitko = False
        Me.BLookUpEditXpcOsoba.VypniNovy = False
        Me.BLookUpEditXpcOsoba.VypniTriBodkyTlacitka = True
        '
        'BTextEditMiesto
        '
        Me.BTextEditMiesto.EnterIndex = 0
        Me.BTextEditMiesto.EnterMoveNextControl = True
        Me.BTextEditMiesto.EnterStop = False
        Me.BTextEditMiesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMiesto, "BTextEditMiesto")
        Me.BTextEditMiesto.Name = "BTextEditMiesto"
        Me.BTextEditMiesto.NoUpAndDown = True
        Me.BTextEditMiesto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMiesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditMiesto.StyleController = Me.BLayoutControl1
        '
        'BDateEditGenr
        '
        resources.ApplyResources(Me.BDateEditGenr, "BDateEditGenr")
        Me.BDateEditGenr.EnterIndex = 0
        Me.BDateEditGenr.EnterMoveNextControl = True
        Me.BDateEditGenr.EnterStop = False
        Me.BDateEditGenr.HodnotaAutomatickyPamatat = False
        Me.BDateEditGenr.MenuManager = Me.BarManagerEdit
        Me.BDateEditGenr.Name = "BDateEditGenr"
        Me.BDateEditGenr.NoUpAndDown = True
        Me.BDateEditGenr.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditGenr.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditGenr.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditGenr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditGenr.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditGenr.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditGenr.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditGenr.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditGenr.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditGenr.Properties.Mask.EditMask = resources.GetString("BDateEditGenr.Properties.Mask.EditMask")
        Me.BDateEditGenr.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditGenr.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditGenr.Properties.ReadOnly = True
        Me.BDateEditGenr.Properties.ShowWeekNumbers = True
        Me.BDateEditGenr.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditGenr.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
        Me.BDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'BTextEditDir
        '
        Me.BTextEditDir.EnterIndex = 0
        Me.BTextEditDir.EnterMoveNextControl = True
        Me.BTextEditDir.EnterStop = False
        Me.BTextEditDir.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDir, "BTextEditDir")
        Me.BTextEditDir.Name = "BTextEditDir"
        Me.BTextEditDir.NoUpAndDown = True
        Me.BTextEditDir.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDir.Properties.ReadOnly = True
        Me.BTextEditDir.ReadOnlyKeepNormalColors = True
        Me.BTextEditDir.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazSub
        '
        Me.BTextEditNazSub.EnterIndex = 0
        Me.BTextEditNazSub.EnterMoveNextControl = True
        Me.BTextEditNazSub.EnterStop = False
        Me.BTextEditNazSub.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazSub, "BTextEditNazSub")
        Me.BTextEditNazSub.Name = "BTextEditNazSub"
        Me.BTextEditNazSub.NoUpAndDown = True
        Me.BTextEditNazSub.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazSub.Properties.ReadOnly = True
        Me.BTextEditNazSub.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazSub.StyleController = Me.BLayoutControl1
        '
        'UPanelGridPolozkyHB
        '
        Me.UPanelGridPolozkyHB.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozkyHB.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPolozkyHB.ChangeColumnsDict = Nothing
        Me.UPanelGridPolozkyHB.CheckEditSepa = False
        Me.UPanelGridPolozkyHB.DataObjectType = Nothing
        Me.UPanelGridPolozkyHB.DataSource = Nothing
        Me.UPanelGridPolozkyHB.DataTypeCollection = Nothing
        Me.UPanelGridPolozkyHB.DC_Postfix = ""
        Me.UPanelGridPolozkyHB.ExportImport = False
        Me.UPanelGridPolozkyHB.filteringUIContext = Nothing
        Me.UPanelGridPolozkyHB.FormatColumnsDict = Nothing
        Me.UPanelGridPolozkyHB.GridID = Nothing
        Me.UPanelGridPolozkyHB.GridStatusBar = 0
        Me.UPanelGridPolozkyHB.IsLinqDatasource = False
        Me.UPanelGridPolozkyHB.jePrezeraciMod = False
        Me.UPanelGridPolozkyHB.KontrolovatChybneSumare = False
        Me.UPanelGridPolozkyHB.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPolozkyHB, "UPanelGridPolozkyHB")
        Me.UPanelGridPolozkyHB.MaSumary = False
        Me.UPanelGridPolozkyHB.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPolozkyHB.Name = "UPanelGridPolozkyHB"
        Me.UPanelGridPolozkyHB.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozkyHB.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozkyHB.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozkyHB.NedavatMesiacDoTextu = False
        Me.UPanelGridPolozkyHB.NotSaveRestore = False
        Me.UPanelGridPolozkyHB.oAplikaciaData = Nothing
        Me.UPanelGridPolozkyHB.oAplikaciaWin = Nothing
        Me.UPanelGridPolozkyHB.ObdobiePanelu = Nothing
        Me.UPanelGridPolozkyHB.Oid = ""
        Me.UPanelGridPolozkyHB.OidPrikazu = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozkyHB.oStlpceHelper = Nothing
        Me.UPanelGridPolozkyHB.ParentPanel = Nothing
        Me.UPanelGridPolozkyHB.PivotForm = Nothing
        Me.UPanelGridPolozkyHB.PomObjectType = Nothing
        Me.UPanelGridPolozkyHB.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozkyHB.PriamaTlac = False
        Me.UPanelGridPolozkyHB.QuickSearchEnabled = False
        Me.UPanelGridPolozkyHB.RiadkovaEditacia = False
        Me.UPanelGridPolozkyHB.RokVisible = False
        Me.UPanelGridPolozkyHB.SchovavatTooBar = False
        Me.UPanelGridPolozkyHB.SchovavatZalozku = False
        Me.UPanelGridPolozkyHB.SpravcaRozlozeni = Nothing
        Me.UPanelGridPolozkyHB.StlpcePostFix = Nothing
        Me.UPanelGridPolozkyHB.StlpcePostFixPivot = Nothing
        Me.UPanelGridPolozkyHB.Uow = Nothing
        Me.UPanelGridPolozkyHB.UseQuickSearch = True
        Me.UPanelGridPolozkyHB.ZakazKopia = False
        Me.UPanelGridPolozkyHB.ZobrazitBarNadpis = True
        '
        'BLookUpEditXpcTypHB
        '
        Me.BLookUpEditXpcTypHB.DajLenPrezeranie = False
        Me.BLookUpEditXpcTypHB.DetailMember = Nothing
        Me.BLookUpEditXpcTypHB.EditValueObject = Nothing
        Me.BLookUpEditXpcTypHB.EnterIndex = 0
        Me.BLookUpEditXpcTypHB.EnterMoveNextControl = True
        Me.BLookUpEditXpcTypHB.EnterStop = False
        Me.BLookUpEditXpcTypHB.Funkcie = Nothing
        Me.BLookUpEditXpcTypHB.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcTypHB, "BLookUpEditXpcTypHB")
        Me.BLookUpEditXpcTypHB.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcTypHB.Name = "BLookUpEditXpcTypHB"
        Me.BLookUpEditXpcTypHB.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTypHB.NoUpAndDown = True
        Me.BLookUpEditXpcTypHB.ParentObject = Nothing
        Me.BLookUpEditXpcTypHB.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcTypHB.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcTypHB.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcTypHB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcTypHB.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcTypHB.Properties.NullText = resources.GetString("BLookUpEditXpcTypHB.Properties.NullText")
        Me.BLookUpEditXpcTypHB.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTypHB.VypniEditTlacitka = False
        Me.BLookUpEditXpcTypHB.VypniGridTlacitko = False
        Me.BLookUpEditXpcTypHB.VypniNovy = False
        Me.BLookUpEditXpcTypHB.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcBankUcet
        '
        Me.BLookUpEditXpcBankUcet.DajLenPrezeranie = False
        Me.BLookUpEditXpcBankUcet.DetailMember = Nothing
        Me.BLookUpEditXpcBankUcet.EditValueObject = Nothing
        Me.BLookUpEditXpcBankUcet.EnterIndex = 0
        Me.BLookUpEditXpcBankUcet.EnterMoveNextControl = True
        Me.BLookUpEditXpcBankUcet.EnterStop = False
        Me.BLookUpEditXpcBankUcet.Funkcie = Nothing
        Me.BLookUpEditXpcBankUcet.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcBankUcet, "BLookUpEditXpcBankUcet")
        Me.BLookUpEditXpcBankUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcBankUcet.Name = "BLookUpEditXpcBankUcet"
        Me.BLookUpEditXpcBankUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcBankUcet.NoUpAndDown = True
        Me.BLookUpEditXpcBankUcet.ParentObject = Nothing
        Me.BLookUpEditXpcBankUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcBankUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcBankUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcBankUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcBankUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcBankUcet.Properties.NullText = resources.GetString("BLookUpEditXpcBankUcet.Properties.NullText")
        Me.BLookUpEditXpcBankUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcBankUcet.VypniEditTlacitka = False
        Me.BLookUpEditXpcBankUcet.VypniGridTlacitko = False
        Me.BLookUpEditXpcBankUcet.VypniNovy = False
        Me.BLookUpEditXpcBankUcet.VypniTriBodkyTlacitka = False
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
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOkamzitaPlatbaInstant
        '
        Me.BCheckEditOkamzitaPlatbaInstant.EnterIndex = 0
        Me.BCheckEditOkamzitaPlatbaInstant.EnterStop = False
        Me.BCheckEditOkamzitaPlatbaInstant.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditOkamzitaPlatbaInstant, "BCheckEditOkamzitaPlatbaInstant")
        Me.BCheckEditOkamzitaPlatbaInstant.Name = "BCheckEditOkamzitaPlatbaInstant"
        Me.BCheckEditOkamzitaPlatbaInstant.Properties.Caption = resources.GetString("BCheckEditOkamzitaPlatbaInstant.Properties.Caption")
        Me.BCheckEditOkamzitaPlatbaInstant.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BLookUpEditXpcParZah
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(682, 98)
        Me.LayoutControlItem27.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(104, 13)
        Me.LayoutControlItem27.TextToControlDistance = 5
        Me.LayoutControlItem27.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem33, Me.LayoutControlItem32, Me.LayoutControlItem34, Me.EmptySpaceItem3, Me.LayoutControlItem3, Me.LayoutControlItem8, Me.EmptySpaceItem2, Me.LayoutControlItem18, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.SimpleSeparator1, Me.BLayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(912, 499)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(892, 145)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup5, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem7, Me.LayoutControlItem2, Me.EmptySpaceItem9, Me.LayoutControlItem4, Me.BLayoutControlItemKumulovatSEPA, Me.BLayoutControlItemOkamzitaPlatbaInstant, Me.EmptySpaceItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(866, 96)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(216, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXpcBankUcet
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(482, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(866, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(47, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(216, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(650, 24)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXpcTypHB
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(492, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(374, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(47, 13)
        '
        'BLayoutControlItemKumulovatSEPA
        '
        Me.BLayoutControlItemKumulovatSEPA.Control = Me.BCheckEditKumulovatSEPA
        Me.BLayoutControlItemKumulovatSEPA.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemKumulovatSEPA.Name = "BLayoutControlItemKumulovatSEPA"
        Me.BLayoutControlItemKumulovatSEPA.Size = New System.Drawing.Size(482, 24)
        Me.BLayoutControlItemKumulovatSEPA.TextVisible = False
        '
        'BLayoutControlItemOkamzitaPlatbaInstant
        '
        Me.BLayoutControlItemOkamzitaPlatbaInstant.Control = Me.BCheckEditOkamzitaPlatbaInstant
        resources.ApplyResources(Me.BLayoutControlItemOkamzitaPlatbaInstant, "BLayoutControlItemOkamzitaPlatbaInstant")
        Me.BLayoutControlItemOkamzitaPlatbaInstant.Location = New System.Drawing.Point(492, 72)
        Me.BLayoutControlItemOkamzitaPlatbaInstant.Name = "BLayoutControlItemOkamzitaPlatbaInstant"
        Me.BLayoutControlItemOkamzitaPlatbaInstant.Size = New System.Drawing.Size(374, 24)
        Me.BLayoutControlItemOkamzitaPlatbaInstant.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(482, 48)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlGroup5
        '
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem20, Me.EmptySpaceItem8, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(866, 96)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextEditMiesto
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(433, 24)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(47, 13)
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(433, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(433, 24)
        '
        'EmptySpaceItem5
        '
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(433, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(433, 24)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BLookUpEditXpcOsoba
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(433, 24)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(47, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(433, 48)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(433, 48)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditKontrTlacPozn
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(216, 48)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditTlacQR
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(216, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(217, 48)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem10, Me.LayoutControlItem23, Me.LayoutControlItem11, Me.LayoutControlItem24, Me.EmptySpaceItem10})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(866, 96)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BDateEditGenr
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(195, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditNazSub
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(195, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BSimpleButton3
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(424, 0)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(28, 20)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(34, 24)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditDir
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(458, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(374, 24)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BSimpleButton4
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(832, 0)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(28, 20)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(34, 24)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(866, 72)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BSimpleButtonGenerujXML
        Me.LayoutControlItem33.Location = New System.Drawing.Point(742, 155)
        Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(150, 43)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(150, 43)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(150, 43)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.DropDownButtonTrovy0
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(294, 155)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(149, 43)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(149, 43)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(149, 43)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BSimpleButton7
        Me.LayoutControlItem34.Location = New System.Drawing.Point(443, 155)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(149, 43)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(149, 43)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(149, 43)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 155)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(294, 43)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridPolozkyHB
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 209)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(892, 246)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditSumaUhrad
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.ImageOptions.Image = CType(resources.GetObject("LayoutControlItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 455)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(277, 455)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(615, 24)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCalcEditSumaPoloziek
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(190, 455)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(87, 24)
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(4, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 198)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(788, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(788, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(892, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 145)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(892, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 208)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(892, 1)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSimpleButtonOdoslatCezAPI
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(592, 155)
        Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(150, 43)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(150, 43)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(150, 43)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EditPrikaz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditPrikaz.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditPrikaz"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditTlacQR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKumulovatSEPA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKontrTlacPozn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaUhrad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaPoloziek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcParZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMiesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditGenr.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditGenr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazSub.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcTypHB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcBankUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOkamzitaPlatbaInstant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKumulovatSEPA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOkamzitaPlatbaInstant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

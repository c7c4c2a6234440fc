Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditBankovyDoklad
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditBankovyDoklad))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditParovatIdOrgACiastky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditParovatAkZhodaVsCiastka = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonHromadneOdpojeniePlatieb = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditNovyZostatokCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKreditCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDebetCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditStaryZostatokCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.btnParovanie = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditDebet = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKredit = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelGridPolozky = New uPanelGridBankovyDokladPol()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXpcBanka = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditDruh = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditStaryZostatok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNovyZostatok = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layStaryZostatokCM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDebetCM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKreditCM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNovyZostatokCM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHromadneOdpojeniePlatieb = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemParovatAkZhodaVsCiastka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemParovatPodlaIdOrganizacieACiastky = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditParovatIdOrgACiastky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditParovatAkZhodaVsCiastka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNovyZostatokCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKreditCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDebetCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditStaryZostatokCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDebet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcBanka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditStaryZostatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNovyZostatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStaryZostatokCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDebetCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKreditCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNovyZostatokCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHromadneOdpojeniePlatieb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemParovatAkZhodaVsCiastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemParovatPodlaIdOrganizacieACiastky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditParovatIdOrgACiastky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditParovatAkZhodaVsCiastka)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonHromadneOdpojeniePlatieb)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNovyZostatokCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKreditCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDebetCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditStaryZostatokCM)
        Me.BLayoutControl1.Controls.Add(Me.btnParovanie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDebet)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKredit)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozky)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcBanka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruh)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditStaryZostatok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNovyZostatok)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(786, 412, 283, 523)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditParovatIdOrgACiastky
        '
        Me.BCheckEditParovatIdOrgACiastky.EnterIndex = 0
        Me.BCheckEditParovatIdOrgACiastky.EnterStop = False
        Me.BCheckEditParovatIdOrgACiastky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditParovatIdOrgACiastky, "BCheckEditParovatIdOrgACiastky")
        Me.BCheckEditParovatIdOrgACiastky.MenuManager = Me.BarManagerEdit
        Me.BCheckEditParovatIdOrgACiastky.Name = "BCheckEditParovatIdOrgACiastky"
        Me.BCheckEditParovatIdOrgACiastky.Properties.Caption = resources.GetString("BCheckEditParovatIdOrgACiastky.Properties.Caption")
        Me.BCheckEditParovatIdOrgACiastky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditParovatAkZhodaVsCiastka
        '
        Me.BCheckEditParovatAkZhodaVsCiastka.EnterIndex = 0
        Me.BCheckEditParovatAkZhodaVsCiastka.EnterStop = False
        Me.BCheckEditParovatAkZhodaVsCiastka.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditParovatAkZhodaVsCiastka, "BCheckEditParovatAkZhodaVsCiastka")
        Me.BCheckEditParovatAkZhodaVsCiastka.MenuManager = Me.BarManagerEdit
        Me.BCheckEditParovatAkZhodaVsCiastka.Name = "BCheckEditParovatAkZhodaVsCiastka"
        Me.BCheckEditParovatAkZhodaVsCiastka.Properties.Caption = resources.GetString("BCheckEditParovatAkZhodaVsCiastka.Properties.Caption")
        Me.BCheckEditParovatAkZhodaVsCiastka.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonHromadneOdpojeniePlatieb
        '
        Me.BSimpleButtonHromadneOdpojeniePlatieb.EnterIndex = 0
        Me.BSimpleButtonHromadneOdpojeniePlatieb.EnterMoveNextControl = False
        Me.BSimpleButtonHromadneOdpojeniePlatieb.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonHromadneOdpojeniePlatieb, "BSimpleButtonHromadneOdpojeniePlatieb")
        Me.BSimpleButtonHromadneOdpojeniePlatieb.Name = "BSimpleButtonHromadneOdpojeniePlatieb"
        Me.BSimpleButtonHromadneOdpojeniePlatieb.PaintDisabledAsEnabled = False
        Me.BSimpleButtonHromadneOdpojeniePlatieb.StyleController = Me.BLayoutControl1
        '
        'BCalcEditNovyZostatokCM
        '
        Me.BCalcEditNovyZostatokCM.EnterIndex = 0
        Me.BCalcEditNovyZostatokCM.EnterMoveNextControl = True
        Me.BCalcEditNovyZostatokCM.EnterStop = False
        Me.BCalcEditNovyZostatokCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNovyZostatokCM, "BCalcEditNovyZostatokCM")
        Me.BCalcEditNovyZostatokCM.Name = "BCalcEditNovyZostatokCM"
        Me.BCalcEditNovyZostatokCM.NemenitDisabledColor = False
        Me.BCalcEditNovyZostatokCM.NezobrazovatKalkulacku = True
        Me.BCalcEditNovyZostatokCM.NezobrazovatNulu = False
        Me.BCalcEditNovyZostatokCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNovyZostatokCM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNovyZostatokCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditNovyZostatokCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKreditCM
        '
        Me.BCalcEditKreditCM.EnterIndex = 0
        Me.BCalcEditKreditCM.EnterMoveNextControl = True
        Me.BCalcEditKreditCM.EnterStop = False
        Me.BCalcEditKreditCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKreditCM, "BCalcEditKreditCM")
        Me.BCalcEditKreditCM.Name = "BCalcEditKreditCM"
        Me.BCalcEditKreditCM.NemenitDisabledColor = False
        Me.BCalcEditKreditCM.NezobrazovatKalkulacku = True
        Me.BCalcEditKreditCM.NezobrazovatNulu = False
        Me.BCalcEditKreditCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKreditCM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKreditCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditKreditCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDebetCM
        '
        Me.BCalcEditDebetCM.EnterIndex = 0
        Me.BCalcEditDebetCM.EnterMoveNextControl = True
        Me.BCalcEditDebetCM.EnterStop = False
        Me.BCalcEditDebetCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDebetCM, "BCalcEditDebetCM")
        Me.BCalcEditDebetCM.Name = "BCalcEditDebetCM"
        Me.BCalcEditDebetCM.NemenitDisabledColor = False
        Me.BCalcEditDebetCM.NezobrazovatKalkulacku = True
        Me.BCalcEditDebetCM.NezobrazovatNulu = False
        Me.BCalcEditDebetCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDebetCM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDebetCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditDebetCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditStaryZostatokCM
        '
        Me.BCalcEditStaryZostatokCM.EnterIndex = 0
        Me.BCalcEditStaryZostatokCM.EnterMoveNextControl = True
        Me.BCalcEditStaryZostatokCM.EnterStop = False
        Me.BCalcEditStaryZostatokCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStaryZostatokCM, "BCalcEditStaryZostatokCM")
        Me.BCalcEditStaryZostatokCM.Name = "BCalcEditStaryZostatokCM"
        Me.BCalcEditStaryZostatokCM.NemenitDisabledColor = False
        Me.BCalcEditStaryZostatokCM.NezobrazovatKalkulacku = True
        Me.BCalcEditStaryZostatokCM.NezobrazovatNulu = False
        Me.BCalcEditStaryZostatokCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStaryZostatokCM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStaryZostatokCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditStaryZostatokCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'btnParovanie
        '
        Me.btnParovanie.EnterIndex = 0
        Me.btnParovanie.EnterMoveNextControl = False
        Me.btnParovanie.EnterStop = False
        Me.btnParovanie.ImageOptions.Image = My.Resources.Resources.saldoparovanie
        resources.ApplyResources(Me.btnParovanie, "btnParovanie")
        Me.btnParovanie.Name = "btnParovanie"
        Me.btnParovanie.PaintDisabledAsEnabled = False
        Me.btnParovanie.StyleController = Me.BLayoutControl1
        '
        'BCalcEditDebet
        '
        Me.BCalcEditDebet.EnterIndex = 0
        Me.BCalcEditDebet.EnterMoveNextControl = True
        Me.BCalcEditDebet.EnterStop = False
        Me.BCalcEditDebet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDebet, "BCalcEditDebet")
        Me.BCalcEditDebet.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDebet.Name = "BCalcEditDebet"
        Me.BCalcEditDebet.NemenitDisabledColor = False
        Me.BCalcEditDebet.NezobrazovatKalkulacku = True
        Me.BCalcEditDebet.NezobrazovatNulu = False
        Me.BCalcEditDebet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDebet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDebet.StyleController = Me.BLayoutControl1
        Me.BCalcEditDebet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKredit
        '
        Me.BCalcEditKredit.EnterIndex = 0
        Me.BCalcEditKredit.EnterMoveNextControl = True
        Me.BCalcEditKredit.EnterStop = False
        Me.BCalcEditKredit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKredit, "BCalcEditKredit")
        Me.BCalcEditKredit.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKredit.Name = "BCalcEditKredit"
        Me.BCalcEditKredit.NemenitDisabledColor = False
        Me.BCalcEditKredit.NezobrazovatKalkulacku = True
        Me.BCalcEditKredit.NezobrazovatNulu = False
        Me.BCalcEditKredit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKredit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKredit.StyleController = Me.BLayoutControl1
        Me.BCalcEditKredit.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelGridPolozky
        '
        Me.UPanelGridPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPolozky.btnUhradaDel = Nothing
        Me.UPanelGridPolozky.btnUhradaPridaj = Nothing
        Me.UPanelGridPolozky.ChangeColumnsDict = Nothing
        Me.UPanelGridPolozky.DataObjectType = Nothing
        Me.UPanelGridPolozky.DataSource = Nothing
        Me.UPanelGridPolozky.DataTypeCollection = Nothing
        Me.UPanelGridPolozky.DC_Postfix = ""
        Me.UPanelGridPolozky.ExportImport = False
        Me.UPanelGridPolozky.filteringUIContext = Nothing
        Me.UPanelGridPolozky.FormatColumnsDict = Nothing
        Me.UPanelGridPolozky.grid = Nothing
        Me.UPanelGridPolozky.GridID = Nothing
        Me.UPanelGridPolozky.GridStatusBar = 0
        Me.UPanelGridPolozky.gv = Nothing
        Me.UPanelGridPolozky.IsLinqDatasource = False
        Me.UPanelGridPolozky.jePrezeraciMod = False
        Me.UPanelGridPolozky.KontrolovatChybneSumare = False
        Me.UPanelGridPolozky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPolozky, "UPanelGridPolozky")
        Me.UPanelGridPolozky.MaSumary = False
        Me.UPanelGridPolozky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPolozky.Name = "UPanelGridPolozky"
        Me.UPanelGridPolozky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozky.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozky.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozky.NedavatMesiacDoTextu = False
        Me.UPanelGridPolozky.NotSaveRestore = False
        Me.UPanelGridPolozky.oAplikaciaData = Nothing
        Me.UPanelGridPolozky.oAplikaciaWin = Nothing
        Me.UPanelGridPolozky.ObdobiePanelu = Nothing
        Me.UPanelGridPolozky.Oid = ""
        Me.UPanelGridPolozky.oStlpceHelper = Nothing
        Me.UPanelGridPolozky.ParentPanel = Nothing
        Me.UPanelGridPolozky.PivotForm = Nothing
        Me.UPanelGridPolozky.PomObjectType = Nothing
        Me.UPanelGridPolozky.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozky.PriamaTlac = False
        Me.UPanelGridPolozky.QuickSearchEnabled = False
        Me.UPanelGridPolozky.RiadkovaEditacia = False
        Me.UPanelGridPolozky.RokVisible = False
        Me.UPanelGridPolozky.SchovavatTooBar = False
        Me.UPanelGridPolozky.SchovavatZalozku = False
        Me.UPanelGridPolozky.SpravcaRozlozeni = Nothing
        Me.UPanelGridPolozky.StlpcePostFix = Nothing
        Me.UPanelGridPolozky.StlpcePostFixPivot = Nothing
        Me.UPanelGridPolozky.Uow = Nothing
        Me.UPanelGridPolozky.UseQuickSearch = True
        Me.UPanelGridPolozky.ZakazKopia = False
        Me.UPanelGridPolozky.ZobrazitBarNadpis = True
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
        'BLookUpEditXpcBanka
        '
        Me.BLookUpEditXpcBanka.DajLenPrezeranie = False
        Me.BLookUpEditXpcBanka.EditValueObject = Nothing
        Me.BLookUpEditXpcBanka.EnterIndex = 0
        Me.BLookUpEditXpcBanka.EnterMoveNextControl = True
        Me.BLookUpEditXpcBanka.EnterStop = False
        Me.BLookUpEditXpcBanka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcBanka, "BLookUpEditXpcBanka")
        Me.BLookUpEditXpcBanka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcBanka.Name = "BLookUpEditXpcBanka"
        Me.BLookUpEditXpcBanka.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcBanka.NoUpAndDown = True
        Me.BLookUpEditXpcBanka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcBanka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcBanka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcBanka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcBanka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcBanka.Properties.NullText = resources.GetString("BLookUpEditXpcBanka.Properties.NullText")
        Me.BLookUpEditXpcBanka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcBanka.VypniTriBodkyTlacitka = False
        '
        'BCalcEditCislo
        '
        resources.ApplyResources(Me.BCalcEditCislo, "BCalcEditCislo")
        Me.BCalcEditCislo.EnterIndex = 0
        Me.BCalcEditCislo.EnterMoveNextControl = True
        Me.BCalcEditCislo.EnterStop = False
        Me.BCalcEditCislo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCislo.Name = "BCalcEditCislo"
        Me.BCalcEditCislo.NemenitDisabledColor = False
        Me.BCalcEditCislo.NezobrazovatKalkulacku = True
        Me.BCalcEditCislo.NezobrazovatNulu = False
        Me.BCalcEditCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BCalcEditCislo.StyleController = Me.BLayoutControl1
        Me.BCalcEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditDruh
        '
        Me.BLookUpEditDruh.DajLenPrezeranie = False
        Me.BLookUpEditDruh.EditValueObject = Nothing
        Me.BLookUpEditDruh.EnterIndex = 0
        Me.BLookUpEditDruh.EnterMoveNextControl = True
        Me.BLookUpEditDruh.EnterStop = False
        Me.BLookUpEditDruh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDruh, "BLookUpEditDruh")
        Me.BLookUpEditDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDruh.Name = "BLookUpEditDruh"
        Me.BLookUpEditDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruh.NoUpAndDown = True
        Me.BLookUpEditDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruh.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruh.Properties.NullText = resources.GetString("BLookUpEditDruh.Properties.NullText")
        Me.BLookUpEditDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruh.VypniTriBodkyTlacitka = False
        '
        'BCalcEditStaryZostatok
        '
        Me.BCalcEditStaryZostatok.EnterIndex = 0
        Me.BCalcEditStaryZostatok.EnterMoveNextControl = True
        Me.BCalcEditStaryZostatok.EnterStop = False
        Me.BCalcEditStaryZostatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStaryZostatok, "BCalcEditStaryZostatok")
        Me.BCalcEditStaryZostatok.Name = "BCalcEditStaryZostatok"
        Me.BCalcEditStaryZostatok.NemenitDisabledColor = False
        Me.BCalcEditStaryZostatok.NezobrazovatKalkulacku = True
        Me.BCalcEditStaryZostatok.NezobrazovatNulu = False
        Me.BCalcEditStaryZostatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStaryZostatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStaryZostatok.StyleController = Me.BLayoutControl1
        Me.BCalcEditStaryZostatok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNovyZostatok
        '
        Me.BCalcEditNovyZostatok.EnterIndex = 0
        Me.BCalcEditNovyZostatok.EnterMoveNextControl = True
        Me.BCalcEditNovyZostatok.EnterStop = False
        Me.BCalcEditNovyZostatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNovyZostatok, "BCalcEditNovyZostatok")
        Me.BCalcEditNovyZostatok.Name = "BCalcEditNovyZostatok"
        Me.BCalcEditNovyZostatok.NemenitDisabledColor = False
        Me.BCalcEditNovyZostatok.NezobrazovatKalkulacku = True
        Me.BCalcEditNovyZostatok.NezobrazovatNulu = False
        Me.BCalcEditNovyZostatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNovyZostatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNovyZostatok.StyleController = Me.BLayoutControl1
        Me.BCalcEditNovyZostatok.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem13, Me.LayoutControlItem16, Me.LayoutControlItem1, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem4, Me.LayoutControlItem17, Me.LayoutControlItem6, Me.LayoutControlItem2, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem7, Me.SimpleLabelItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.layStaryZostatokCM, Me.layDebetCM, Me.layKreditCM, Me.layNovyZostatokCM, Me.BLayoutControlItemHromadneOdpojeniePlatieb, Me.BLayoutControlItemParovatAkZhodaVsCiastka, Me.BLayoutControlItemParovatPodlaIdOrganizacieACiastky})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(818, 385)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXpcBanka
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(479, 24)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.UPanelGridPolozky
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 202)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(798, 163)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCalcEditKredit
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditDruh
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(324, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(155, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(31, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(479, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(319, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(343, 58)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(455, 96)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditStaryZostatok
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCalcEditDebet
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditNovyZostatok
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditCislo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(204, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(110, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(31, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(479, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(319, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(798, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnParovanie
        Me.LayoutControlItem7.Location = New System.Drawing.Point(484, 154)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(167, 48)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 154)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(242, 48)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(150, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(194, 24)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(314, 24)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'layStaryZostatokCM
        '
        Me.layStaryZostatokCM.Control = Me.BCalcEditStaryZostatokCM
        Me.layStaryZostatokCM.Location = New System.Drawing.Point(194, 58)
        Me.layStaryZostatokCM.Name = "layStaryZostatokCM"
        Me.layStaryZostatokCM.Size = New System.Drawing.Size(149, 24)
        resources.ApplyResources(Me.layStaryZostatokCM, "layStaryZostatokCM")
        Me.layStaryZostatokCM.TextLocation = DevExpress.Utils.Locations.Left
        Me.layStaryZostatokCM.TextSize = New System.Drawing.Size(31, 13)
        '
        'layDebetCM
        '
        Me.layDebetCM.Control = Me.BCalcEditDebetCM
        Me.layDebetCM.Location = New System.Drawing.Point(194, 106)
        Me.layDebetCM.Name = "layDebetCM"
        Me.layDebetCM.Size = New System.Drawing.Size(149, 24)
        resources.ApplyResources(Me.layDebetCM, "layDebetCM")
        Me.layDebetCM.TextLocation = DevExpress.Utils.Locations.Left
        Me.layDebetCM.TextSize = New System.Drawing.Size(31, 13)
        '
        'layKreditCM
        '
        Me.layKreditCM.Control = Me.BCalcEditKreditCM
        Me.layKreditCM.Location = New System.Drawing.Point(194, 82)
        Me.layKreditCM.Name = "layKreditCM"
        Me.layKreditCM.Size = New System.Drawing.Size(149, 24)
        resources.ApplyResources(Me.layKreditCM, "layKreditCM")
        Me.layKreditCM.TextLocation = DevExpress.Utils.Locations.Left
        Me.layKreditCM.TextSize = New System.Drawing.Size(31, 13)
        '
        'layNovyZostatokCM
        '
        Me.layNovyZostatokCM.Control = Me.BCalcEditNovyZostatokCM
        Me.layNovyZostatokCM.Location = New System.Drawing.Point(194, 130)
        Me.layNovyZostatokCM.Name = "layNovyZostatokCM"
        Me.layNovyZostatokCM.Size = New System.Drawing.Size(149, 24)
        resources.ApplyResources(Me.layNovyZostatokCM, "layNovyZostatokCM")
        Me.layNovyZostatokCM.TextLocation = DevExpress.Utils.Locations.Left
        Me.layNovyZostatokCM.TextSize = New System.Drawing.Size(31, 13)
        '
        'BLayoutControlItemHromadneOdpojeniePlatieb
        '
        Me.BLayoutControlItemHromadneOdpojeniePlatieb.Control = Me.BSimpleButtonHromadneOdpojeniePlatieb
        Me.BLayoutControlItemHromadneOdpojeniePlatieb.Location = New System.Drawing.Point(651, 154)
        Me.BLayoutControlItemHromadneOdpojeniePlatieb.Name = "BLayoutControlItemHromadneOdpojeniePlatieb"
        Me.BLayoutControlItemHromadneOdpojeniePlatieb.Size = New System.Drawing.Size(147, 48)
        resources.ApplyResources(Me.BLayoutControlItemHromadneOdpojeniePlatieb, "BLayoutControlItemHromadneOdpojeniePlatieb")
        Me.BLayoutControlItemHromadneOdpojeniePlatieb.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemHromadneOdpojeniePlatieb.TextVisible = False
        '
        'BLayoutControlItemParovatAkZhodaVsCiastka
        '
        Me.BLayoutControlItemParovatAkZhodaVsCiastka.Control = Me.BCheckEditParovatAkZhodaVsCiastka
        Me.BLayoutControlItemParovatAkZhodaVsCiastka.Location = New System.Drawing.Point(242, 154)
        Me.BLayoutControlItemParovatAkZhodaVsCiastka.Name = "BLayoutControlItemParovatAkZhodaVsCiastka"
        Me.BLayoutControlItemParovatAkZhodaVsCiastka.Size = New System.Drawing.Size(242, 24)
        Me.BLayoutControlItemParovatAkZhodaVsCiastka.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemParovatAkZhodaVsCiastka.TextVisible = False
        '
        'BLayoutControlItemParovatPodlaIdOrganizacieACiastky
        '
        Me.BLayoutControlItemParovatPodlaIdOrganizacieACiastky.Control = Me.BCheckEditParovatIdOrgACiastky
        Me.BLayoutControlItemParovatPodlaIdOrganizacieACiastky.Location = New System.Drawing.Point(242, 178)
        Me.BLayoutControlItemParovatPodlaIdOrganizacieACiastky.Name = "BLayoutControlItemParovatPodlaIdOrganizacieACiastky"
        Me.BLayoutControlItemParovatPodlaIdOrganizacieACiastky.Size = New System.Drawing.Size(242, 24)
        Me.BLayoutControlItemParovatPodlaIdOrganizacieACiastky.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemParovatPodlaIdOrganizacieACiastky.TextVisible = False
        '
        'EditBankovyDoklad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditBankovyDoklad.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditBankovyDoklad"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditParovatIdOrgACiastky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditParovatAkZhodaVsCiastka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNovyZostatokCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKreditCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDebetCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStaryZostatokCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDebet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcBanka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStaryZostatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNovyZostatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStaryZostatokCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDebetCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKreditCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNovyZostatokCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHromadneOdpojeniePlatieb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemParovatAkZhodaVsCiastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemParovatPodlaIdOrganizacieACiastky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditCislo As Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditDruh As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcBanka As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPolozky As uPanelGridBankovyDokladPol
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDebet As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditKredit As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditStaryZostatok As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNovyZostatok As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnParovanie As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditNovyZostatokCM As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditKreditCM As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDebetCM As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditStaryZostatokCM As Fw.Win.bCalcEdit
    Friend WithEvents layStaryZostatokCM As Fw.Win.bLayoutControlItem
    Friend WithEvents layDebetCM As Fw.Win.bLayoutControlItem
    Friend WithEvents layKreditCM As Fw.Win.bLayoutControlItem
    Friend WithEvents layNovyZostatokCM As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonHromadneOdpojeniePlatieb As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemHromadneOdpojeniePlatieb As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditParovatAkZhodaVsCiastka As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemParovatAkZhodaVsCiastka As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditParovatIdOrgACiastky As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemParovatPodlaIdOrganizacieACiastky As Fw.Win.bLayoutControlItem
End Class
End Namespace

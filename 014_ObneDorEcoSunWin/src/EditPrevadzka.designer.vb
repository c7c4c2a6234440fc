Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Partial Class EditPrevadzka
      Inherits ObneDor.Fw.Win._frmEditDetail

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
                Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPrevadzka))
                Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
                Me.LayoutControlOrganizacia = New ObneDor.Fw.Win.bLayoutControl()
                Me.BTextEditTag1 = New ObneDor.Fw.Win.bTextEdit()
                Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
                Me.BGridLookUpEditXnoPartner = New ObneDor.Fw.Win.bGridLookUpEditXno()
                Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
                Me.BLookUpEditXnoMail = New ObneDor.Fw.Win.bLookUpEditXno()
                Me.BLookUpEditXnoFax = New ObneDor.Fw.Win.bLookUpEditXno()
                Me.BLookUpEditXnoMobil = New ObneDor.Fw.Win.bLookUpEditXno()
                Me.BLookUpEditXnoTelefon = New ObneDor.Fw.Win.bLookUpEditXno()
                Me.BLookUpEditXnoHlavnaOsoba = New ObneDor.Fw.Win.bLookUpEditXno()
                Me.BLookUpEditXnoFakturacnaAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
                Me.BLookUpEditXnoPostovaAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
                Me.BGridLookUpEditOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
                Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
                Me.BCheckZakAktivacia = New ObneDor.Fw.Win.bCheckEdit()
                Me.BTextEditESWID = New ObneDor.Fw.Win.bTextEdit()
                Me.BHyperLinkEditWeb = New ObneDor.Fw.Win.bHyperLinkEdit()
                Me.BLookUpZdroj = New ObneDor.Fw.Win.bLookUpEditXpc()
                Me.BLookUpDolezitost = New ObneDor.Fw.Win.bLookUpEditXpc()
                Me.BLookUpSkupina3 = New ObneDor.Fw.Win.bLookUpEditXpc()
                Me.BLookUpSkupina2 = New ObneDor.Fw.Win.bLookUpEditXpc()
                Me.BLookUpSkupina1 = New ObneDor.Fw.Win.bLookUpEditXpc()
                Me.BTextEditSkrNazov = New ObneDor.Fw.Win.bTextEdit()
                Me.BTextEditID = New ObneDor.Fw.Win.bTextEdit()
                Me.UPanelAktivity = New ObneDor.Fw.Win.uPanelGrid()
                Me.BLookUpZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
                Me.BLookUpStav = New ObneDor.Fw.Win.bLookUpEditXpc()
                Me.UPanelProdukty = New uPanelGridZariadenie()
                Me.UPanelCisla = New uPanelGridCislo()
                Me.UPanelProjekt = New uPanelGridProjekt()
                Me.UPanelPrilohy = New uPanelGridFileEcoSun()
                Me.UPanelAdresy = New uPanelGridAdresa()
                Me.UPanelOsoby = New uPanelGridOsoba()
                Me.UPanelUlohy = New uPanelGridUloha()
                Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
                Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItemZakAktivacia = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlGroupAktivity = New ObneDor.Fw.Win.bLayoutControlGroup()
                Me.LayoutControlItemZaznamy = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
                Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
                Me.LayoutControlGroupProdukty = New ObneDor.Fw.Win.bLayoutControlGroup()
                Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
                Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
                Me.LayoutControlItemAdresy = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
                Me.LayoutControlItemCisla = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.GroupOsoby = New ObneDor.Fw.Win.bLayoutControlGroup()
                Me.LayoutControlItemOsoby = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
                Me.LayoutControlItemAktivity = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
                Me.LayoutControlItemUlohy = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
                Me.LayoutControlItemPrilohy = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlGroup11 = New ObneDor.Fw.Win.bLayoutControlGroup()
                Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
                Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
                Me.LayoutControlGroup12 = New ObneDor.Fw.Win.bLayoutControlGroup()
                Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlGroup13 = New ObneDor.Fw.Win.bLayoutControlGroup()
                Me.LayoutControlItemTelefon = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItemPostovaAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItemMail = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItemHlavnaOsoba = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItemMobil = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
                Me.LayoutControlItemFakturacnaAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItemPartner = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItemFax = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
                Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
                Me.barVFPESW = New DevExpress.XtraBars.Bar()
                Me.BarButtonPridajDoESW = New DevExpress.XtraBars.BarButtonItem()
                Me.BarButtonOASISdata1 = New DevExpress.XtraBars.BarButtonItem()
                Me.BarESW = New DevExpress.XtraBars.Bar()
                Me.BarButtonPridajDoESW1 = New DevExpress.XtraBars.BarButtonItem()
                CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
                Me.LayoutControlOrganizacia.SuspendLayout()
                CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BGridLookUpEditXnoPartner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BLookUpEditXnoMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BLookUpEditXnoFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BLookUpEditXnoMobil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BLookUpEditXnoTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BLookUpEditXnoHlavnaOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BLookUpEditXnoFakturacnaAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BLookUpEditXnoPostovaAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BCheckZakAktivacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BTextEditESWID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BHyperLinkEditWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BLookUpZdroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BLookUpDolezitost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BLookUpSkupina3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BLookUpSkupina2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BLookUpSkupina1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BTextEditSkrNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BTextEditID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemZakAktivacia, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlGroupAktivity, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemZaznamy, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlGroupProdukty, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemAdresy, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemCisla, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.GroupOsoby, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemOsoby, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemAktivity, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemUlohy, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemPrilohy, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemTelefon, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemPostovaAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemMail, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemHlavnaOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemMobil, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemFakturacnaAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemPartner, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItemFax, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
                CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
                Me.SuspendLayout()
                '
                'BarButtonItemUlozZavri
                '
                Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
                '
                'BarManagerEdit
                '
                Me.BarManagerEdit.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarESW})
                Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonPridajDoESW1})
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
                Me.BarHlavny.OptionsBar.AllowQuickCustomization = false
                Me.BarHlavny.OptionsBar.DisableClose = true
                Me.BarHlavny.OptionsBar.DisableCustomization = true
                Me.BarHlavny.OptionsBar.DrawDragBorder = false
                Me.BarHlavny.OptionsBar.UseWholeRow = true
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
                Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = true
                Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = true
                '
                'RepositoryItemComboBoxVyber
                '
                Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
                '
                'LayoutControlOrganizacia
                '
                Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditTag1)
                Me.LayoutControlOrganizacia.Controls.Add(Me.RtFpanelPoznamka)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BGridLookUpEditXnoPartner)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXnoMail)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXnoFax)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXnoMobil)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXnoTelefon)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXnoHlavnaOsoba)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXnoFakturacnaAdresa)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXnoPostovaAdresa)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BGridLookUpEditOrganizacia)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckZakAktivacia)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditESWID)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BHyperLinkEditWeb)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpZdroj)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpDolezitost)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpSkupina3)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpSkupina2)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpSkupina1)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditSkrNazov)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditID)
                Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelAktivity)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpZodpovedny)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpStav)
                Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelProdukty)
                Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelCisla)
                Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelProjekt)
                Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelPrilohy)
                Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelAdresy)
                Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelOsoby)
                Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelUlohy)
                Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditNazov)
                Me.LayoutControlOrganizacia.Cursor = System.Windows.Forms.Cursors.Default
                resources.ApplyResources(Me.LayoutControlOrganizacia, "LayoutControlOrganizacia")
                Me.LayoutControlOrganizacia.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItemZakAktivacia, Me.LayoutControlGroupAktivity, Me.LayoutControlItem6})
                Me.LayoutControlOrganizacia.LayoutVersion = "3"
                Me.LayoutControlOrganizacia.Name = "LayoutControlOrganizacia"
                Me.LayoutControlOrganizacia.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(383, 453, 250, 350)
                Me.LayoutControlOrganizacia.OptionsFocus.AllowFocusGroups = false
                Me.LayoutControlOrganizacia.OptionsView.UseSkinIndents = false
                Me.LayoutControlOrganizacia.Root = Me.LayoutControlGroup1
                '
                'BTextEditTag1
                '
                Me.BTextEditTag1.EnterIndex = 0
                Me.BTextEditTag1.EnterMoveNextControl = true
                Me.BTextEditTag1.EnterStop = false
                Me.BTextEditTag1.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BTextEditTag1, "BTextEditTag1")
                Me.BTextEditTag1.MenuManager = Me.BarManagerEdit
                Me.BTextEditTag1.Name = "BTextEditTag1"
                Me.BTextEditTag1.NoUpAndDown = true
                Me.BTextEditTag1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTag1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BTextEditTag1.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BTextEditTag1.ReadOnlyKeepNormalColors = true
                Me.BTextEditTag1.StyleController = Me.LayoutControlOrganizacia
                '
                'RtFpanelPoznamka
                '
                resources.ApplyResources(Me.RtFpanelPoznamka, "RtFpanelPoznamka")
                Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
                Me.RtFpanelPoznamka.ParentPanel = Nothing
                '
                'BGridLookUpEditXnoPartner
                '
                Me.BGridLookUpEditXnoPartner.DetailMember = Nothing
                resources.ApplyResources(Me.BGridLookUpEditXnoPartner, "BGridLookUpEditXnoPartner")
                Me.BGridLookUpEditXnoPartner.EditValueObject = Nothing
                Me.BGridLookUpEditXnoPartner.EnterIndex = 0
                Me.BGridLookUpEditXnoPartner.EnterMoveNextControl = true
                Me.BGridLookUpEditXnoPartner.EnterStop = false
                Me.BGridLookUpEditXnoPartner.Funkcie = Nothing
                Me.BGridLookUpEditXnoPartner.HodnotaAutomatickyPamatat = false
                Me.BGridLookUpEditXnoPartner.MenuManager = Me.BarManagerEdit
                Me.BGridLookUpEditXnoPartner.Name = "BGridLookUpEditXnoPartner"
                Me.BGridLookUpEditXnoPartner.NoCriteriaAutoHodnota = false
                Me.BGridLookUpEditXnoPartner.NoUpAndDown = false
                Me.BGridLookUpEditXnoPartner.ParentObject = Nothing
                Me.BGridLookUpEditXnoPartner.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BGridLookUpEditXnoPartner.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoPartner.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BGridLookUpEditXnoPartner.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BGridLookUpEditXnoPartner.Properties.ImmediatePopup = true
                Me.BGridLookUpEditXnoPartner.Properties.NullText = resources.GetString("BGridLookUpEditXnoPartner.Properties.NullText")
                Me.BGridLookUpEditXnoPartner.Properties.View = Me.GridView1
                Me.BGridLookUpEditXnoPartner.StyleController = Me.LayoutControlOrganizacia
                Me.BGridLookUpEditXnoPartner.VypniEditTlacitka = false
                Me.BGridLookUpEditXnoPartner.VypniTriBodkyTlacitka = false
                Me.BGridLookUpEditXnoPartner.ZapniPictureButtons = false
                '
                'GridView1
                '
                Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
                Me.GridView1.Name = "GridView1"
                Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = false
                Me.GridView1.OptionsView.ShowGroupPanel = false
                '
                'BLookUpEditXnoMail
                '
                Me.BLookUpEditXnoMail.DajLenPrezeranie = false
                Me.BLookUpEditXnoMail.DetailMember = Nothing
                Me.BLookUpEditXnoMail.EditValueObject = Nothing
                Me.BLookUpEditXnoMail.EnterIndex = 0
                Me.BLookUpEditXnoMail.EnterMoveNextControl = true
                Me.BLookUpEditXnoMail.EnterStop = false
                Me.BLookUpEditXnoMail.Funkcie = Nothing
                Me.BLookUpEditXnoMail.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BLookUpEditXnoMail, "BLookUpEditXnoMail")
                Me.BLookUpEditXnoMail.MenuManager = Me.BarManagerEdit
                Me.BLookUpEditXnoMail.Name = "BLookUpEditXnoMail"
                Me.BLookUpEditXnoMail.NoCriteriaAutoHodnota = false
                Me.BLookUpEditXnoMail.NoUpAndDown = true
                Me.BLookUpEditXnoMail.ParentObject = Nothing
                Me.BLookUpEditXnoMail.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BLookUpEditXnoMail.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoMail.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BLookUpEditXnoMail.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BLookUpEditXnoMail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
                Me.BLookUpEditXnoMail.Properties.NullText = resources.GetString("BLookUpEditXnoMail.Properties.NullText")
                Me.BLookUpEditXnoMail.StyleController = Me.LayoutControlOrganizacia
                Me.BLookUpEditXnoMail.VypniEditTlacitka = false
                Me.BLookUpEditXnoMail.VypniGridTlacitko = true
                Me.BLookUpEditXnoMail.VypniTriBodkyTlacitka = false
                '
                'BLookUpEditXnoFax
                '
                Me.BLookUpEditXnoFax.DajLenPrezeranie = false
                Me.BLookUpEditXnoFax.DetailMember = Nothing
                Me.BLookUpEditXnoFax.EditValueObject = Nothing
                Me.BLookUpEditXnoFax.EnterIndex = 0
                Me.BLookUpEditXnoFax.EnterMoveNextControl = true
                Me.BLookUpEditXnoFax.EnterStop = false
                Me.BLookUpEditXnoFax.Funkcie = Nothing
                Me.BLookUpEditXnoFax.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BLookUpEditXnoFax, "BLookUpEditXnoFax")
                Me.BLookUpEditXnoFax.MenuManager = Me.BarManagerEdit
                Me.BLookUpEditXnoFax.Name = "BLookUpEditXnoFax"
                Me.BLookUpEditXnoFax.NoCriteriaAutoHodnota = false
                Me.BLookUpEditXnoFax.NoUpAndDown = true
                Me.BLookUpEditXnoFax.ParentObject = Nothing
                Me.BLookUpEditXnoFax.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BLookUpEditXnoFax.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoFax.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BLookUpEditXnoFax.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BLookUpEditXnoFax.Properties.NullText = resources.GetString("BLookUpEditXnoFax.Properties.NullText")
                Me.BLookUpEditXnoFax.StyleController = Me.LayoutControlOrganizacia
                Me.BLookUpEditXnoFax.VypniEditTlacitka = false
                Me.BLookUpEditXnoFax.VypniGridTlacitko = true
                Me.BLookUpEditXnoFax.VypniTriBodkyTlacitka = false
                '
                'BLookUpEditXnoMobil
                '
                Me.BLookUpEditXnoMobil.DajLenPrezeranie = false
                Me.BLookUpEditXnoMobil.DetailMember = Nothing
                Me.BLookUpEditXnoMobil.EditValueObject = Nothing
                Me.BLookUpEditXnoMobil.EnterIndex = 0
                Me.BLookUpEditXnoMobil.EnterMoveNextControl = true
                Me.BLookUpEditXnoMobil.EnterStop = false
                Me.BLookUpEditXnoMobil.Funkcie = Nothing
                Me.BLookUpEditXnoMobil.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BLookUpEditXnoMobil, "BLookUpEditXnoMobil")
                Me.BLookUpEditXnoMobil.MenuManager = Me.BarManagerEdit
                Me.BLookUpEditXnoMobil.Name = "BLookUpEditXnoMobil"
                Me.BLookUpEditXnoMobil.NoCriteriaAutoHodnota = false
                Me.BLookUpEditXnoMobil.NoUpAndDown = true
                Me.BLookUpEditXnoMobil.ParentObject = Nothing
                Me.BLookUpEditXnoMobil.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BLookUpEditXnoMobil.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoMobil.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BLookUpEditXnoMobil.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BLookUpEditXnoMobil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
                Me.BLookUpEditXnoMobil.Properties.NullText = resources.GetString("BLookUpEditXnoMobil.Properties.NullText")
                Me.BLookUpEditXnoMobil.StyleController = Me.LayoutControlOrganizacia
                Me.BLookUpEditXnoMobil.VypniEditTlacitka = false
                Me.BLookUpEditXnoMobil.VypniGridTlacitko = true
                Me.BLookUpEditXnoMobil.VypniTriBodkyTlacitka = false
                '
                'BLookUpEditXnoTelefon
                '
                Me.BLookUpEditXnoTelefon.DajLenPrezeranie = false
                Me.BLookUpEditXnoTelefon.DetailMember = Nothing
                Me.BLookUpEditXnoTelefon.EditValueObject = Nothing
                Me.BLookUpEditXnoTelefon.EnterIndex = 0
                Me.BLookUpEditXnoTelefon.EnterMoveNextControl = true
                Me.BLookUpEditXnoTelefon.EnterStop = false
                Me.BLookUpEditXnoTelefon.Funkcie = Nothing
                Me.BLookUpEditXnoTelefon.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BLookUpEditXnoTelefon, "BLookUpEditXnoTelefon")
                Me.BLookUpEditXnoTelefon.MenuManager = Me.BarManagerEdit
                Me.BLookUpEditXnoTelefon.Name = "BLookUpEditXnoTelefon"
                Me.BLookUpEditXnoTelefon.NoCriteriaAutoHodnota = false
                Me.BLookUpEditXnoTelefon.NoUpAndDown = true
                Me.BLookUpEditXnoTelefon.ParentObject = Nothing
                Me.BLookUpEditXnoTelefon.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BLookUpEditXnoTelefon.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BLookUpEditXnoTelefon.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BLookUpEditXnoTelefon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
                Me.BLookUpEditXnoTelefon.Properties.NullText = resources.GetString("BLookUpEditXnoTelefon.Properties.NullText")
                Me.BLookUpEditXnoTelefon.StyleController = Me.LayoutControlOrganizacia
                Me.BLookUpEditXnoTelefon.VypniEditTlacitka = false
                Me.BLookUpEditXnoTelefon.VypniGridTlacitko = true
                Me.BLookUpEditXnoTelefon.VypniTriBodkyTlacitka = false
                '
                'BLookUpEditXnoHlavnaOsoba
                '
                Me.BLookUpEditXnoHlavnaOsoba.DajLenPrezeranie = false
                Me.BLookUpEditXnoHlavnaOsoba.DetailMember = Nothing
                Me.BLookUpEditXnoHlavnaOsoba.EditValueObject = Nothing
                Me.BLookUpEditXnoHlavnaOsoba.EnterIndex = 0
                Me.BLookUpEditXnoHlavnaOsoba.EnterMoveNextControl = true
                Me.BLookUpEditXnoHlavnaOsoba.EnterStop = false
                Me.BLookUpEditXnoHlavnaOsoba.Funkcie = Nothing
                Me.BLookUpEditXnoHlavnaOsoba.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BLookUpEditXnoHlavnaOsoba, "BLookUpEditXnoHlavnaOsoba")
                Me.BLookUpEditXnoHlavnaOsoba.MenuManager = Me.BarManagerEdit
                Me.BLookUpEditXnoHlavnaOsoba.Name = "BLookUpEditXnoHlavnaOsoba"
                Me.BLookUpEditXnoHlavnaOsoba.NoCriteriaAutoHodnota = false
                Me.BLookUpEditXnoHlavnaOsoba.NoUpAndDown = true
                Me.BLookUpEditXnoHlavnaOsoba.ParentObject = Nothing
                Me.BLookUpEditXnoHlavnaOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BLookUpEditXnoHlavnaOsoba.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoHlavnaOsoba.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BLookUpEditXnoHlavnaOsoba.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BLookUpEditXnoHlavnaOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoHlavnaOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
                Me.BLookUpEditXnoHlavnaOsoba.Properties.NullText = resources.GetString("BLookUpEditXnoHlavnaOsoba.Properties.NullText")
                Me.BLookUpEditXnoHlavnaOsoba.StyleController = Me.LayoutControlOrganizacia
                Me.BLookUpEditXnoHlavnaOsoba.VypniEditTlacitka = false
                Me.BLookUpEditXnoHlavnaOsoba.VypniGridTlacitko = true
                Me.BLookUpEditXnoHlavnaOsoba.VypniTriBodkyTlacitka = false
                '
                'BLookUpEditXnoFakturacnaAdresa
                '
                Me.BLookUpEditXnoFakturacnaAdresa.DajLenPrezeranie = false
                Me.BLookUpEditXnoFakturacnaAdresa.DetailMember = Nothing
                Me.BLookUpEditXnoFakturacnaAdresa.EditValueObject = Nothing
                Me.BLookUpEditXnoFakturacnaAdresa.EnterIndex = 0
                Me.BLookUpEditXnoFakturacnaAdresa.EnterMoveNextControl = true
                Me.BLookUpEditXnoFakturacnaAdresa.EnterStop = false
                Me.BLookUpEditXnoFakturacnaAdresa.Funkcie = Nothing
                Me.BLookUpEditXnoFakturacnaAdresa.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BLookUpEditXnoFakturacnaAdresa, "BLookUpEditXnoFakturacnaAdresa")
                Me.BLookUpEditXnoFakturacnaAdresa.MenuManager = Me.BarManagerEdit
                Me.BLookUpEditXnoFakturacnaAdresa.Name = "BLookUpEditXnoFakturacnaAdresa"
                Me.BLookUpEditXnoFakturacnaAdresa.NoCriteriaAutoHodnota = false
                Me.BLookUpEditXnoFakturacnaAdresa.NoUpAndDown = true
                Me.BLookUpEditXnoFakturacnaAdresa.ParentObject = Nothing
                Me.BLookUpEditXnoFakturacnaAdresa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BLookUpEditXnoFakturacnaAdresa.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoFakturacnaAdresa.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BLookUpEditXnoFakturacnaAdresa.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BLookUpEditXnoFakturacnaAdresa.Properties.NullText = resources.GetString("BLookUpEditXnoFakturacnaAdresa.Properties.NullText")
                Me.BLookUpEditXnoFakturacnaAdresa.StyleController = Me.LayoutControlOrganizacia
                Me.BLookUpEditXnoFakturacnaAdresa.VypniEditTlacitka = false
                Me.BLookUpEditXnoFakturacnaAdresa.VypniGridTlacitko = true
                Me.BLookUpEditXnoFakturacnaAdresa.VypniTriBodkyTlacitka = false
                '
                'BLookUpEditXnoPostovaAdresa
                '
                Me.BLookUpEditXnoPostovaAdresa.DajLenPrezeranie = false
                Me.BLookUpEditXnoPostovaAdresa.DetailMember = Nothing
                Me.BLookUpEditXnoPostovaAdresa.EditValueObject = Nothing
                Me.BLookUpEditXnoPostovaAdresa.EnterIndex = 0
                Me.BLookUpEditXnoPostovaAdresa.EnterMoveNextControl = true
                Me.BLookUpEditXnoPostovaAdresa.EnterStop = false
                Me.BLookUpEditXnoPostovaAdresa.Funkcie = Nothing
                Me.BLookUpEditXnoPostovaAdresa.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BLookUpEditXnoPostovaAdresa, "BLookUpEditXnoPostovaAdresa")
                Me.BLookUpEditXnoPostovaAdresa.MenuManager = Me.BarManagerEdit
                Me.BLookUpEditXnoPostovaAdresa.Name = "BLookUpEditXnoPostovaAdresa"
                Me.BLookUpEditXnoPostovaAdresa.NoCriteriaAutoHodnota = false
                Me.BLookUpEditXnoPostovaAdresa.NoUpAndDown = true
                Me.BLookUpEditXnoPostovaAdresa.ParentObject = Nothing
                Me.BLookUpEditXnoPostovaAdresa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BLookUpEditXnoPostovaAdresa.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoPostovaAdresa.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BLookUpEditXnoPostovaAdresa.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BLookUpEditXnoPostovaAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPostovaAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
                Me.BLookUpEditXnoPostovaAdresa.Properties.NullText = resources.GetString("BLookUpEditXnoPostovaAdresa.Properties.NullText")
                Me.BLookUpEditXnoPostovaAdresa.StyleController = Me.LayoutControlOrganizacia
                Me.BLookUpEditXnoPostovaAdresa.VypniEditTlacitka = false
                Me.BLookUpEditXnoPostovaAdresa.VypniGridTlacitko = false
                Me.BLookUpEditXnoPostovaAdresa.VypniTriBodkyTlacitka = false
                '
                'BGridLookUpEditOrganizacia
                '
                Me.BGridLookUpEditOrganizacia.DetailMember = Nothing
                resources.ApplyResources(Me.BGridLookUpEditOrganizacia, "BGridLookUpEditOrganizacia")
                Me.BGridLookUpEditOrganizacia.EditValueObject = Nothing
                Me.BGridLookUpEditOrganizacia.EnterIndex = 0
                Me.BGridLookUpEditOrganizacia.EnterMoveNextControl = true
                Me.BGridLookUpEditOrganizacia.EnterStop = false
                Me.BGridLookUpEditOrganizacia.Funkcie = Nothing
                Me.BGridLookUpEditOrganizacia.HodnotaAutomatickyPamatat = false
                Me.BGridLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
                Me.BGridLookUpEditOrganizacia.Name = "BGridLookUpEditOrganizacia"
                Me.BGridLookUpEditOrganizacia.NoCriteriaAutoHodnota = false
                Me.BGridLookUpEditOrganizacia.NoUpAndDown = false
                Me.BGridLookUpEditOrganizacia.ParentObject = Nothing
                Me.BGridLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BGridLookUpEditOrganizacia.Properties.ImmediatePopup = true
                Me.BGridLookUpEditOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditOrganizacia.Properties.NullText")
                Me.BGridLookUpEditOrganizacia.Properties.View = Me.BGridLookUpEditXno1View
                Me.BGridLookUpEditOrganizacia.StyleController = Me.LayoutControlOrganizacia
                Me.BGridLookUpEditOrganizacia.VypniEditTlacitka = false
                Me.BGridLookUpEditOrganizacia.VypniTriBodkyTlacitka = false
                Me.BGridLookUpEditOrganizacia.ZapniPictureButtons = false
                '
                'BGridLookUpEditXno1View
                '
                Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
                Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
                Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = false
                Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = false
                '
                'BCheckZakAktivacia
                '
                Me.BCheckZakAktivacia.EnterIndex = 0
                Me.BCheckZakAktivacia.EnterMoveNextControl = true
                Me.BCheckZakAktivacia.EnterStop = false
                Me.BCheckZakAktivacia.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BCheckZakAktivacia, "BCheckZakAktivacia")
                Me.BCheckZakAktivacia.Name = "BCheckZakAktivacia"
                Me.BCheckZakAktivacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckZakAktivacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BCheckZakAktivacia.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BCheckZakAktivacia.Properties.Caption = resources.GetString("BCheckZakAktivacia.Properties.Caption")
                Me.BCheckZakAktivacia.StyleController = Me.LayoutControlOrganizacia
                '
                'BTextEditESWID
                '
                Me.BTextEditESWID.EnterIndex = 0
                Me.BTextEditESWID.EnterMoveNextControl = true
                Me.BTextEditESWID.EnterStop = false
                Me.BTextEditESWID.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BTextEditESWID, "BTextEditESWID")
                Me.BTextEditESWID.Name = "BTextEditESWID"
                Me.BTextEditESWID.NoUpAndDown = true
                Me.BTextEditESWID.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditESWID.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BTextEditESWID.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BTextEditESWID.ReadOnlyKeepNormalColors = true
                Me.BTextEditESWID.StyleController = Me.LayoutControlOrganizacia
                '
                'BHyperLinkEditWeb
                '
                Me.BHyperLinkEditWeb.EnterMoveNextControl = true
                resources.ApplyResources(Me.BHyperLinkEditWeb, "BHyperLinkEditWeb")
                Me.BHyperLinkEditWeb.Name = "BHyperLinkEditWeb"
                Me.BHyperLinkEditWeb.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
                Me.BHyperLinkEditWeb.StyleController = Me.LayoutControlOrganizacia
                '
                'BLookUpZdroj
                '
                Me.BLookUpZdroj.DajLenPrezeranie = false
                Me.BLookUpZdroj.EditValueObject = Nothing
                Me.BLookUpZdroj.EnterIndex = 0
                Me.BLookUpZdroj.EnterMoveNextControl = true
                Me.BLookUpZdroj.EnterStop = false
                Me.BLookUpZdroj.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BLookUpZdroj, "BLookUpZdroj")
                Me.BLookUpZdroj.Name = "BLookUpZdroj"
                Me.BLookUpZdroj.NoCriteriaAutoHodnota = false
                Me.BLookUpZdroj.NoUpAndDown = true
                Me.BLookUpZdroj.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BLookUpZdroj.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpZdroj.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BLookUpZdroj.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BLookUpZdroj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpZdroj.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
                Me.BLookUpZdroj.Properties.NullText = resources.GetString("BLookUpZdroj.Properties.NullText")
                Me.BLookUpZdroj.StyleController = Me.LayoutControlOrganizacia
                Me.BLookUpZdroj.VypniTriBodkyTlacitka = false
                '
                'BLookUpDolezitost
                '
                Me.BLookUpDolezitost.DajLenPrezeranie = false
                Me.BLookUpDolezitost.EditValueObject = Nothing
                Me.BLookUpDolezitost.EnterIndex = 0
                Me.BLookUpDolezitost.EnterMoveNextControl = true
                Me.BLookUpDolezitost.EnterStop = false
                Me.BLookUpDolezitost.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BLookUpDolezitost, "BLookUpDolezitost")
                Me.BLookUpDolezitost.Name = "BLookUpDolezitost"
                Me.BLookUpDolezitost.NoCriteriaAutoHodnota = false
                Me.BLookUpDolezitost.NoUpAndDown = true
                Me.BLookUpDolezitost.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BLookUpDolezitost.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpDolezitost.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BLookUpDolezitost.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BLookUpDolezitost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpDolezitost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
                Me.BLookUpDolezitost.Properties.NullText = resources.GetString("BLookUpDolezitost.Properties.NullText")
                Me.BLookUpDolezitost.StyleController = Me.LayoutControlOrganizacia
                Me.BLookUpDolezitost.VypniTriBodkyTlacitka = false
                '
                'BLookUpSkupina3
                '
                Me.BLookUpSkupina3.DajLenPrezeranie = false
                Me.BLookUpSkupina3.EditValueObject = Nothing
                Me.BLookUpSkupina3.EnterIndex = 0
                Me.BLookUpSkupina3.EnterMoveNextControl = true
                Me.BLookUpSkupina3.EnterStop = false
                Me.BLookUpSkupina3.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BLookUpSkupina3, "BLookUpSkupina3")
                Me.BLookUpSkupina3.Name = "BLookUpSkupina3"
                Me.BLookUpSkupina3.NoCriteriaAutoHodnota = false
                Me.BLookUpSkupina3.NoUpAndDown = true
                Me.BLookUpSkupina3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BLookUpSkupina3.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpSkupina3.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BLookUpSkupina3.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BLookUpSkupina3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpSkupina3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
                Me.BLookUpSkupina3.Properties.NullText = resources.GetString("BLookUpSkupina3.Properties.NullText")
                Me.BLookUpSkupina3.StyleController = Me.LayoutControlOrganizacia
                Me.BLookUpSkupina3.VypniTriBodkyTlacitka = false
                '
                'BLookUpSkupina2
                '
                Me.BLookUpSkupina2.DajLenPrezeranie = false
                Me.BLookUpSkupina2.EditValueObject = Nothing
                Me.BLookUpSkupina2.EnterIndex = 0
                Me.BLookUpSkupina2.EnterMoveNextControl = true
                Me.BLookUpSkupina2.EnterStop = false
                Me.BLookUpSkupina2.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BLookUpSkupina2, "BLookUpSkupina2")
                Me.BLookUpSkupina2.Name = "BLookUpSkupina2"
                Me.BLookUpSkupina2.NoCriteriaAutoHodnota = false
                Me.BLookUpSkupina2.NoUpAndDown = true
                Me.BLookUpSkupina2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BLookUpSkupina2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpSkupina2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BLookUpSkupina2.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BLookUpSkupina2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpSkupina2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
                Me.BLookUpSkupina2.Properties.NullText = resources.GetString("BLookUpSkupina2.Properties.NullText")
                Me.BLookUpSkupina2.StyleController = Me.LayoutControlOrganizacia
                Me.BLookUpSkupina2.VypniTriBodkyTlacitka = false
                '
                'BLookUpSkupina1
                '
                Me.BLookUpSkupina1.DajLenPrezeranie = false
                Me.BLookUpSkupina1.EditValueObject = Nothing
                Me.BLookUpSkupina1.EnterIndex = 0
                Me.BLookUpSkupina1.EnterMoveNextControl = true
                Me.BLookUpSkupina1.EnterStop = false
                Me.BLookUpSkupina1.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BLookUpSkupina1, "BLookUpSkupina1")
                Me.BLookUpSkupina1.Name = "BLookUpSkupina1"
                Me.BLookUpSkupina1.NoCriteriaAutoHodnota = false
                Me.BLookUpSkupina1.NoUpAndDown = true
                Me.BLookUpSkupina1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BLookUpSkupina1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpSkupina1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BLookUpSkupina1.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BLookUpSkupina1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpSkupina1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
                Me.BLookUpSkupina1.Properties.NullText = resources.GetString("BLookUpSkupina1.Properties.NullText")
                Me.BLookUpSkupina1.StyleController = Me.LayoutControlOrganizacia
                Me.BLookUpSkupina1.VypniTriBodkyTlacitka = false
                '
                'BTextEditSkrNazov
                '
                Me.BTextEditSkrNazov.EnterIndex = 0
                Me.BTextEditSkrNazov.EnterMoveNextControl = true
                Me.BTextEditSkrNazov.EnterStop = false
                Me.BTextEditSkrNazov.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BTextEditSkrNazov, "BTextEditSkrNazov")
                Me.BTextEditSkrNazov.Name = "BTextEditSkrNazov"
                Me.BTextEditSkrNazov.NoUpAndDown = true
                Me.BTextEditSkrNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSkrNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BTextEditSkrNazov.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BTextEditSkrNazov.ReadOnlyKeepNormalColors = true
                Me.BTextEditSkrNazov.StyleController = Me.LayoutControlOrganizacia
                '
                'BTextEditID
                '
                Me.BTextEditID.EnterIndex = 0
                Me.BTextEditID.EnterMoveNextControl = true
                Me.BTextEditID.EnterStop = false
                Me.BTextEditID.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BTextEditID, "BTextEditID")
                Me.BTextEditID.Name = "BTextEditID"
                Me.BTextEditID.NoUpAndDown = true
                Me.BTextEditID.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditID.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BTextEditID.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BTextEditID.ReadOnlyKeepNormalColors = true
                Me.BTextEditID.StyleController = Me.LayoutControlOrganizacia
                '
                'UPanelAktivity
                '
                Me.UPanelAktivity.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
                Me.UPanelAktivity.BarBackgroundColor = System.Drawing.Color.Transparent
                Me.UPanelAktivity.ChangeColumnsDict = Nothing
                Me.UPanelAktivity.DataObjectType = Nothing
                Me.UPanelAktivity.DataSource = Nothing
                Me.UPanelAktivity.DataTypeCollection = Nothing
                Me.UPanelAktivity.DC_Postfix = ""
                Me.UPanelAktivity.filteringUIContext = Nothing
                Me.UPanelAktivity.FormatColumnsDict = Nothing
                Me.UPanelAktivity.GridID = Nothing
                Me.UPanelAktivity.GridStatusBar = 0
                Me.UPanelAktivity.IsLinqDatasource = false
                Me.UPanelAktivity.jePrezeraciMod = false
                Me.UPanelAktivity.LinqIFSource = Nothing
                resources.ApplyResources(Me.UPanelAktivity, "UPanelAktivity")
                Me.UPanelAktivity.MaSumary = false
                Me.UPanelAktivity.Name = "UPanelAktivity"
                Me.UPanelAktivity.NazovPracovnehoPrvku = Nothing
                Me.UPanelAktivity.NechcemNacitavatPohlady = false
                Me.UPanelAktivity.NechcemSpravuFiltrov = false
                Me.UPanelAktivity.NotSaveRestore = false
                Me.UPanelAktivity.oAplikaciaData = Nothing
                Me.UPanelAktivity.oAplikaciaWin = Nothing
                Me.UPanelAktivity.ObdobiePanelu = Nothing
                Me.UPanelAktivity.ParentPanel = Nothing
                Me.UPanelAktivity.PivotForm = Nothing
                Me.UPanelAktivity.PovolDragDropNaPaneli = false
                Me.UPanelAktivity.PriamaTlac = false
                Me.UPanelAktivity.QuickSearchEnabled = false
                Me.UPanelAktivity.RiadkovaEditacia = false
                Me.UPanelAktivity.RokVisible = false
                Me.UPanelAktivity.SchovavatTooBar = false
                Me.UPanelAktivity.SchovavatZalozku = false
                Me.UPanelAktivity.StlpcePostFix = Nothing
                Me.UPanelAktivity.StlpcePostFixPivot = Nothing
                Me.UPanelAktivity.Uow = Nothing
                Me.UPanelAktivity.UseQuickSearch = true
                Me.UPanelAktivity.ZakazKopia = false
                Me.UPanelAktivity.ZobrazitBarNadpis = true
                '
                'BLookUpZodpovedny
                '
                Me.BLookUpZodpovedny.DajLenPrezeranie = false
                Me.BLookUpZodpovedny.EditValueObject = Nothing
                Me.BLookUpZodpovedny.EnterIndex = 0
                Me.BLookUpZodpovedny.EnterMoveNextControl = true
                Me.BLookUpZodpovedny.EnterStop = false
                Me.BLookUpZodpovedny.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BLookUpZodpovedny, "BLookUpZodpovedny")
                Me.BLookUpZodpovedny.Name = "BLookUpZodpovedny"
                Me.BLookUpZodpovedny.NoCriteriaAutoHodnota = false
                Me.BLookUpZodpovedny.NoUpAndDown = true
                Me.BLookUpZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BLookUpZodpovedny.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpZodpovedny.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BLookUpZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BLookUpZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
                Me.BLookUpZodpovedny.Properties.NullText = resources.GetString("BLookUpZodpovedny.Properties.NullText")
                Me.BLookUpZodpovedny.StyleController = Me.LayoutControlOrganizacia
                Me.BLookUpZodpovedny.VypniTriBodkyTlacitka = false
                '
                'BLookUpStav
                '
                Me.BLookUpStav.DajLenPrezeranie = false
                Me.BLookUpStav.EditValueObject = Nothing
                Me.BLookUpStav.EnterIndex = 0
                Me.BLookUpStav.EnterMoveNextControl = true
                Me.BLookUpStav.EnterStop = false
                Me.BLookUpStav.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BLookUpStav, "BLookUpStav")
                Me.BLookUpStav.Name = "BLookUpStav"
                Me.BLookUpStav.NoCriteriaAutoHodnota = false
                Me.BLookUpStav.NoUpAndDown = true
                Me.BLookUpStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
                Me.BLookUpStav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpStav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BLookUpStav.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BLookUpStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
                Me.BLookUpStav.Properties.NullText = resources.GetString("BLookUpStav.Properties.NullText")
                Me.BLookUpStav.StyleController = Me.LayoutControlOrganizacia
                Me.BLookUpStav.VypniTriBodkyTlacitka = false
                '
                'UPanelProdukty
                '
                Me.UPanelProdukty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
                Me.UPanelProdukty.BarBackgroundColor = System.Drawing.Color.Transparent
                Me.UPanelProdukty.ChangeColumnsDict = Nothing
                Me.UPanelProdukty.DataObjectType = Nothing
                Me.UPanelProdukty.DataSource = Nothing
                Me.UPanelProdukty.DataTypeCollection = Nothing
                Me.UPanelProdukty.DC_Postfix = ""
                Me.UPanelProdukty.filteringUIContext = Nothing
                Me.UPanelProdukty.FormatColumnsDict = Nothing
                Me.UPanelProdukty.GridID = Nothing
                Me.UPanelProdukty.GridStatusBar = 0
                Me.UPanelProdukty.IsLinqDatasource = false
                Me.UPanelProdukty.jePrezeraciMod = false
                Me.UPanelProdukty.LinqIFSource = Nothing
                resources.ApplyResources(Me.UPanelProdukty, "UPanelProdukty")
                Me.UPanelProdukty.MaSumary = false
                Me.UPanelProdukty.Name = "UPanelProdukty"
                Me.UPanelProdukty.NazovPracovnehoPrvku = Nothing
                Me.UPanelProdukty.NechcemNacitavatPohlady = false
                Me.UPanelProdukty.NechcemSpravuFiltrov = false
                Me.UPanelProdukty.NotSaveRestore = false
                Me.UPanelProdukty.oAplikaciaData = Nothing
                Me.UPanelProdukty.oAplikaciaWin = Nothing
                Me.UPanelProdukty.ObdobiePanelu = Nothing
                Me.UPanelProdukty.ParentPanel = Nothing
                Me.UPanelProdukty.PivotForm = Nothing
                Me.UPanelProdukty.PovolDragDropNaPaneli = false
                Me.UPanelProdukty.PriamaTlac = false
                Me.UPanelProdukty.QuickSearchEnabled = false
                Me.UPanelProdukty.RiadkovaEditacia = false
                Me.UPanelProdukty.RokVisible = false
                Me.UPanelProdukty.SchovavatTooBar = false
                Me.UPanelProdukty.SchovavatZalozku = true
                Me.UPanelProdukty.StlpcePostFix = Nothing
                Me.UPanelProdukty.StlpcePostFixPivot = Nothing
                Me.UPanelProdukty.Uow = Nothing
                Me.UPanelProdukty.UseQuickSearch = true
                Me.UPanelProdukty.ZakazKopia = false
                Me.UPanelProdukty.ZobrazitBarNadpis = true
                '
                'UPanelCisla
                '
                Me.UPanelCisla.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
                Me.UPanelCisla.BarBackgroundColor = System.Drawing.Color.Transparent
                Me.UPanelCisla.ChangeColumnsDict = Nothing
                Me.UPanelCisla.DataObjectType = Nothing
                Me.UPanelCisla.DataSource = Nothing
                Me.UPanelCisla.DataTypeCollection = Nothing
                Me.UPanelCisla.DC_Postfix = ""
                Me.UPanelCisla.filteringUIContext = Nothing
                Me.UPanelCisla.FormatColumnsDict = Nothing
                Me.UPanelCisla.GridID = Nothing
                Me.UPanelCisla.GridStatusBar = 0
                Me.UPanelCisla.IsLinqDatasource = false
                Me.UPanelCisla.jePrezeraciMod = false
                Me.UPanelCisla.LinqIFSource = Nothing
                resources.ApplyResources(Me.UPanelCisla, "UPanelCisla")
                Me.UPanelCisla.MaSumary = false
                Me.UPanelCisla.Name = "UPanelCisla"
                Me.UPanelCisla.NazovPracovnehoPrvku = Nothing
                Me.UPanelCisla.NechcemNacitavatPohlady = false
                Me.UPanelCisla.NechcemSpravuFiltrov = false
                Me.UPanelCisla.NotSaveRestore = false
                Me.UPanelCisla.oAplikaciaData = Nothing
                Me.UPanelCisla.oAplikaciaWin = Nothing
                Me.UPanelCisla.ObdobiePanelu = Nothing
                Me.UPanelCisla.ParentPanel = Nothing
                Me.UPanelCisla.PivotForm = Nothing
                Me.UPanelCisla.PovolDragDropNaPaneli = false
                Me.UPanelCisla.PriamaTlac = false
                Me.UPanelCisla.QuickSearchEnabled = false
                Me.UPanelCisla.RiadkovaEditacia = false
                Me.UPanelCisla.RokVisible = false
                Me.UPanelCisla.SchovavatTooBar = false
                Me.UPanelCisla.SchovavatZalozku = true
                Me.UPanelCisla.StlpcePostFix = Nothing
                Me.UPanelCisla.StlpcePostFixPivot = Nothing
                Me.UPanelCisla.Uow = Nothing
                Me.UPanelCisla.UseQuickSearch = true
                Me.UPanelCisla.ZakazKopia = false
                Me.UPanelCisla.ZobrazitBarNadpis = true
                '
                'UPanelProjekt
                '
                Me.UPanelProjekt.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
                Me.UPanelProjekt.BarBackgroundColor = System.Drawing.Color.Transparent
                Me.UPanelProjekt.ChangeColumnsDict = Nothing
                Me.UPanelProjekt.DataObjectType = Nothing
                Me.UPanelProjekt.DataSource = Nothing
                Me.UPanelProjekt.DataTypeCollection = Nothing
                Me.UPanelProjekt.DC_Postfix = ""
                Me.UPanelProjekt.filteringUIContext = Nothing
                Me.UPanelProjekt.FormatColumnsDict = Nothing
                Me.UPanelProjekt.GridID = Nothing
                Me.UPanelProjekt.GridStatusBar = 0
                Me.UPanelProjekt.IsLinqDatasource = false
                Me.UPanelProjekt.jePrezeraciMod = false
                Me.UPanelProjekt.LinqIFSource = Nothing
                resources.ApplyResources(Me.UPanelProjekt, "UPanelProjekt")
                Me.UPanelProjekt.MaSumary = false
                Me.UPanelProjekt.Name = "UPanelProjekt"
                Me.UPanelProjekt.NazovPracovnehoPrvku = Nothing
                Me.UPanelProjekt.NechcemNacitavatPohlady = false
                Me.UPanelProjekt.NechcemSpravuFiltrov = false
                Me.UPanelProjekt.NotSaveRestore = false
                Me.UPanelProjekt.oAplikaciaData = Nothing
                Me.UPanelProjekt.oAplikaciaWin = Nothing
                Me.UPanelProjekt.ObdobiePanelu = Nothing
                Me.UPanelProjekt.ParentPanel = Nothing
                Me.UPanelProjekt.PivotForm = Nothing
                Me.UPanelProjekt.PovolDragDropNaPaneli = false
                Me.UPanelProjekt.PriamaTlac = false
                Me.UPanelProjekt.QuickSearchEnabled = false
                Me.UPanelProjekt.RiadkovaEditacia = false
                Me.UPanelProjekt.RokVisible = false
                Me.UPanelProjekt.SchovavatTooBar = false
                Me.UPanelProjekt.SchovavatZalozku = true
                Me.UPanelProjekt.StlpcePostFix = Nothing
                Me.UPanelProjekt.StlpcePostFixPivot = Nothing
                Me.UPanelProjekt.Typ = CType(0, ObneDor.EcoSun.Data.eTypPripadu)
                Me.UPanelProjekt.Uow = Nothing
                Me.UPanelProjekt.UseQuickSearch = true
                Me.UPanelProjekt.ZakazKopia = false
                Me.UPanelProjekt.ZobrazitBarNadpis = true
                '
                'UPanelPrilohy
                '
                Me.UPanelPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
                Me.UPanelPrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
                Me.UPanelPrilohy.ChangeColumnsDict = Nothing
                Me.UPanelPrilohy.DataObjectType = Nothing
                Me.UPanelPrilohy.DataSource = Nothing
                Me.UPanelPrilohy.DataTypeCollection = Nothing
                Me.UPanelPrilohy.DC_Postfix = ""
                Me.UPanelPrilohy.filteringUIContext = Nothing
                Me.UPanelPrilohy.FormatColumnsDict = Nothing
                Me.UPanelPrilohy.GridID = Nothing
                Me.UPanelPrilohy.GridStatusBar = 0
                Me.UPanelPrilohy.IsLinqDatasource = false
                Me.UPanelPrilohy.jePrezeraciMod = false
                Me.UPanelPrilohy.LinqIFSource = Nothing
                resources.ApplyResources(Me.UPanelPrilohy, "UPanelPrilohy")
                Me.UPanelPrilohy.MaSumary = false
                Me.UPanelPrilohy.Name = "UPanelPrilohy"
                Me.UPanelPrilohy.NazovPracovnehoPrvku = Nothing
                Me.UPanelPrilohy.NechcemNacitavatPohlady = false
                Me.UPanelPrilohy.NechcemSpravuFiltrov = false
                Me.UPanelPrilohy.NotSaveRestore = false
                Me.UPanelPrilohy.oAplikaciaData = Nothing
                Me.UPanelPrilohy.oAplikaciaWin = Nothing
                Me.UPanelPrilohy.ObdobiePanelu = Nothing
                Me.UPanelPrilohy.ParentForm1 = Me
                Me.UPanelPrilohy.ParentPanel = Nothing
                Me.UPanelPrilohy.PivotForm = Nothing
                Me.UPanelPrilohy.PovolDragDropNaPaneli = false
                Me.UPanelPrilohy.PriamaTlac = false
                Me.UPanelPrilohy.QuickSearchEnabled = false
                Me.UPanelPrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
                Me.UPanelPrilohy.RiadkovaEditacia = false
                Me.UPanelPrilohy.RokVisible = false
                Me.UPanelPrilohy.SchovavatTooBar = false
                Me.UPanelPrilohy.SchovavatZalozku = false
                Me.UPanelPrilohy.StlpcePostFix = Nothing
                Me.UPanelPrilohy.StlpcePostFixPivot = Nothing
                Me.UPanelPrilohy.Uow = Nothing
                Me.UPanelPrilohy.UseQuickSearch = true
                Me.UPanelPrilohy.ZakazKopia = false
                Me.UPanelPrilohy.ZobrazitBarNadpis = true
                '
                'UPanelAdresy
                '
                Me.UPanelAdresy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
                Me.UPanelAdresy.BarBackgroundColor = System.Drawing.Color.Transparent
                Me.UPanelAdresy.ChangeColumnsDict = Nothing
                Me.UPanelAdresy.DataObjectType = Nothing
                Me.UPanelAdresy.DataSource = Nothing
                Me.UPanelAdresy.DataTypeCollection = Nothing
                Me.UPanelAdresy.DC_Postfix = ""
                Me.UPanelAdresy.filteringUIContext = Nothing
                Me.UPanelAdresy.FormatColumnsDict = Nothing
                Me.UPanelAdresy.GridID = Nothing
                Me.UPanelAdresy.GridStatusBar = 0
                Me.UPanelAdresy.IsLinqDatasource = false
                Me.UPanelAdresy.jePrezeraciMod = false
                Me.UPanelAdresy.LinqIFSource = Nothing
                resources.ApplyResources(Me.UPanelAdresy, "UPanelAdresy")
                Me.UPanelAdresy.MaSumary = false
                Me.UPanelAdresy.Name = "UPanelAdresy"
                Me.UPanelAdresy.NazovPracovnehoPrvku = Nothing
                Me.UPanelAdresy.NechcemNacitavatPohlady = false
                Me.UPanelAdresy.NechcemSpravuFiltrov = false
                Me.UPanelAdresy.NotSaveRestore = false
                Me.UPanelAdresy.oAplikaciaData = Nothing
                Me.UPanelAdresy.oAplikaciaWin = Nothing
                Me.UPanelAdresy.ObdobiePanelu = Nothing
                Me.UPanelAdresy.ParentPanel = Nothing
                Me.UPanelAdresy.PivotForm = Nothing
                Me.UPanelAdresy.PovolDragDropNaPaneli = false
                Me.UPanelAdresy.PriamaTlac = false
                Me.UPanelAdresy.QuickSearchEnabled = false
                Me.UPanelAdresy.RiadkovaEditacia = false
                Me.UPanelAdresy.RokVisible = false
                Me.UPanelAdresy.SchovavatTooBar = false
                Me.UPanelAdresy.SchovavatZalozku = false
                Me.UPanelAdresy.StlpcePostFix = Nothing
                Me.UPanelAdresy.StlpcePostFixPivot = Nothing
                Me.UPanelAdresy.Uow = Nothing
                Me.UPanelAdresy.UseQuickSearch = true
                Me.UPanelAdresy.ZakazKopia = false
                Me.UPanelAdresy.ZobrazitBarNadpis = true
                '
                'UPanelOsoby
                '
                Me.UPanelOsoby.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
                Me.UPanelOsoby.BarBackgroundColor = System.Drawing.Color.Transparent
                Me.UPanelOsoby.ChangeColumnsDict = Nothing
                Me.UPanelOsoby.DataObjectType = Nothing
                Me.UPanelOsoby.DataSource = Nothing
                Me.UPanelOsoby.DataTypeCollection = Nothing
                Me.UPanelOsoby.DC_Postfix = ""
                Me.UPanelOsoby.filteringUIContext = Nothing
                Me.UPanelOsoby.FormatColumnsDict = Nothing
                Me.UPanelOsoby.GridID = Nothing
                Me.UPanelOsoby.GridStatusBar = 0
                Me.UPanelOsoby.IsLinqDatasource = false
                Me.UPanelOsoby.jePrezeraciMod = false
                Me.UPanelOsoby.LinqIFSource = Nothing
                resources.ApplyResources(Me.UPanelOsoby, "UPanelOsoby")
                Me.UPanelOsoby.MaSumary = false
                Me.UPanelOsoby.Name = "UPanelOsoby"
                Me.UPanelOsoby.NazovPracovnehoPrvku = Nothing
                Me.UPanelOsoby.NechcemNacitavatPohlady = false
                Me.UPanelOsoby.NechcemSpravuFiltrov = false
                Me.UPanelOsoby.NotSaveRestore = false
                Me.UPanelOsoby.oAplikaciaData = Nothing
                Me.UPanelOsoby.oAplikaciaWin = Nothing
                Me.UPanelOsoby.ObdobiePanelu = Nothing
                Me.UPanelOsoby.ParentPanel = Nothing
                Me.UPanelOsoby.PivotForm = Nothing
                Me.UPanelOsoby.PovolDragDropNaPaneli = false
                Me.UPanelOsoby.PriamaTlac = false
                Me.UPanelOsoby.QuickSearchEnabled = false
                Me.UPanelOsoby.RiadkovaEditacia = false
                Me.UPanelOsoby.RokVisible = false
                Me.UPanelOsoby.SchovavatTooBar = false
                Me.UPanelOsoby.SchovavatZalozku = true
                Me.UPanelOsoby.StlpcePostFix = Nothing
                Me.UPanelOsoby.StlpcePostFixPivot = Nothing
                Me.UPanelOsoby.Uow = Nothing
                Me.UPanelOsoby.UseQuickSearch = true
                Me.UPanelOsoby.ZakazKopia = false
                Me.UPanelOsoby.ZobrazitBarNadpis = true
                '
                'UPanelUlohy
                '
                Me.UPanelUlohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
                Me.UPanelUlohy.BarBackgroundColor = System.Drawing.Color.Transparent
                Me.UPanelUlohy.ChangeColumnsDict = Nothing
                Me.UPanelUlohy.DataObjectType = Nothing
                Me.UPanelUlohy.DataSource = Nothing
                Me.UPanelUlohy.DataTypeCollection = Nothing
                Me.UPanelUlohy.DC_Postfix = ""
                Me.UPanelUlohy.filteringUIContext = Nothing
                Me.UPanelUlohy.FormatColumnsDict = Nothing
                Me.UPanelUlohy.GridID = Nothing
                Me.UPanelUlohy.GridStatusBar = 0
                Me.UPanelUlohy.IsLinqDatasource = false
                Me.UPanelUlohy.jePrezeraciMod = false
                Me.UPanelUlohy.LinqIFSource = Nothing
                resources.ApplyResources(Me.UPanelUlohy, "UPanelUlohy")
                Me.UPanelUlohy.MaSumary = false
                Me.UPanelUlohy.Name = "UPanelUlohy"
                Me.UPanelUlohy.NazovPracovnehoPrvku = Nothing
                Me.UPanelUlohy.NechcemNacitavatPohlady = false
                Me.UPanelUlohy.NechcemSpravuFiltrov = false
                Me.UPanelUlohy.NotSaveRestore = false
                Me.UPanelUlohy.oAplikaciaData = Nothing
                Me.UPanelUlohy.oAplikaciaWin = Nothing
                Me.UPanelUlohy.ObdobiePanelu = Nothing
                Me.UPanelUlohy.ParentPanel = Nothing
                Me.UPanelUlohy.PivotForm = Nothing
                Me.UPanelUlohy.PovolDragDropNaPaneli = false
                Me.UPanelUlohy.PriamaTlac = false
                Me.UPanelUlohy.QuickSearchEnabled = false
                Me.UPanelUlohy.RiadkovaEditacia = false
                Me.UPanelUlohy.RokVisible = false
                Me.UPanelUlohy.SchovavatTooBar = false
                Me.UPanelUlohy.SchovavatZalozku = true
                Me.UPanelUlohy.StlpcePostFix = Nothing
                Me.UPanelUlohy.StlpcePostFixPivot = Nothing
                Me.UPanelUlohy.Typ = CType(0, ObneDor.EcoSun.Data.eTypPripadu)
                Me.UPanelUlohy.Uow = Nothing
                Me.UPanelUlohy.UseQuickSearch = true
                Me.UPanelUlohy.ZakazKopia = false
                Me.UPanelUlohy.ZobrazitBarNadpis = true
                '
                'BTextEditNazov
                '
                Me.BTextEditNazov.EnterIndex = 0
                Me.BTextEditNazov.EnterMoveNextControl = true
                Me.BTextEditNazov.EnterStop = false
                Me.BTextEditNazov.HodnotaAutomatickyPamatat = false
                resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
                Me.BTextEditNazov.Name = "BTextEditNazov"
                Me.BTextEditNazov.NoUpAndDown = true
                Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
                Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = true
                Me.BTextEditNazov.ReadOnlyKeepNormalColors = true
                Me.BTextEditNazov.StyleController = Me.LayoutControlOrganizacia
                '
                'LayoutControlItem2
                '
                Me.LayoutControlItem2.Control = Me.BTextEditESWID
                resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
                Me.LayoutControlItem2.Location = New System.Drawing.Point(500, 0)
                Me.LayoutControlItem2.Name = "LayoutControlItem2"
                Me.LayoutControlItem2.Size = New System.Drawing.Size(276, 31)
                Me.LayoutControlItem2.TextSize = New System.Drawing.Size(70, 20)
                '
                'LayoutControlItemZakAktivacia
                '
                Me.LayoutControlItemZakAktivacia.Control = Me.BCheckZakAktivacia
                resources.ApplyResources(Me.LayoutControlItemZakAktivacia, "LayoutControlItemZakAktivacia")
                Me.LayoutControlItemZakAktivacia.Location = New System.Drawing.Point(592, 0)
                Me.LayoutControlItemZakAktivacia.Name = "LayoutControlItemZakAktivacia"
                Me.LayoutControlItemZakAktivacia.Size = New System.Drawing.Size(95, 31)
                Me.LayoutControlItemZakAktivacia.TextSize = New System.Drawing.Size(0, 0)
                Me.LayoutControlItemZakAktivacia.TextVisible = false
                '
                'LayoutControlGroupAktivity
                '
                Me.LayoutControlGroupAktivity.CaptionImage = CType(resources.GetObject("LayoutControlGroupAktivity.CaptionImage"), System.Drawing.Image)
                resources.ApplyResources(Me.LayoutControlGroupAktivity, "LayoutControlGroupAktivity")
                Me.LayoutControlGroupAktivity.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemZaznamy})
                Me.LayoutControlGroupAktivity.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlGroupAktivity.Name = "LayoutControlGroupAktivity"
                Me.LayoutControlGroupAktivity.OptionsItemText.TextToControlDistance = 5
                Me.LayoutControlGroupAktivity.Size = New System.Drawing.Size(812, 206)
                Me.LayoutControlGroupAktivity.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                '
                'LayoutControlItemZaznamy
                '
                Me.LayoutControlItemZaznamy.Control = Me.UPanelAktivity
                resources.ApplyResources(Me.LayoutControlItemZaznamy, "LayoutControlItemZaznamy")
                Me.LayoutControlItemZaznamy.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlItemZaznamy.Name = "LayoutControlItemZaznamy"
                Me.LayoutControlItemZaznamy.Size = New System.Drawing.Size(812, 206)
                Me.LayoutControlItemZaznamy.TextSize = New System.Drawing.Size(0, 0)
                Me.LayoutControlItemZaznamy.TextVisible = false
                '
                'LayoutControlItem6
                '
                Me.LayoutControlItem6.Control = Me.BTextEditTag1
                resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
                Me.LayoutControlItem6.Location = New System.Drawing.Point(558, 0)
                Me.LayoutControlItem6.Name = "LayoutControlItem6"
                Me.LayoutControlItem6.Size = New System.Drawing.Size(246, 32)
                Me.LayoutControlItem6.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlGroup1
                '
                resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
                Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlGroup11, Me.TabbedControlGroup2})
                Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlGroup1.Name = "Root"
                Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
                Me.LayoutControlGroup1.Size = New System.Drawing.Size(822, 405)
                Me.LayoutControlGroup1.TextVisible = false
                '
                'TabbedControlGroup1
                '
                resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
                Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 180)
                Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
                Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup5
                Me.TabbedControlGroup1.SelectedTabPageIndex = 0
                Me.TabbedControlGroup1.Size = New System.Drawing.Size(820, 223)
                Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup4, Me.LayoutControlGroup9, Me.GroupOsoby, Me.LayoutControlGroup7, Me.LayoutControlGroup2, Me.LayoutControlGroupProdukty, Me.LayoutControlGroup6})
                '
                'LayoutControlGroupProdukty
                '
                Me.LayoutControlGroupProdukty.CaptionImage = CType(resources.GetObject("LayoutControlGroupProdukty.CaptionImage"), System.Drawing.Image)
                resources.ApplyResources(Me.LayoutControlGroupProdukty, "LayoutControlGroupProdukty")
                Me.LayoutControlGroupProdukty.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
                Me.LayoutControlGroupProdukty.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlGroupProdukty.Name = "LayoutControlGroupProdukty"
                Me.LayoutControlGroupProdukty.OptionsItemText.TextToControlDistance = 5
                Me.LayoutControlGroupProdukty.Size = New System.Drawing.Size(812, 190)
                '
                'LayoutControlItem7
                '
                Me.LayoutControlItem7.Control = Me.UPanelProdukty
                resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
                Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlItem7.Name = "LayoutControlItem7"
                Me.LayoutControlItem7.Size = New System.Drawing.Size(812, 190)
                Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
                Me.LayoutControlItem7.TextVisible = false
                '
                'LayoutControlGroup5
                '
                Me.LayoutControlGroup5.CaptionImage = CType(resources.GetObject("LayoutControlGroup5.CaptionImage"), System.Drawing.Image)
                resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
                Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
                Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
                Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
                Me.LayoutControlGroup5.Size = New System.Drawing.Size(812, 190)
                '
                'LayoutControlItem4
                '
                Me.LayoutControlItem4.Control = Me.RtFpanelPoznamka
                resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
                Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlItem4.Name = "LayoutControlItem4"
                Me.LayoutControlItem4.Size = New System.Drawing.Size(812, 190)
                Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
                Me.LayoutControlItem4.TextVisible = false
                '
                'LayoutControlGroup4
                '
                Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
                resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
                Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemAdresy})
                Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
                Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
                Me.LayoutControlGroup4.Size = New System.Drawing.Size(812, 190)
                '
                'LayoutControlItemAdresy
                '
                Me.LayoutControlItemAdresy.AllowHotTrack = false
                Me.LayoutControlItemAdresy.Control = Me.UPanelAdresy
                resources.ApplyResources(Me.LayoutControlItemAdresy, "LayoutControlItemAdresy")
                Me.LayoutControlItemAdresy.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlItemAdresy.Name = "LayoutControlItemAdresy"
                Me.LayoutControlItemAdresy.Size = New System.Drawing.Size(812, 190)
                Me.LayoutControlItemAdresy.TextSize = New System.Drawing.Size(0, 0)
                Me.LayoutControlItemAdresy.TextVisible = false
                '
                'LayoutControlGroup9
                '
                Me.LayoutControlGroup9.CaptionImage = CType(resources.GetObject("LayoutControlGroup9.CaptionImage"), System.Drawing.Image)
                resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
                Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCisla})
                Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
                Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
                Me.LayoutControlGroup9.Size = New System.Drawing.Size(812, 190)
                '
                'LayoutControlItemCisla
                '
                Me.LayoutControlItemCisla.Control = Me.UPanelCisla
                resources.ApplyResources(Me.LayoutControlItemCisla, "LayoutControlItemCisla")
                Me.LayoutControlItemCisla.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlItemCisla.Name = "LayoutControlItemCisla"
                Me.LayoutControlItemCisla.Size = New System.Drawing.Size(812, 190)
                Me.LayoutControlItemCisla.TextSize = New System.Drawing.Size(0, 0)
                Me.LayoutControlItemCisla.TextVisible = false
                '
                'GroupOsoby
                '
                Me.GroupOsoby.CaptionImage = CType(resources.GetObject("GroupOsoby.CaptionImage"), System.Drawing.Image)
                resources.ApplyResources(Me.GroupOsoby, "GroupOsoby")
                Me.GroupOsoby.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemOsoby})
                Me.GroupOsoby.Location = New System.Drawing.Point(0, 0)
                Me.GroupOsoby.Name = "GroupOsoby"
                Me.GroupOsoby.OptionsItemText.TextToControlDistance = 5
                Me.GroupOsoby.Size = New System.Drawing.Size(812, 190)
                '
                'LayoutControlItemOsoby
                '
                Me.LayoutControlItemOsoby.AllowHotTrack = false
                Me.LayoutControlItemOsoby.Control = Me.UPanelOsoby
                resources.ApplyResources(Me.LayoutControlItemOsoby, "LayoutControlItemOsoby")
                Me.LayoutControlItemOsoby.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlItemOsoby.Name = "LayoutControlItemOsoby"
                Me.LayoutControlItemOsoby.Size = New System.Drawing.Size(812, 190)
                Me.LayoutControlItemOsoby.TextSize = New System.Drawing.Size(0, 0)
                Me.LayoutControlItemOsoby.TextVisible = false
                '
                'LayoutControlGroup7
                '
                Me.LayoutControlGroup7.CaptionImage = CType(resources.GetObject("LayoutControlGroup7.CaptionImage"), System.Drawing.Image)
                resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
                Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemAktivity})
                Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
                Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
                Me.LayoutControlGroup7.Size = New System.Drawing.Size(812, 190)
                '
                'LayoutControlItemAktivity
                '
                Me.LayoutControlItemAktivity.Control = Me.UPanelProjekt
                resources.ApplyResources(Me.LayoutControlItemAktivity, "LayoutControlItemAktivity")
                Me.LayoutControlItemAktivity.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlItemAktivity.Name = "LayoutControlItemAktivity"
                Me.LayoutControlItemAktivity.Size = New System.Drawing.Size(812, 190)
                Me.LayoutControlItemAktivity.TextSize = New System.Drawing.Size(0, 0)
                Me.LayoutControlItemAktivity.TextVisible = false
                '
                'LayoutControlGroup2
                '
                Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
                resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
                Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemUlohy})
                Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
                Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
                Me.LayoutControlGroup2.Size = New System.Drawing.Size(812, 190)
                '
                'LayoutControlItemUlohy
                '
                Me.LayoutControlItemUlohy.AllowHotTrack = false
                Me.LayoutControlItemUlohy.Control = Me.UPanelUlohy
                resources.ApplyResources(Me.LayoutControlItemUlohy, "LayoutControlItemUlohy")
                Me.LayoutControlItemUlohy.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlItemUlohy.Name = "LayoutControlItemUlohy"
                Me.LayoutControlItemUlohy.Size = New System.Drawing.Size(812, 190)
                Me.LayoutControlItemUlohy.TextSize = New System.Drawing.Size(0, 0)
                Me.LayoutControlItemUlohy.TextVisible = false
                '
                'LayoutControlGroup6
                '
                Me.LayoutControlGroup6.CaptionImage = CType(resources.GetObject("LayoutControlGroup6.CaptionImage"), System.Drawing.Image)
                resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
                Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPrilohy})
                Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
                Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
                Me.LayoutControlGroup6.Size = New System.Drawing.Size(812, 190)
                '
                'LayoutControlItemPrilohy
                '
                Me.LayoutControlItemPrilohy.AllowHotTrack = false
                Me.LayoutControlItemPrilohy.Control = Me.UPanelPrilohy
                resources.ApplyResources(Me.LayoutControlItemPrilohy, "LayoutControlItemPrilohy")
                Me.LayoutControlItemPrilohy.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlItemPrilohy.Name = "LayoutControlItemPrilohy"
                Me.LayoutControlItemPrilohy.Size = New System.Drawing.Size(812, 190)
                Me.LayoutControlItemPrilohy.TextSize = New System.Drawing.Size(0, 0)
                Me.LayoutControlItemPrilohy.TextVisible = false
                '
                'LayoutControlGroup11
                '
                Me.LayoutControlGroup11.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup11.AppearanceGroup.Font"), System.Drawing.Font)
                Me.LayoutControlGroup11.AppearanceGroup.Options.UseFont = true
                Me.LayoutControlGroup11.CaptionImage = CType(resources.GetObject("LayoutControlGroup11.CaptionImage"), System.Drawing.Image)
                resources.ApplyResources(Me.LayoutControlGroup11, "LayoutControlGroup11")
                Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem1, Me.LayoutControlItem16, Me.LayoutControlItem3, Me.EmptySpaceItem1})
                Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
                Me.LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
                Me.LayoutControlGroup11.Size = New System.Drawing.Size(820, 90)
                '
                'LayoutControlItem15
                '
                Me.LayoutControlItem15.Control = Me.BTextEditID
                resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
                Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 30)
                Me.LayoutControlItem15.Name = "LayoutControlItem15"
                Me.LayoutControlItem15.Size = New System.Drawing.Size(161, 30)
                Me.LayoutControlItem15.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItem1
                '
                Me.LayoutControlItem1.AllowHotTrack = false
                Me.LayoutControlItem1.Control = Me.BTextEditNazov
                resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
                Me.LayoutControlItem1.Location = New System.Drawing.Point(161, 30)
                Me.LayoutControlItem1.Name = "LayoutControlItem1"
                Me.LayoutControlItem1.Size = New System.Drawing.Size(397, 30)
                Me.LayoutControlItem1.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItem16
                '
                Me.LayoutControlItem16.Control = Me.BTextEditSkrNazov
                resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
                Me.LayoutControlItem16.Location = New System.Drawing.Point(558, 30)
                Me.LayoutControlItem16.Name = "LayoutControlItem16"
                Me.LayoutControlItem16.Size = New System.Drawing.Size(256, 30)
                Me.LayoutControlItem16.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItem3
                '
                Me.LayoutControlItem3.Control = Me.BGridLookUpEditOrganizacia
                resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
                Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlItem3.Name = "LayoutControlItem3"
                Me.LayoutControlItem3.Size = New System.Drawing.Size(558, 30)
                Me.LayoutControlItem3.TextSize = New System.Drawing.Size(70, 13)
                '
                'EmptySpaceItem1
                '
                Me.EmptySpaceItem1.AllowHotTrack = false
                resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
                Me.EmptySpaceItem1.Location = New System.Drawing.Point(558, 0)
                Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
                Me.EmptySpaceItem1.Size = New System.Drawing.Size(256, 30)
                Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
                '
                'TabbedControlGroup2
                '
                resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
                Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 90)
                Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
                Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup10
                Me.TabbedControlGroup2.SelectedTabPageIndex = 2
                Me.TabbedControlGroup2.Size = New System.Drawing.Size(820, 90)
                Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup13, Me.LayoutControlGroup12, Me.LayoutControlGroup10})
                '
                'LayoutControlGroup12
                '
                Me.LayoutControlGroup12.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup12.AppearanceGroup.Font"), System.Drawing.Font)
                Me.LayoutControlGroup12.AppearanceGroup.Options.UseFont = true
                resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
                Me.LayoutControlGroup12.ExpandButtonVisible = true
                Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem21, Me.LayoutControlItem20, Me.LayoutControlItem19})
                Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
                Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
                Me.LayoutControlGroup12.Size = New System.Drawing.Size(812, 60)
                '
                'LayoutControlItem5
                '
                Me.LayoutControlItem5.Control = Me.BLookUpStav
                resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
                Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlItem5.Name = "LayoutControlItem5"
                Me.LayoutControlItem5.Size = New System.Drawing.Size(279, 30)
                Me.LayoutControlItem5.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItem23
                '
                Me.LayoutControlItem23.Control = Me.BLookUpDolezitost
                resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
                Me.LayoutControlItem23.Location = New System.Drawing.Point(279, 0)
                Me.LayoutControlItem23.Name = "LayoutControlItem23"
                Me.LayoutControlItem23.Size = New System.Drawing.Size(260, 30)
                Me.LayoutControlItem23.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItem24
                '
                Me.LayoutControlItem24.Control = Me.BLookUpZdroj
                resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
                Me.LayoutControlItem24.Location = New System.Drawing.Point(539, 0)
                Me.LayoutControlItem24.Name = "LayoutControlItem24"
                Me.LayoutControlItem24.Size = New System.Drawing.Size(273, 30)
                Me.LayoutControlItem24.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItem21
                '
                Me.LayoutControlItem21.Control = Me.BLookUpSkupina3
                resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
                Me.LayoutControlItem21.Location = New System.Drawing.Point(539, 30)
                Me.LayoutControlItem21.Name = "LayoutControlItem21"
                Me.LayoutControlItem21.Size = New System.Drawing.Size(273, 30)
                Me.LayoutControlItem21.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItem20
                '
                Me.LayoutControlItem20.Control = Me.BLookUpSkupina2
                resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
                Me.LayoutControlItem20.Location = New System.Drawing.Point(279, 30)
                Me.LayoutControlItem20.Name = "LayoutControlItem20"
                Me.LayoutControlItem20.Size = New System.Drawing.Size(260, 30)
                Me.LayoutControlItem20.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItem19
                '
                Me.LayoutControlItem19.Control = Me.BLookUpSkupina1
                resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
                Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 30)
                Me.LayoutControlItem19.Name = "LayoutControlItem19"
                Me.LayoutControlItem19.Size = New System.Drawing.Size(279, 30)
                Me.LayoutControlItem19.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlGroup13
                '
                Me.LayoutControlGroup13.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup13.AppearanceGroup.Font"), System.Drawing.Font)
                Me.LayoutControlGroup13.AppearanceGroup.Options.UseFont = true
                resources.ApplyResources(Me.LayoutControlGroup13, "LayoutControlGroup13")
                Me.LayoutControlGroup13.ExpandButtonVisible = true
                Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTelefon, Me.LayoutControlItemPostovaAdresa, Me.LayoutControlItem13, Me.LayoutControlItemMail, Me.LayoutControlItemHlavnaOsoba, Me.LayoutControlItemMobil})
                Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
                Me.LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
                Me.LayoutControlGroup13.Size = New System.Drawing.Size(812, 60)
                '
                'LayoutControlItemTelefon
                '
                Me.LayoutControlItemTelefon.Control = Me.BLookUpEditXnoTelefon
                resources.ApplyResources(Me.LayoutControlItemTelefon, "LayoutControlItemTelefon")
                Me.LayoutControlItemTelefon.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlItemTelefon.Name = "LayoutControlItemTelefon"
                Me.LayoutControlItemTelefon.Size = New System.Drawing.Size(281, 30)
                Me.LayoutControlItemTelefon.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItemPostovaAdresa
                '
                Me.LayoutControlItemPostovaAdresa.Control = Me.BLookUpEditXnoPostovaAdresa
                resources.ApplyResources(Me.LayoutControlItemPostovaAdresa, "LayoutControlItemPostovaAdresa")
                Me.LayoutControlItemPostovaAdresa.Location = New System.Drawing.Point(281, 0)
                Me.LayoutControlItemPostovaAdresa.Name = "LayoutControlItemPostovaAdresa"
                Me.LayoutControlItemPostovaAdresa.Size = New System.Drawing.Size(287, 30)
                Me.LayoutControlItemPostovaAdresa.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItem13
                '
                Me.LayoutControlItem13.Control = Me.BLookUpZodpovedny
                resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
                Me.LayoutControlItem13.Location = New System.Drawing.Point(568, 0)
                Me.LayoutControlItem13.Name = "LayoutControlItem13"
                Me.LayoutControlItem13.Size = New System.Drawing.Size(244, 30)
                Me.LayoutControlItem13.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItemMail
                '
                Me.LayoutControlItemMail.Control = Me.BLookUpEditXnoMail
                resources.ApplyResources(Me.LayoutControlItemMail, "LayoutControlItemMail")
                Me.LayoutControlItemMail.Location = New System.Drawing.Point(281, 30)
                Me.LayoutControlItemMail.Name = "LayoutControlItemMail"
                Me.LayoutControlItemMail.Size = New System.Drawing.Size(287, 30)
                Me.LayoutControlItemMail.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItemHlavnaOsoba
                '
                Me.LayoutControlItemHlavnaOsoba.Control = Me.BLookUpEditXnoHlavnaOsoba
                resources.ApplyResources(Me.LayoutControlItemHlavnaOsoba, "LayoutControlItemHlavnaOsoba")
                Me.LayoutControlItemHlavnaOsoba.Location = New System.Drawing.Point(568, 30)
                Me.LayoutControlItemHlavnaOsoba.Name = "LayoutControlItemHlavnaOsoba"
                Me.LayoutControlItemHlavnaOsoba.Size = New System.Drawing.Size(244, 30)
                Me.LayoutControlItemHlavnaOsoba.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItemMobil
                '
                Me.LayoutControlItemMobil.Control = Me.BLookUpEditXnoMobil
                resources.ApplyResources(Me.LayoutControlItemMobil, "LayoutControlItemMobil")
                Me.LayoutControlItemMobil.Location = New System.Drawing.Point(0, 30)
                Me.LayoutControlItemMobil.Name = "LayoutControlItemMobil"
                Me.LayoutControlItemMobil.Size = New System.Drawing.Size(281, 30)
                Me.LayoutControlItemMobil.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlGroup10
                '
                Me.LayoutControlGroup10.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup10.AppearanceGroup.Font"), System.Drawing.Font)
                Me.LayoutControlGroup10.AppearanceGroup.Options.UseFont = true
                resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
                Me.LayoutControlGroup10.ExpandButtonVisible = true
                Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemFakturacnaAdresa, Me.LayoutControlItemPartner, Me.LayoutControlItemFax, Me.LayoutControlItem29, Me.EmptySpaceItem2})
                Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
                Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
                Me.LayoutControlGroup10.Size = New System.Drawing.Size(812, 60)
                '
                'LayoutControlItemFakturacnaAdresa
                '
                Me.LayoutControlItemFakturacnaAdresa.Control = Me.BLookUpEditXnoFakturacnaAdresa
                resources.ApplyResources(Me.LayoutControlItemFakturacnaAdresa, "LayoutControlItemFakturacnaAdresa")
                Me.LayoutControlItemFakturacnaAdresa.Location = New System.Drawing.Point(0, 0)
                Me.LayoutControlItemFakturacnaAdresa.Name = "LayoutControlItemFakturacnaAdresa"
                Me.LayoutControlItemFakturacnaAdresa.Size = New System.Drawing.Size(273, 30)
                Me.LayoutControlItemFakturacnaAdresa.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItemPartner
                '
                Me.LayoutControlItemPartner.Control = Me.BGridLookUpEditXnoPartner
                resources.ApplyResources(Me.LayoutControlItemPartner, "LayoutControlItemPartner")
                Me.LayoutControlItemPartner.Location = New System.Drawing.Point(0, 30)
                Me.LayoutControlItemPartner.Name = "LayoutControlItemPartner"
                Me.LayoutControlItemPartner.Size = New System.Drawing.Size(273, 30)
                Me.LayoutControlItemPartner.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItemFax
                '
                Me.LayoutControlItemFax.Control = Me.BLookUpEditXnoFax
                resources.ApplyResources(Me.LayoutControlItemFax, "LayoutControlItemFax")
                Me.LayoutControlItemFax.Location = New System.Drawing.Point(273, 0)
                Me.LayoutControlItemFax.Name = "LayoutControlItemFax"
                Me.LayoutControlItemFax.Size = New System.Drawing.Size(260, 30)
                Me.LayoutControlItemFax.TextSize = New System.Drawing.Size(70, 13)
                '
                'LayoutControlItem29
                '
                Me.LayoutControlItem29.Control = Me.BHyperLinkEditWeb
                resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
                Me.LayoutControlItem29.Location = New System.Drawing.Point(533, 0)
                Me.LayoutControlItem29.Name = "LayoutControlItem29"
                Me.LayoutControlItem29.Size = New System.Drawing.Size(279, 30)
                Me.LayoutControlItem29.TextSize = New System.Drawing.Size(70, 13)
                '
                'EmptySpaceItem2
                '
                Me.EmptySpaceItem2.AllowHotTrack = false
                resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
                Me.EmptySpaceItem2.Location = New System.Drawing.Point(273, 30)
                Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
                Me.EmptySpaceItem2.Size = New System.Drawing.Size(539, 30)
                Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
                '
                'barVFPESW
                '
                Me.barVFPESW.BarName = "VFP ESW"
                Me.barVFPESW.DockCol = 1
                Me.barVFPESW.DockRow = 1
                Me.barVFPESW.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
                Me.barVFPESW.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPridajDoESW)})
                resources.ApplyResources(Me.barVFPESW, "barVFPESW")
                '
                'BarButtonPridajDoESW
                '
                resources.ApplyResources(Me.BarButtonPridajDoESW, "BarButtonPridajDoESW")
                Me.BarButtonPridajDoESW.Id = 11
                Me.BarButtonPridajDoESW.Name = "BarButtonPridajDoESW"
                '
                'BarButtonOASISdata1
                '
                resources.ApplyResources(Me.BarButtonOASISdata1, "BarButtonOASISdata1")
                Me.BarButtonOASISdata1.Id = 12
                Me.BarButtonOASISdata1.Name = "BarButtonOASISdata1"
                '
                'BarESW
                '
                Me.BarESW.BarName = "Custom 4"
                Me.BarESW.DockCol = 0
                Me.BarESW.DockRow = 1
                Me.BarESW.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
                Me.BarESW.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPridajDoESW1)})
                resources.ApplyResources(Me.BarESW, "BarESW")
                Me.BarESW.Visible = false
                '
                'BarButtonPridajDoESW1
                '
                resources.ApplyResources(Me.BarButtonPridajDoESW1, "BarButtonPridajDoESW1")
                Me.BarButtonPridajDoESW1.Id = 12
                Me.BarButtonPridajDoESW1.Name = "BarButtonPridajDoESW1"
                '
                'EditPrevadzka
                '
                resources.ApplyResources(Me, "$this")
                Me.Controls.Add(Me.LayoutControlOrganizacia)
                Me.Name = "EditPrevadzka"
                Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
                Me.Controls.SetChildIndex(Me.LayoutControlOrganizacia, 0)
                CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
                Me.LayoutControlOrganizacia.ResumeLayout(false)
                CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BGridLookUpEditXnoPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BLookUpEditXnoMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BLookUpEditXnoFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BLookUpEditXnoMobil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BLookUpEditXnoTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BLookUpEditXnoHlavnaOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BLookUpEditXnoFakturacnaAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BLookUpEditXnoPostovaAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BCheckZakAktivacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BTextEditESWID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BHyperLinkEditWeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BLookUpZdroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BLookUpDolezitost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BLookUpSkupina3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BLookUpSkupina2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BLookUpSkupina1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BTextEditSkrNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BTextEditID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemZakAktivacia, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlGroupAktivity, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemZaznamy, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlGroupProdukty, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemAdresy, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemCisla, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.GroupOsoby, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemOsoby, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemAktivity, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemUlohy, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemPrilohy, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemTelefon, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemPostovaAdresa, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemMail, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemHlavnaOsoba, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemMobil, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemFakturacnaAdresa, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemPartner, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItemFax, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
                CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
                Me.ResumeLayout(false)
                Me.PerformLayout

        End Sub

End Class

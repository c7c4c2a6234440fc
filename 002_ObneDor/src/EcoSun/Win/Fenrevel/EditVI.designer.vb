Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit.Fields.Expression
Imports DevExpress.XtraTab
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

    Partial Class EditVI
        Inherits EditDokladInterny

#Region "Component Designer generated code"

        'Required by the Windows Form Designer
        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(EditVI))
            Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
            Me.BCheckEditNezobrazitSkener = New ObneDor.Fw.Win.bCheckEdit()
            Me.BTextEditNajomcaWELBENEX = New ObneDor.Fw.Win.bTextEdit()
            Me.BTextEditDopravcaWELBENEX = New ObneDor.Fw.Win.bTextEdit()
            Me.BLookUpEditDoprava = New ObneDor.Fw.Win.bLookUpEditXpc()
            Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
            Me.BCalcEditKoeficient1 = New ObneDor.Fw.Win.bCalcEdit()
            Me.BImageComboBoxEditKontrola = New ObneDor.Fw.Win.bImageComboBoxEdit()
            Me.BTextEditDopravcaMobil = New ObneDor.Fw.Win.bTextEdit()
            Me.BTextEditSPZ = New ObneDor.Fw.Win.bTextEdit()
            Me.BTextEditDopravcaMeno = New ObneDor.Fw.Win.bTextEdit()
            Me.BGridLookUpEditXnoOddelenie = New ObneDor.Fw.Win.bGridLookUpEditXno()
            Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.BCalcEditPercentoZapozicky = New ObneDor.Fw.Win.bCalcEdit()
            Me.BCheckEditDL = New ObneDor.Fw.Win.bCheckEdit()
            Me.BSearchLookUpEditZakazka1 = New bSearchLookUpEditLinqPripad()
            Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.BSearchLookUpEditLinqPrac = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
            Me.BSearchLookUpEditLinq2View = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.BLookUpEditXnoPrijemca = New ObneDor.Fw.Win.bLookUpEditXno()
            Me.BLookUpEditXnoFaktAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
            Me.BSearchLookUpEditLinqOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
            Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.BSearchLookUpEditLinqZariadenie = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
            Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.XtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
            Me.TabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
            Me.TabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
            Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
            Me.TabPageTexty = New ObneDor.Fw.Win.bXtraTabPage()
            Me.TabPageObjednavky = New ObneDor.Fw.Win.bXtraTabPage()
            Me.TabPageKontacia = New ObneDor.Fw.Win.bXtraTabPage()
            Me.TabPageSarze = New ObneDor.Fw.Win.bXtraTabPage()
            Me.TabPagePozicie = New ObneDor.Fw.Win.bXtraTabPage()
            Me.BLookUpEditVP = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
            Me.BSearchLookUpEditLinqOsoba2 = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
            Me.BSearchLookUpEditLinq2View1 = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.BCalcEditKoeficient2 = New ObneDor.Fw.Win.bCalcEdit()
            Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
            Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
            Me.BLookUpTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
            Me.BLookUpEditSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
            Me.BLookUpEditProtiSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
            Me.BTextEditCisloDL = New ObneDor.Fw.Win.bTextEdit()
            Me.BDateEditDatUctPln = New ObneDor.Fw.Win.bDateEdit()
            Me.BSimpleButtonObjednavky = New ObneDor.Fw.Win.bSimpleButton()
            Me.BSimpleButtonZapozicky = New ObneDor.Fw.Win.bSimpleButton()
            Me.BCheckEditNeevidovatDSN = New ObneDor.Fw.Win.bCheckEdit()
            Me.layVP = New DevExpress.XtraLayout.LayoutControlItem()
            Me.layOsoba2 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.layKoeficient1 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.layKoeficient2 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BLayoutControlItemDopravcaWELBENEX = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BLayoutControlItemNajomcaWELBENEX = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
            Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.LayoutFaktAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutPrijemca = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.BLayoutControlGroupDopravca = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.lciKontrolaPrevzatiaMaterialu = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BLayoutControlItemNeevidovatDSN = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlGroupVI = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayCtrlSklad = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayCtrlProtisklad = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.LayoutZariadenie = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.layoutZakazka = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.BLayoutControlItemZapozicky = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.SimpleLabelSumaPoSplatnosti = New DevExpress.XtraLayout.SimpleLabelItem()
            Me.lciPercentoZapozicky = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.lciPercentoZapozicky2 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.BLayoutControlItemOddelenie = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.LayoutControlItemPrac = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BLayoutControlItemZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.SplitterItemPolozky = New ObneDor.Fw.Win.bSplitterItem()
            Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
            Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
            Me.BLCText1 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
            Me.BLCText2 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.BTextEdit3 = New ObneDor.Fw.Win.bTextEdit()
            Me.BLCText3 = New ObneDor.Fw.Win.bLayoutControlItem()
            CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.BLayoutControl1.SuspendLayout()
            CType(Me.BCheckEditNezobrazitSkener.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditNajomcaWELBENEX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditDopravcaWELBENEX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLookUpEditDoprava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCalcEditKoeficient1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BImageComboBoxEditKontrola.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditDopravcaMobil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditSPZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditDopravcaMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BGridLookUpEditXnoOddelenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCalcEditPercentoZapozicky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckEditDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BSearchLookUpEditZakazka1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BSearchLookUpEditLinqPrac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BSearchLookUpEditLinq2View, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLookUpEditXnoPrijemca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLookUpEditXnoFaktAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BSearchLookUpEditLinqOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BSearchLookUpEditLinqZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.XtraTabControl1.SuspendLayout()
            CType(Me.BLookUpEditVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BSearchLookUpEditLinqOsoba2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BSearchLookUpEditLinq2View1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCalcEditKoeficient2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLookUpEditProtiSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditCisloDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BDateEditDatUctPln.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckEditNeevidovatDSN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.layVP, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.layOsoba2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.layKoeficient1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.layKoeficient2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemDopravcaWELBENEX, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemNajomcaWELBENEX, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutFaktAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutPrijemca, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlGroupDopravca, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lciKontrolaPrevzatiaMaterialu, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemNeevidovatDSN, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlGroupVI, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayCtrlSklad, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayCtrlProtisklad, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutZariadenie, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.layoutZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemZapozicky, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.SimpleLabelSumaPoSplatnosti, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lciPercentoZapozicky, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lciPercentoZapozicky2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemOddelenie, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemPrac, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLCText1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLCText2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLCText3, System.ComponentModel.ISupportInitialize).BeginInit()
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
            'bHlavny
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
            Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CInt(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"))
            Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(CInt(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta")), System.Drawing.FontStyle)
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
            Me.BLayoutControl1.Controls.Add(Me.BTextEdit3)
            Me.BLayoutControl1.Controls.Add(Me.BTextEdit2)
            Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
            Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezobrazitSkener)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditNajomcaWELBENEX)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditDopravcaWELBENEX)
            Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDoprava)
            Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoeficient1)
            Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZodpovedny)
            Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditKontrola)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditDopravcaMobil)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditSPZ)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditDopravcaMeno)
            Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOddelenie)
            Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercentoZapozicky)
            Me.BLayoutControl1.Controls.Add(Me.BCheckEditDL)
            Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka1)
            Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqPrac)
            Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPrijemca)
            Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoFaktAdresa)
            Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqOrganizacia)
            Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqZariadenie)
            Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
            Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVP)
            Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqOsoba2)
            Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoeficient2)
            Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
            Me.BLayoutControl1.Controls.Add(Me.BLookUpTypDokladu)
            Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSklad)
            Me.BLayoutControl1.Controls.Add(Me.BLookUpEditProtiSklad)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloDL)
            Me.BLayoutControl1.Controls.Add(Me.BDateEditDatUctPln)
            Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonObjednavky)
            Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZapozicky)
            Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeevidovatDSN)
            resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
            Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layVP, Me.layOsoba2, Me.layKoeficient1, Me.layKoeficient2, Me.BLayoutControlItem5, Me.BLayoutControlItemDopravcaWELBENEX, Me.BLayoutControlItemNajomcaWELBENEX, Me.BLCText1, Me.BLCText2, Me.BLCText3})
            Me.BLayoutControl1.Name = "BLayoutControl1"
            Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1064, 166, 836, 714)
            Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
            Me.BLayoutControl1.OptionsFocus.AllowFocusTabbedGroups = False
            Me.BLayoutControl1.OptionsView.UseSkinIndents = False
            Me.BLayoutControl1.Root = Me.LayoutControlGroup1
            Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            '
            'BCheckEditNezobrazitSkener
            '
            Me.BCheckEditNezobrazitSkener.EnterIndex = 0
            Me.BCheckEditNezobrazitSkener.EnterStop = False
            Me.BCheckEditNezobrazitSkener.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEditNezobrazitSkener, "BCheckEditNezobrazitSkener")
            Me.BCheckEditNezobrazitSkener.MenuManager = Me.BarManagerEdit
            Me.BCheckEditNezobrazitSkener.Name = "BCheckEditNezobrazitSkener"
            Me.BCheckEditNezobrazitSkener.Properties.Caption = resources.GetString("BCheckEditNezobrazitSkener.Properties.Caption")
            Me.BCheckEditNezobrazitSkener.StyleController = Me.BLayoutControl1
            '
            'BTextEditNajomcaWELBENEX
            '
            Me.BTextEditNajomcaWELBENEX.EnterIndex = 0
            Me.BTextEditNajomcaWELBENEX.EnterStop = False
            Me.BTextEditNajomcaWELBENEX.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditNajomcaWELBENEX, "BTextEditNajomcaWELBENEX")
            Me.BTextEditNajomcaWELBENEX.MenuManager = Me.BarManagerEdit
            Me.BTextEditNajomcaWELBENEX.Name = "BTextEditNajomcaWELBENEX"
            Me.BTextEditNajomcaWELBENEX.NoUpAndDown = True
            Me.BTextEditNajomcaWELBENEX.ReadOnlyKeepNormalColors = True
            Me.BTextEditNajomcaWELBENEX.StyleController = Me.BLayoutControl1
            '
            'BTextEditDopravcaWELBENEX
            '
            Me.BTextEditDopravcaWELBENEX.EnterIndex = 0
            Me.BTextEditDopravcaWELBENEX.EnterStop = False
            Me.BTextEditDopravcaWELBENEX.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditDopravcaWELBENEX, "BTextEditDopravcaWELBENEX")
            Me.BTextEditDopravcaWELBENEX.MenuManager = Me.BarManagerEdit
            Me.BTextEditDopravcaWELBENEX.Name = "BTextEditDopravcaWELBENEX"
            Me.BTextEditDopravcaWELBENEX.NoUpAndDown = True
            Me.BTextEditDopravcaWELBENEX.ReadOnlyKeepNormalColors = True
            Me.BTextEditDopravcaWELBENEX.StyleController = Me.BLayoutControl1
            '
            'BLookUpEditDoprava
            '
            Me.BLookUpEditDoprava.DajLenPrezeranie = False
            Me.BLookUpEditDoprava.EditValueObject = Nothing
            Me.BLookUpEditDoprava.EnterIndex = 0
            Me.BLookUpEditDoprava.EnterStop = False
            Me.BLookUpEditDoprava.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BLookUpEditDoprava, "BLookUpEditDoprava")
            Me.BLookUpEditDoprava.MenuManager = Me.BarManagerEdit
            Me.BLookUpEditDoprava.Name = "BLookUpEditDoprava"
            Me.BLookUpEditDoprava.NoCriteriaAutoHodnota = False
            Me.BLookUpEditDoprava.NoUpAndDown = True
            Me.BLookUpEditDoprava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDoprava.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditDoprava.StyleController = Me.BLayoutControl1
            Me.BLookUpEditDoprava.VypniTriBodkyTlacitka = False
            '
            'BLookUpEditZodpovedny
            '
            Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
            Me.BLookUpEditZodpovedny.EditValueObject = Nothing
            Me.BLookUpEditZodpovedny.EnterIndex = 0
            Me.BLookUpEditZodpovedny.EnterStop = False
            Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BLookUpEditZodpovedny, "BLookUpEditZodpovedny")
            Me.BLookUpEditZodpovedny.MenuManager = Me.BarManagerEdit
            Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
            Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
            Me.BLookUpEditZodpovedny.NoUpAndDown = True
            Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControl1
            Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
            '
            'BCalcEditKoeficient1
            '
            Me.BCalcEditKoeficient1.EnterIndex = 0
            Me.BCalcEditKoeficient1.EnterStop = False
            Me.BCalcEditKoeficient1.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCalcEditKoeficient1, "BCalcEditKoeficient1")
            Me.BCalcEditKoeficient1.MenuManager = Me.BarManagerEdit
            Me.BCalcEditKoeficient1.Name = "BCalcEditKoeficient1"
            Me.BCalcEditKoeficient1.NemenitDisabledColor = False
            Me.BCalcEditKoeficient1.NezobrazovatKalkulacku = True
            Me.BCalcEditKoeficient1.NezobrazovatNulu = False
            Me.BCalcEditKoeficient1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKoeficient1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCalcEditKoeficient1.StyleController = Me.BLayoutControl1
            Me.BCalcEditKoeficient1.ZobrazovatNulyZaDesCiarkou = False
            '
            'BImageComboBoxEditKontrola
            '
            Me.BImageComboBoxEditKontrola.EnterIndex = 0
            Me.BImageComboBoxEditKontrola.EnterStop = False
            Me.BImageComboBoxEditKontrola.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BImageComboBoxEditKontrola, "BImageComboBoxEditKontrola")
            Me.BImageComboBoxEditKontrola.MenuManager = Me.BarManagerEdit
            Me.BImageComboBoxEditKontrola.Name = "BImageComboBoxEditKontrola"
            Me.BImageComboBoxEditKontrola.NoUpAndDown = True
            Me.BImageComboBoxEditKontrola.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKontrola.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BImageComboBoxEditKontrola.StyleController = Me.BLayoutControl1
            '
            'BTextEditDopravcaMobil
            '
            Me.BTextEditDopravcaMobil.EnterIndex = 0
            Me.BTextEditDopravcaMobil.EnterStop = False
            Me.BTextEditDopravcaMobil.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditDopravcaMobil, "BTextEditDopravcaMobil")
            Me.BTextEditDopravcaMobil.MenuManager = Me.BarManagerEdit
            Me.BTextEditDopravcaMobil.Name = "BTextEditDopravcaMobil"
            Me.BTextEditDopravcaMobil.NoUpAndDown = True
            Me.BTextEditDopravcaMobil.ReadOnlyKeepNormalColors = True
            Me.BTextEditDopravcaMobil.StyleController = Me.BLayoutControl1
            '
            'BTextEditSPZ
            '
            Me.BTextEditSPZ.EnterIndex = 0
            Me.BTextEditSPZ.EnterStop = False
            Me.BTextEditSPZ.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditSPZ, "BTextEditSPZ")
            Me.BTextEditSPZ.MenuManager = Me.BarManagerEdit
            Me.BTextEditSPZ.Name = "BTextEditSPZ"
            Me.BTextEditSPZ.NoUpAndDown = True
            Me.BTextEditSPZ.ReadOnlyKeepNormalColors = True
            Me.BTextEditSPZ.StyleController = Me.BLayoutControl1
            '
            'BTextEditDopravcaMeno
            '
            Me.BTextEditDopravcaMeno.EnterIndex = 0
            Me.BTextEditDopravcaMeno.EnterStop = False
            Me.BTextEditDopravcaMeno.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditDopravcaMeno, "BTextEditDopravcaMeno")
            Me.BTextEditDopravcaMeno.MenuManager = Me.BarManagerEdit
            Me.BTextEditDopravcaMeno.Name = "BTextEditDopravcaMeno"
            Me.BTextEditDopravcaMeno.NoUpAndDown = True
            Me.BTextEditDopravcaMeno.ReadOnlyKeepNormalColors = True
            Me.BTextEditDopravcaMeno.StyleController = Me.BLayoutControl1
            '
            'BGridLookUpEditXnoOddelenie
            '
            Me.BGridLookUpEditXnoOddelenie.DetailMember = Nothing
            Me.BGridLookUpEditXnoOddelenie.EditValueObject = Nothing
            Me.BGridLookUpEditXnoOddelenie.EnterIndex = 0
            Me.BGridLookUpEditXnoOddelenie.EnterStop = False
            Me.BGridLookUpEditXnoOddelenie.Funkcie = Nothing
            Me.BGridLookUpEditXnoOddelenie.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BGridLookUpEditXnoOddelenie, "BGridLookUpEditXnoOddelenie")
            Me.BGridLookUpEditXnoOddelenie.MenuManager = Me.BarManagerEdit
            Me.BGridLookUpEditXnoOddelenie.Name = "BGridLookUpEditXnoOddelenie"
            Me.BGridLookUpEditXnoOddelenie.NoCriteriaAutoHodnota = False
            Me.BGridLookUpEditXnoOddelenie.NoUpAndDown = False
            Me.BGridLookUpEditXnoOddelenie.ParentObject = Nothing
            Me.BGridLookUpEditXnoOddelenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOddelenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BGridLookUpEditXnoOddelenie.Properties.PopupView = Me.BGridLookUpEditXno1View
            Me.BGridLookUpEditXnoOddelenie.StyleController = Me.BLayoutControl1
            Me.BGridLookUpEditXnoOddelenie.VypniEditTlacitka = False
            Me.BGridLookUpEditXnoOddelenie.VypniTriBodkyTlacitka = False
            Me.BGridLookUpEditXnoOddelenie.ZapniPictureButtons = False
            '
            'BGridLookUpEditXno1View
            '
            Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
            Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
            Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
            '
            'BCalcEditPercentoZapozicky
            '
            Me.BCalcEditPercentoZapozicky.EnterIndex = 0
            Me.BCalcEditPercentoZapozicky.EnterStop = False
            Me.BCalcEditPercentoZapozicky.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCalcEditPercentoZapozicky, "BCalcEditPercentoZapozicky")
            Me.BCalcEditPercentoZapozicky.MenuManager = Me.BarManagerEdit
            Me.BCalcEditPercentoZapozicky.Name = "BCalcEditPercentoZapozicky"
            Me.BCalcEditPercentoZapozicky.NemenitDisabledColor = False
            Me.BCalcEditPercentoZapozicky.NezobrazovatKalkulacku = True
            Me.BCalcEditPercentoZapozicky.NezobrazovatNulu = False
            Me.BCalcEditPercentoZapozicky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercentoZapozicky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCalcEditPercentoZapozicky.StyleController = Me.BLayoutControl1
            Me.BCalcEditPercentoZapozicky.ZobrazovatNulyZaDesCiarkou = False
            '
            'BCheckEditDL
            '
            Me.BCheckEditDL.EnterIndex = 0
            Me.BCheckEditDL.EnterStop = False
            Me.BCheckEditDL.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEditDL, "BCheckEditDL")
            Me.BCheckEditDL.MenuManager = Me.BarManagerEdit
            Me.BCheckEditDL.Name = "BCheckEditDL"
            Me.BCheckEditDL.Properties.Caption = resources.GetString("BCheckEditDL.Properties.Caption")
            Me.BCheckEditDL.StyleController = Me.BLayoutControl1
            '
            'BSearchLookUpEditZakazka1
            '
            Me.BSearchLookUpEditZakazka1.CriteriaIgnorovat = False
            Me.BSearchLookUpEditZakazka1.DajLenPrezeranie = False
            Me.BSearchLookUpEditZakazka1.DetailMember = Nothing
            Me.BSearchLookUpEditZakazka1.EditValueObject = Nothing
            Me.BSearchLookUpEditZakazka1.EnterIndex = 0
            Me.BSearchLookUpEditZakazka1.EnterMoveNextControl = True
            Me.BSearchLookUpEditZakazka1.EnterStop = False
            Me.BSearchLookUpEditZakazka1.Funkcie = Nothing
            Me.BSearchLookUpEditZakazka1.HodnotaAutomatickyPamatat = False
            Me.BSearchLookUpEditZakazka1.LinqIFSource = Nothing
            resources.ApplyResources(Me.BSearchLookUpEditZakazka1, "BSearchLookUpEditZakazka1")
            Me.BSearchLookUpEditZakazka1.MenuManager = Me.BarManagerEdit
            Me.BSearchLookUpEditZakazka1.Name = "BSearchLookUpEditZakazka1"
            Me.BSearchLookUpEditZakazka1.NoUpAndDown = True
            Me.BSearchLookUpEditZakazka1.OknoZVonka = False
            Me.BSearchLookUpEditZakazka1.ParentObject = Nothing
            Me.BSearchLookUpEditZakazka1.Properties.AllowMouseWheel = False
            Me.BSearchLookUpEditZakazka1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BSearchLookUpEditZakazka1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BSearchLookUpEditZakazka1.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BSearchLookUpEditZakazka1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            Me.BSearchLookUpEditZakazka1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditZakazka1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BSearchLookUpEditZakazka1.Properties.NullText = resources.GetString("BSearchLookUpEditZakazka1.Properties.NullText")
            Me.BSearchLookUpEditZakazka1.Properties.PopupView = Me.GridView2
            Me.BSearchLookUpEditZakazka1.StyleController = Me.BLayoutControl1
            Me.BSearchLookUpEditZakazka1.View = Nothing
            Me.BSearchLookUpEditZakazka1.VypniEditTlacitka = False
            Me.BSearchLookUpEditZakazka1.VypniTriBodkyTlacitka = False
            Me.BSearchLookUpEditZakazka1.ZapniPictureButtons = False
            '
            'GridView2
            '
            Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            Me.GridView2.Name = "GridView2"
            Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
            Me.GridView2.OptionsView.ShowGroupPanel = False
            '
            'BSearchLookUpEditLinqPrac
            '
            Me.BSearchLookUpEditLinqPrac.CriteriaIgnorovat = False
            Me.BSearchLookUpEditLinqPrac.DajLenPrezeranie = False
            Me.BSearchLookUpEditLinqPrac.DetailMember = Nothing
            Me.BSearchLookUpEditLinqPrac.EditValueObject = Nothing
            Me.BSearchLookUpEditLinqPrac.EnterIndex = 0
            Me.BSearchLookUpEditLinqPrac.EnterMoveNextControl = True
            Me.BSearchLookUpEditLinqPrac.EnterStop = False
            Me.BSearchLookUpEditLinqPrac.Funkcie = Nothing
            Me.BSearchLookUpEditLinqPrac.HodnotaAutomatickyPamatat = False
            Me.BSearchLookUpEditLinqPrac.LinqIFSource = Nothing
            resources.ApplyResources(Me.BSearchLookUpEditLinqPrac, "BSearchLookUpEditLinqPrac")
            Me.BSearchLookUpEditLinqPrac.MenuManager = Me.BarManagerEdit
            Me.BSearchLookUpEditLinqPrac.Name = "BSearchLookUpEditLinqPrac"
            Me.BSearchLookUpEditLinqPrac.NoUpAndDown = True
            Me.BSearchLookUpEditLinqPrac.OknoZVonka = False
            Me.BSearchLookUpEditLinqPrac.ParentObject = Nothing
            Me.BSearchLookUpEditLinqPrac.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BSearchLookUpEditLinqPrac.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BSearchLookUpEditLinqPrac.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BSearchLookUpEditLinqPrac.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            Me.BSearchLookUpEditLinqPrac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqPrac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BSearchLookUpEditLinqPrac.Properties.NullText = resources.GetString("BSearchLookUpEditLinqPrac.Properties.NullText")
            Me.BSearchLookUpEditLinqPrac.Properties.PopupView = Me.BSearchLookUpEditLinq2View
            Me.BSearchLookUpEditLinqPrac.StyleController = Me.BLayoutControl1
            Me.BSearchLookUpEditLinqPrac.View = Nothing
            Me.BSearchLookUpEditLinqPrac.VypniEditTlacitka = True
            Me.BSearchLookUpEditLinqPrac.VypniTriBodkyTlacitka = False
            Me.BSearchLookUpEditLinqPrac.ZapniPictureButtons = False
            '
            'BSearchLookUpEditLinq2View
            '
            Me.BSearchLookUpEditLinq2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            Me.BSearchLookUpEditLinq2View.Name = "BSearchLookUpEditLinq2View"
            Me.BSearchLookUpEditLinq2View.OptionsSelection.EnableAppearanceFocusedCell = False
            Me.BSearchLookUpEditLinq2View.OptionsView.ShowGroupPanel = False
            '
            'BLookUpEditXnoPrijemca
            '
            Me.BLookUpEditXnoPrijemca.DajLenPrezeranie = False
            Me.BLookUpEditXnoPrijemca.DetailMember = Nothing
            Me.BLookUpEditXnoPrijemca.EditValueObject = Nothing
            Me.BLookUpEditXnoPrijemca.EnterIndex = 0
            Me.BLookUpEditXnoPrijemca.EnterStop = False
            Me.BLookUpEditXnoPrijemca.Funkcie = Nothing
            Me.BLookUpEditXnoPrijemca.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BLookUpEditXnoPrijemca, "BLookUpEditXnoPrijemca")
            Me.BLookUpEditXnoPrijemca.MenuManager = Me.BarManagerEdit
            Me.BLookUpEditXnoPrijemca.Name = "BLookUpEditXnoPrijemca"
            Me.BLookUpEditXnoPrijemca.NoCriteriaAutoHodnota = False
            Me.BLookUpEditXnoPrijemca.NoUpAndDown = True
            Me.BLookUpEditXnoPrijemca.ParentObject = Nothing
            Me.BLookUpEditXnoPrijemca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrijemca.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditXnoPrijemca.StyleController = Me.BLayoutControl1
            Me.BLookUpEditXnoPrijemca.VypniEditTlacitka = False
            Me.BLookUpEditXnoPrijemca.VypniGridTlacitko = False
            Me.BLookUpEditXnoPrijemca.VypniNovy = False
            Me.BLookUpEditXnoPrijemca.VypniTriBodkyTlacitka = False
            '
            'BLookUpEditXnoFaktAdresa
            '
            Me.BLookUpEditXnoFaktAdresa.DajLenPrezeranie = False
            Me.BLookUpEditXnoFaktAdresa.DetailMember = Nothing
            Me.BLookUpEditXnoFaktAdresa.EditValueObject = Nothing
            Me.BLookUpEditXnoFaktAdresa.EnterIndex = 0
            Me.BLookUpEditXnoFaktAdresa.EnterStop = False
            Me.BLookUpEditXnoFaktAdresa.Funkcie = Nothing
            Me.BLookUpEditXnoFaktAdresa.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BLookUpEditXnoFaktAdresa, "BLookUpEditXnoFaktAdresa")
            Me.BLookUpEditXnoFaktAdresa.MenuManager = Me.BarManagerEdit
            Me.BLookUpEditXnoFaktAdresa.Name = "BLookUpEditXnoFaktAdresa"
            Me.BLookUpEditXnoFaktAdresa.NoCriteriaAutoHodnota = False
            Me.BLookUpEditXnoFaktAdresa.NoUpAndDown = True
            Me.BLookUpEditXnoFaktAdresa.ParentObject = Nothing
            Me.BLookUpEditXnoFaktAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoFaktAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditXnoFaktAdresa.StyleController = Me.BLayoutControl1
            Me.BLookUpEditXnoFaktAdresa.VypniEditTlacitka = False
            Me.BLookUpEditXnoFaktAdresa.VypniGridTlacitko = False
            Me.BLookUpEditXnoFaktAdresa.VypniNovy = False
            Me.BLookUpEditXnoFaktAdresa.VypniTriBodkyTlacitka = False
            '
            'BSearchLookUpEditLinqOrganizacia
            '
            Me.BSearchLookUpEditLinqOrganizacia.CriteriaIgnorovat = False
            Me.BSearchLookUpEditLinqOrganizacia.DajLenPrezeranie = False
            Me.BSearchLookUpEditLinqOrganizacia.DetailMember = Nothing
            Me.BSearchLookUpEditLinqOrganizacia.EditValueObject = Nothing
            Me.BSearchLookUpEditLinqOrganizacia.EnterIndex = 0
            Me.BSearchLookUpEditLinqOrganizacia.EnterMoveNextControl = True
            Me.BSearchLookUpEditLinqOrganizacia.EnterStop = False
            Me.BSearchLookUpEditLinqOrganizacia.Funkcie = Nothing
            Me.BSearchLookUpEditLinqOrganizacia.HodnotaAutomatickyPamatat = False
            Me.BSearchLookUpEditLinqOrganizacia.LinqIFSource = Nothing
            resources.ApplyResources(Me.BSearchLookUpEditLinqOrganizacia, "BSearchLookUpEditLinqOrganizacia")
            Me.BSearchLookUpEditLinqOrganizacia.MenuManager = Me.BarManagerEdit
            Me.BSearchLookUpEditLinqOrganizacia.Name = "BSearchLookUpEditLinqOrganizacia"
            Me.BSearchLookUpEditLinqOrganizacia.NoUpAndDown = True
            Me.BSearchLookUpEditLinqOrganizacia.OknoZVonka = False
            Me.BSearchLookUpEditLinqOrganizacia.ParentObject = Nothing
            Me.BSearchLookUpEditLinqOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BSearchLookUpEditLinqOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BSearchLookUpEditLinqOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BSearchLookUpEditLinqOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            Me.BSearchLookUpEditLinqOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BSearchLookUpEditLinqOrganizacia.Properties.NullText = resources.GetString("BSearchLookUpEditLinqOrganizacia.Properties.NullText")
            Me.BSearchLookUpEditLinqOrganizacia.Properties.PopupView = Me.GridView1
            Me.BSearchLookUpEditLinqOrganizacia.StyleController = Me.BLayoutControl1
            Me.BSearchLookUpEditLinqOrganizacia.View = Nothing
            Me.BSearchLookUpEditLinqOrganizacia.VypniEditTlacitka = False
            Me.BSearchLookUpEditLinqOrganizacia.VypniTriBodkyTlacitka = False
            Me.BSearchLookUpEditLinqOrganizacia.ZapniPictureButtons = False
            '
            'GridView1
            '
            Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            Me.GridView1.Name = "GridView1"
            Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
            Me.GridView1.OptionsView.ShowGroupPanel = False
            '
            'BSearchLookUpEditLinqZariadenie
            '
            Me.BSearchLookUpEditLinqZariadenie.CriteriaIgnorovat = False
            Me.BSearchLookUpEditLinqZariadenie.DajLenPrezeranie = False
            Me.BSearchLookUpEditLinqZariadenie.DetailMember = Nothing
            Me.BSearchLookUpEditLinqZariadenie.EditValueObject = Nothing
            Me.BSearchLookUpEditLinqZariadenie.EnterIndex = 0
            Me.BSearchLookUpEditLinqZariadenie.EnterMoveNextControl = True
            Me.BSearchLookUpEditLinqZariadenie.EnterStop = False
            Me.BSearchLookUpEditLinqZariadenie.Funkcie = Nothing
            Me.BSearchLookUpEditLinqZariadenie.HodnotaAutomatickyPamatat = False
            Me.BSearchLookUpEditLinqZariadenie.LinqIFSource = Nothing
            resources.ApplyResources(Me.BSearchLookUpEditLinqZariadenie, "BSearchLookUpEditLinqZariadenie")
            Me.BSearchLookUpEditLinqZariadenie.MenuManager = Me.BarManagerEdit
            Me.BSearchLookUpEditLinqZariadenie.Name = "BSearchLookUpEditLinqZariadenie"
            Me.BSearchLookUpEditLinqZariadenie.NoUpAndDown = True
            Me.BSearchLookUpEditLinqZariadenie.OknoZVonka = False
            Me.BSearchLookUpEditLinqZariadenie.ParentObject = Nothing
            Me.BSearchLookUpEditLinqZariadenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BSearchLookUpEditLinqZariadenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BSearchLookUpEditLinqZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BSearchLookUpEditLinqZariadenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            Me.BSearchLookUpEditLinqZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqZariadenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BSearchLookUpEditLinqZariadenie.Properties.NullText = resources.GetString("BSearchLookUpEditLinqZariadenie.Properties.NullText")
            Me.BSearchLookUpEditLinqZariadenie.Properties.PopupView = Me.BSearchLookUpEditLinq1View
            Me.BSearchLookUpEditLinqZariadenie.StyleController = Me.BLayoutControl1
            Me.BSearchLookUpEditLinqZariadenie.View = Nothing
            Me.BSearchLookUpEditLinqZariadenie.VypniEditTlacitka = True
            Me.BSearchLookUpEditLinqZariadenie.VypniTriBodkyTlacitka = False
            Me.BSearchLookUpEditLinqZariadenie.ZapniPictureButtons = False
            '
            'BSearchLookUpEditLinq1View
            '
            Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
            Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
            Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
            '
            'XtraTabControl1
            '
            Me.XtraTabControl1.AllowDrop = True
            resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
            Me.XtraTabControl1.Name = "XtraTabControl1"
            Me.XtraTabControl1.NoRestoreFromStorage = False
            Me.XtraTabControl1.SelectedTabPage = Me.TabPagePolozky
            Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky, Me.TabPagePoznamka, Me.TabPagePrilohy, Me.TabPageTexty, Me.TabPageObjednavky, Me.TabPageKontacia, Me.TabPageSarze, Me.TabPagePozicie})
            Me.XtraTabControl1.TabStop = False
            '
            'TabPagePolozky
            '
            Me.TabPagePolozky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.pol
            Me.TabPagePolozky.Name = "TabPagePolozky"
            Me.TabPagePolozky.PageVisibleByUser = True
            Me.TabPagePolozky.PageVisibleOnFirstStart = True
            Me.TabPagePolozky.RefreshPanelDataOnDeactivate = False
            resources.ApplyResources(Me.TabPagePolozky, "TabPagePolozky")
            Me.TabPagePolozky.Visibility = True
            '
            'TabPagePoznamka
            '
            Me.TabPagePoznamka.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Note
            Me.TabPagePoznamka.Name = "TabPagePoznamka"
            Me.TabPagePoznamka.PageVisibleByUser = True
            Me.TabPagePoznamka.PageVisibleOnFirstStart = True
            Me.TabPagePoznamka.RefreshPanelDataOnDeactivate = False
            resources.ApplyResources(Me.TabPagePoznamka, "TabPagePoznamka")
            Me.TabPagePoznamka.Visibility = True
            '
            'TabPagePrilohy
            '
            Me.TabPagePrilohy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Paper_Clip
            Me.TabPagePrilohy.Name = "TabPagePrilohy"
            Me.TabPagePrilohy.PageVisibleByUser = True
            Me.TabPagePrilohy.PageVisibleOnFirstStart = True
            Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
            resources.ApplyResources(Me.TabPagePrilohy, "TabPagePrilohy")
            Me.TabPagePrilohy.Visibility = True
            '
            'TabPageTexty
            '
            Me.TabPageTexty.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.richtext_16x16
            Me.TabPageTexty.Name = "TabPageTexty"
            Me.TabPageTexty.PageVisibleByUser = True
            Me.TabPageTexty.PageVisibleOnFirstStart = True
            Me.TabPageTexty.RefreshPanelDataOnDeactivate = False
            resources.ApplyResources(Me.TabPageTexty, "TabPageTexty")
            Me.TabPageTexty.Visibility = True
            '
            'TabPageObjednavky
            '
            Me.TabPageObjednavky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.objd
            Me.TabPageObjednavky.Name = "TabPageObjednavky"
            Me.TabPageObjednavky.PageVisibleByUser = True
            Me.TabPageObjednavky.PageVisibleOnFirstStart = True
            Me.TabPageObjednavky.RefreshPanelDataOnDeactivate = False
            resources.ApplyResources(Me.TabPageObjednavky, "TabPageObjednavky")
            Me.TabPageObjednavky.Visibility = True
            '
            'TabPageKontacia
            '
            Me.TabPageKontacia.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.kontacia
            Me.TabPageKontacia.Name = "TabPageKontacia"
            Me.TabPageKontacia.PageVisibleByUser = True
            Me.TabPageKontacia.PageVisibleOnFirstStart = True
            Me.TabPageKontacia.RefreshPanelDataOnDeactivate = False
            resources.ApplyResources(Me.TabPageKontacia, "TabPageKontacia")
            Me.TabPageKontacia.Visibility = True
            '
            'TabPageSarze
            '
            Me.TabPageSarze.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.converttorange_16x16
            Me.TabPageSarze.Name = "TabPageSarze"
            Me.TabPageSarze.PageVisibleByUser = True
            Me.TabPageSarze.PageVisibleOnFirstStart = True
            Me.TabPageSarze.RefreshPanelDataOnDeactivate = False
            resources.ApplyResources(Me.TabPageSarze, "TabPageSarze")
            Me.TabPageSarze.Visibility = True
            '
            'TabPagePozicie
            '
            Me.TabPagePozicie.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.SkladPozicia
            Me.TabPagePozicie.Name = "TabPagePozicie"
            Me.TabPagePozicie.PageVisibleByUser = True
            Me.TabPagePozicie.PageVisibleOnFirstStart = True
            Me.TabPagePozicie.RefreshPanelDataOnDeactivate = False
            resources.ApplyResources(Me.TabPagePozicie, "TabPagePozicie")
            Me.TabPagePozicie.Visibility = True
            '
            'BLookUpEditVP
            '
            Me.BLookUpEditVP.CriteriaIgnorovat = False
            Me.BLookUpEditVP.DajLenPrezeranie = False
            Me.BLookUpEditVP.DetailMember = Nothing
            Me.BLookUpEditVP.EditValueObject = Nothing
            Me.BLookUpEditVP.EnterIndex = 0
            Me.BLookUpEditVP.EnterMoveNextControl = True
            Me.BLookUpEditVP.EnterStop = False
            Me.BLookUpEditVP.Funkcie = Nothing
            Me.BLookUpEditVP.HodnotaAutomatickyPamatat = False
            Me.BLookUpEditVP.LinqIFSource = Nothing
            resources.ApplyResources(Me.BLookUpEditVP, "BLookUpEditVP")
            Me.BLookUpEditVP.Name = "BLookUpEditVP"
            Me.BLookUpEditVP.NoUpAndDown = True
            Me.BLookUpEditVP.OknoZVonka = False
            Me.BLookUpEditVP.ParentObject = Nothing
            Me.BLookUpEditVP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BLookUpEditVP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BLookUpEditVP.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BLookUpEditVP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditVP.Properties.NullText = resources.GetString("BLookUpEditVP.Properties.NullText")
            Me.BLookUpEditVP.StyleController = Me.BLayoutControl1
            Me.BLookUpEditVP.View = Nothing
            Me.BLookUpEditVP.VypniEditTlacitka = False
            Me.BLookUpEditVP.VypniTriBodkyTlacitka = False
            Me.BLookUpEditVP.ZapniPictureButtons = False
            '
            'BSearchLookUpEditLinqOsoba2
            '
            Me.BSearchLookUpEditLinqOsoba2.CriteriaIgnorovat = False
            Me.BSearchLookUpEditLinqOsoba2.DajLenPrezeranie = False
            Me.BSearchLookUpEditLinqOsoba2.DetailMember = Nothing
            Me.BSearchLookUpEditLinqOsoba2.EditValueObject = Nothing
            Me.BSearchLookUpEditLinqOsoba2.EnterIndex = 0
            Me.BSearchLookUpEditLinqOsoba2.EnterMoveNextControl = True
            Me.BSearchLookUpEditLinqOsoba2.EnterStop = False
            Me.BSearchLookUpEditLinqOsoba2.Funkcie = Nothing
            Me.BSearchLookUpEditLinqOsoba2.HodnotaAutomatickyPamatat = False
            Me.BSearchLookUpEditLinqOsoba2.LinqIFSource = Nothing
            resources.ApplyResources(Me.BSearchLookUpEditLinqOsoba2, "BSearchLookUpEditLinqOsoba2")
            Me.BSearchLookUpEditLinqOsoba2.Name = "BSearchLookUpEditLinqOsoba2"
            Me.BSearchLookUpEditLinqOsoba2.NoUpAndDown = True
            Me.BSearchLookUpEditLinqOsoba2.OknoZVonka = False
            Me.BSearchLookUpEditLinqOsoba2.ParentObject = Nothing
            Me.BSearchLookUpEditLinqOsoba2.Properties.AllowMouseWheel = False
            Me.BSearchLookUpEditLinqOsoba2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BSearchLookUpEditLinqOsoba2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BSearchLookUpEditLinqOsoba2.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BSearchLookUpEditLinqOsoba2.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            Me.BSearchLookUpEditLinqOsoba2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqOsoba2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BSearchLookUpEditLinqOsoba2.Properties.NullText = resources.GetString("BSearchLookUpEditLinqOsoba2.Properties.NullText")
            Me.BSearchLookUpEditLinqOsoba2.Properties.PopupView = Me.BSearchLookUpEditLinq2View1
            Me.BSearchLookUpEditLinqOsoba2.StyleController = Me.BLayoutControl1
            Me.BSearchLookUpEditLinqOsoba2.View = Nothing
            Me.BSearchLookUpEditLinqOsoba2.VypniEditTlacitka = True
            Me.BSearchLookUpEditLinqOsoba2.VypniTriBodkyTlacitka = False
            Me.BSearchLookUpEditLinqOsoba2.ZapniPictureButtons = False
            '
            'BSearchLookUpEditLinq2View1
            '
            Me.BSearchLookUpEditLinq2View1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            Me.BSearchLookUpEditLinq2View1.Name = "BSearchLookUpEditLinq2View1"
            Me.BSearchLookUpEditLinq2View1.OptionsSelection.EnableAppearanceFocusedCell = False
            Me.BSearchLookUpEditLinq2View1.OptionsView.ShowGroupPanel = False
            '
            'BCalcEditKoeficient2
            '
            Me.BCalcEditKoeficient2.EnterIndex = 0
            Me.BCalcEditKoeficient2.EnterStop = False
            Me.BCalcEditKoeficient2.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCalcEditKoeficient2, "BCalcEditKoeficient2")
            Me.BCalcEditKoeficient2.Name = "BCalcEditKoeficient2"
            Me.BCalcEditKoeficient2.NemenitDisabledColor = False
            Me.BCalcEditKoeficient2.NezobrazovatKalkulacku = True
            Me.BCalcEditKoeficient2.NezobrazovatNulu = False
            Me.BCalcEditKoeficient2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKoeficient2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCalcEditKoeficient2.StyleController = Me.BLayoutControl1
            Me.BCalcEditKoeficient2.ZobrazovatNulyZaDesCiarkou = False
            '
            'BLookUpEditXpcHS
            '
            Me.BLookUpEditXpcHS.DajLenPrezeranie = False
            Me.BLookUpEditXpcHS.EditValueObject = Nothing
            Me.BLookUpEditXpcHS.EnterIndex = 0
            Me.BLookUpEditXpcHS.EnterMoveNextControl = True
            Me.BLookUpEditXpcHS.EnterStop = False
            Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
            Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
            Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
            Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
            Me.BLookUpEditXpcHS.NoUpAndDown = True
            Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditXpcHS.Properties.NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
            Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
            Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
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
            'BLookUpTypDokladu
            '
            Me.BLookUpTypDokladu.DajLenPrezeranie = False
            Me.BLookUpTypDokladu.EditValueObject = Nothing
            Me.BLookUpTypDokladu.EnterIndex = 0
            Me.BLookUpTypDokladu.EnterMoveNextControl = True
            Me.BLookUpTypDokladu.EnterStop = False
            Me.BLookUpTypDokladu.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BLookUpTypDokladu, "BLookUpTypDokladu")
            Me.BLookUpTypDokladu.MenuManager = Me.BarManagerEdit
            Me.BLookUpTypDokladu.Name = "BLookUpTypDokladu"
            Me.BLookUpTypDokladu.NoCriteriaAutoHodnota = False
            Me.BLookUpTypDokladu.NoUpAndDown = True
            Me.BLookUpTypDokladu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BLookUpTypDokladu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BLookUpTypDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BLookUpTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpTypDokladu.Properties.NullText = resources.GetString("BLookUpTypDokladu.Properties.NullText")
            Me.BLookUpTypDokladu.StyleController = Me.BLayoutControl1
            Me.BLookUpTypDokladu.VypniTriBodkyTlacitka = False
            '
            'BLookUpEditSklad
            '
            Me.BLookUpEditSklad.DajLenPrezeranie = False
            Me.BLookUpEditSklad.EditValueObject = Nothing
            Me.BLookUpEditSklad.EnterIndex = 0
            Me.BLookUpEditSklad.EnterMoveNextControl = True
            Me.BLookUpEditSklad.EnterStop = False
            Me.BLookUpEditSklad.HodnotaAutomatickyPamatat = True
            resources.ApplyResources(Me.BLookUpEditSklad, "BLookUpEditSklad")
            Me.BLookUpEditSklad.MenuManager = Me.BarManagerEdit
            Me.BLookUpEditSklad.Name = "BLookUpEditSklad"
            Me.BLookUpEditSklad.NoCriteriaAutoHodnota = False
            Me.BLookUpEditSklad.NoUpAndDown = True
            Me.BLookUpEditSklad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BLookUpEditSklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BLookUpEditSklad.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BLookUpEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditSklad.Properties.NullText = resources.GetString("BLookUpEditSklad.Properties.NullText")
            Me.BLookUpEditSklad.StyleController = Me.BLayoutControl1
            Me.BLookUpEditSklad.VypniTriBodkyTlacitka = False
            '
            'BLookUpEditProtiSklad
            '
            Me.BLookUpEditProtiSklad.DajLenPrezeranie = False
            Me.BLookUpEditProtiSklad.EditValueObject = Nothing
            Me.BLookUpEditProtiSklad.EnterIndex = 0
            Me.BLookUpEditProtiSklad.EnterMoveNextControl = True
            Me.BLookUpEditProtiSklad.EnterStop = False
            Me.BLookUpEditProtiSklad.HodnotaAutomatickyPamatat = True
            resources.ApplyResources(Me.BLookUpEditProtiSklad, "BLookUpEditProtiSklad")
            Me.BLookUpEditProtiSklad.MenuManager = Me.BarManagerEdit
            Me.BLookUpEditProtiSklad.Name = "BLookUpEditProtiSklad"
            Me.BLookUpEditProtiSklad.NoCriteriaAutoHodnota = False
            Me.BLookUpEditProtiSklad.NoUpAndDown = True
            Me.BLookUpEditProtiSklad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BLookUpEditProtiSklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BLookUpEditProtiSklad.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BLookUpEditProtiSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditProtiSklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditProtiSklad.Properties.NullText = resources.GetString("BLookUpEditProtiSklad.Properties.NullText")
            Me.BLookUpEditProtiSklad.StyleController = Me.BLayoutControl1
            Me.BLookUpEditProtiSklad.VypniTriBodkyTlacitka = False
            '
            'BTextEditCisloDL
            '
            Me.BTextEditCisloDL.EnterIndex = 0
            Me.BTextEditCisloDL.EnterMoveNextControl = True
            Me.BTextEditCisloDL.EnterStop = False
            Me.BTextEditCisloDL.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditCisloDL, "BTextEditCisloDL")
            Me.BTextEditCisloDL.MenuManager = Me.BarManagerEdit
            Me.BTextEditCisloDL.Name = "BTextEditCisloDL"
            Me.BTextEditCisloDL.NoUpAndDown = True
            Me.BTextEditCisloDL.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BTextEditCisloDL.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditCisloDL.Properties.AppearanceReadOnly.FontStyleDelta = CType(resources.GetObject("BTextEditCisloDL.Properties.AppearanceReadOnly.FontStyleDelta"), System.Drawing.FontStyle)
            Me.BTextEditCisloDL.Properties.AppearanceReadOnly.Options.UseFont = True
            Me.BTextEditCisloDL.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            Me.BTextEditCisloDL.Properties.ReadOnly = True
            Me.BTextEditCisloDL.ReadOnlyKeepNormalColors = True
            Me.BTextEditCisloDL.StyleController = Me.BLayoutControl1
            '
            'BDateEditDatUctPln
            '
            resources.ApplyResources(Me.BDateEditDatUctPln, "BDateEditDatUctPln")
            Me.BDateEditDatUctPln.EnterIndex = 0
            Me.BDateEditDatUctPln.EnterMoveNextControl = True
            Me.BDateEditDatUctPln.EnterStop = False
            Me.BDateEditDatUctPln.HodnotaAutomatickyPamatat = False
            Me.BDateEditDatUctPln.MenuManager = Me.BarManagerEdit
            Me.BDateEditDatUctPln.Name = "BDateEditDatUctPln"
            Me.BDateEditDatUctPln.NoUpAndDown = True
            Me.BDateEditDatUctPln.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BDateEditDatUctPln.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatUctPln.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDateEditDatUctPln.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
            Me.BDateEditDatUctPln.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
            Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Me.BDateEditDatUctPln.Properties.Mask.EditMask = resources.GetString("BDateEditDatUctPln.Properties.Mask.EditMask")
            Me.BDateEditDatUctPln.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatUctPln.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
            Me.BDateEditDatUctPln.Properties.ShowWeekNumbers = True
            Me.BDateEditDatUctPln.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.BDateEditDatUctPln.StyleController = Me.BLayoutControl1
            '
            'BSimpleButtonObjednavky
            '
            Me.BSimpleButtonObjednavky.EnterIndex = 0
            Me.BSimpleButtonObjednavky.EnterMoveNextControl = False
            Me.BSimpleButtonObjednavky.EnterStop = False
            resources.ApplyResources(Me.BSimpleButtonObjednavky, "BSimpleButtonObjednavky")
            Me.BSimpleButtonObjednavky.Name = "BSimpleButtonObjednavky"
            Me.BSimpleButtonObjednavky.PaintDisabledAsEnabled = False
            Me.BSimpleButtonObjednavky.StyleController = Me.BLayoutControl1
            '
            'BSimpleButtonZapozicky
            '
            Me.BSimpleButtonZapozicky.EnterIndex = 0
            Me.BSimpleButtonZapozicky.EnterMoveNextControl = False
            Me.BSimpleButtonZapozicky.EnterStop = False
            resources.ApplyResources(Me.BSimpleButtonZapozicky, "BSimpleButtonZapozicky")
            Me.BSimpleButtonZapozicky.Name = "BSimpleButtonZapozicky"
            Me.BSimpleButtonZapozicky.PaintDisabledAsEnabled = False
            Me.BSimpleButtonZapozicky.StyleController = Me.BLayoutControl1
            '
            'BCheckEditNeevidovatDSN
            '
            Me.BCheckEditNeevidovatDSN.EnterIndex = 0
            Me.BCheckEditNeevidovatDSN.EnterStop = False
            Me.BCheckEditNeevidovatDSN.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEditNeevidovatDSN, "BCheckEditNeevidovatDSN")
            Me.BCheckEditNeevidovatDSN.MenuManager = Me.BarManagerEdit
            Me.BCheckEditNeevidovatDSN.Name = "BCheckEditNeevidovatDSN"
            Me.BCheckEditNeevidovatDSN.Properties.Caption = resources.GetString("BCheckEditNeevidovatDSN.Properties.Caption")
            Me.BCheckEditNeevidovatDSN.StyleController = Me.BLayoutControl1
            '
            'layVP
            '
            Me.layVP.Control = Me.BLookUpEditVP
            resources.ApplyResources(Me.layVP, "layVP")
            Me.layVP.Location = New System.Drawing.Point(0, 77)
            Me.layVP.Name = "layVP"
            Me.layVP.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.layVP.Size = New System.Drawing.Size(437, 102)
            Me.layVP.TextSize = New System.Drawing.Size(58, 13)
            '
            'layOsoba2
            '
            Me.layOsoba2.Control = Me.BSearchLookUpEditLinqOsoba2
            resources.ApplyResources(Me.layOsoba2, "layOsoba2")
            Me.layOsoba2.Location = New System.Drawing.Point(240, 169)
            Me.layOsoba2.Name = "layOsoba2"
            Me.layOsoba2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.layOsoba2.Size = New System.Drawing.Size(420, 24)
            Me.layOsoba2.TextSize = New System.Drawing.Size(50, 20)
            '
            'layKoeficient1
            '
            Me.layKoeficient1.Control = Me.BCalcEditKoeficient1
            Me.layKoeficient1.Location = New System.Drawing.Point(437, 0)
            Me.layKoeficient1.Name = "layKoeficient1"
            Me.layKoeficient1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.layKoeficient1.Size = New System.Drawing.Size(219, 24)
            resources.ApplyResources(Me.layKoeficient1, "layKoeficient1")
            Me.layKoeficient1.TextSize = New System.Drawing.Size(58, 13)
            '
            'layKoeficient2
            '
            Me.layKoeficient2.Control = Me.BCalcEditKoeficient2
            resources.ApplyResources(Me.layKoeficient2, "layKoeficient2")
            Me.layKoeficient2.Location = New System.Drawing.Point(437, 0)
            Me.layKoeficient2.Name = "layKoeficient2"
            Me.layKoeficient2.Size = New System.Drawing.Size(219, 30)
            Me.layKoeficient2.TextSize = New System.Drawing.Size(50, 20)
            '
            'BLayoutControlItem5
            '
            Me.BLayoutControlItem5.Control = Me.BLookUpEditDoprava
            Me.BLayoutControlItem5.Location = New System.Drawing.Point(439, 0)
            Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
            Me.BLayoutControlItem5.Size = New System.Drawing.Size(221, 30)
            resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
            Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(50, 20)
            '
            'BLayoutControlItemDopravcaWELBENEX
            '
            Me.BLayoutControlItemDopravcaWELBENEX.Control = Me.BTextEditDopravcaWELBENEX
            Me.BLayoutControlItemDopravcaWELBENEX.Location = New System.Drawing.Point(0, 183)
            Me.BLayoutControlItemDopravcaWELBENEX.Name = "BLayoutControlItemDopravcaWELBENEX"
            Me.BLayoutControlItemDopravcaWELBENEX.Size = New System.Drawing.Size(223, 30)
            resources.ApplyResources(Me.BLayoutControlItemDopravcaWELBENEX, "BLayoutControlItemDopravcaWELBENEX")
            Me.BLayoutControlItemDopravcaWELBENEX.TextSize = New System.Drawing.Size(60, 13)
            '
            'BLayoutControlItemNajomcaWELBENEX
            '
            Me.BLayoutControlItemNajomcaWELBENEX.Control = Me.BTextEditNajomcaWELBENEX
            Me.BLayoutControlItemNajomcaWELBENEX.Location = New System.Drawing.Point(0, 183)
            Me.BLayoutControlItemNajomcaWELBENEX.Name = "BLayoutControlItemNajomcaWELBENEX"
            Me.BLayoutControlItemNajomcaWELBENEX.Size = New System.Drawing.Size(446, 30)
            resources.ApplyResources(Me.BLayoutControlItemNajomcaWELBENEX, "BLayoutControlItemNajomcaWELBENEX")
            Me.BLayoutControlItemNajomcaWELBENEX.TextSize = New System.Drawing.Size(60, 13)
            '
            'LayoutControlGroup1
            '
            resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
            Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
            Me.LayoutControlGroup1.GroupBordersVisible = False
            Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.TabbedControlGroup1, Me.SplitterItemPolozky})
            Me.LayoutControlGroup1.Name = "Root"
            Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
            Me.LayoutControlGroup1.Size = New System.Drawing.Size(684, 388)
            Me.LayoutControlGroup1.TextVisible = False
            '
            'LayoutControlItem6
            '
            Me.LayoutControlItem6.Control = Me.XtraTabControl1
            Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 247)
            Me.LayoutControlItem6.Name = "LayoutControlItem6"
            Me.LayoutControlItem6.Size = New System.Drawing.Size(684, 141)
            Me.LayoutControlItem6.TextVisible = False
            '
            'TabbedControlGroup1
            '
            Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
            Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
            Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
            Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupVI
            Me.TabbedControlGroup1.Size = New System.Drawing.Size(684, 237)
            Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupVI, Me.LayoutControlGroup3})
            '
            'LayoutControlGroup3
            '
            Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutFaktAdresa, Me.LayoutPrijemca, Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.EmptySpaceItem6, Me.BLayoutControlGroupDopravca, Me.lciKontrolaPrevzatiaMaterialu, Me.BLayoutControlItem6, Me.BLayoutControlItemNeevidovatDSN})
            Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
            Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
            Me.LayoutControlGroup3.Size = New System.Drawing.Size(660, 190)
            resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
            '
            'LayoutFaktAdresa
            '
            Me.LayoutFaktAdresa.Control = Me.BLookUpEditXnoFaktAdresa
            Me.LayoutFaktAdresa.Location = New System.Drawing.Point(0, 30)
            Me.LayoutFaktAdresa.Name = "LayoutFaktAdresa"
            Me.LayoutFaktAdresa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.LayoutFaktAdresa.Size = New System.Drawing.Size(439, 24)
            resources.ApplyResources(Me.LayoutFaktAdresa, "LayoutFaktAdresa")
            Me.LayoutFaktAdresa.TextSize = New System.Drawing.Size(60, 13)
            '
            'LayoutPrijemca
            '
            Me.LayoutPrijemca.Control = Me.BLookUpEditXnoPrijemca
            Me.LayoutPrijemca.Location = New System.Drawing.Point(0, 54)
            Me.LayoutPrijemca.Name = "LayoutPrijemca"
            Me.LayoutPrijemca.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.LayoutPrijemca.Size = New System.Drawing.Size(439, 24)
            resources.ApplyResources(Me.LayoutPrijemca, "LayoutPrijemca")
            Me.LayoutPrijemca.TextSize = New System.Drawing.Size(60, 13)
            '
            'EmptySpaceItem1
            '
            Me.EmptySpaceItem1.Location = New System.Drawing.Point(439, 60)
            Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
            Me.EmptySpaceItem1.Size = New System.Drawing.Size(221, 130)
            '
            'BLayoutControlItem1
            '
            Me.BLayoutControlItem1.Control = Me.BCheckEditDL
            Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
            Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
            Me.BLayoutControlItem1.Size = New System.Drawing.Size(439, 30)
            Me.BLayoutControlItem1.TextVisible = False
            '
            'EmptySpaceItem6
            '
            Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 180)
            Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
            Me.EmptySpaceItem6.Size = New System.Drawing.Size(439, 10)
            '
            'BLayoutControlGroupDopravca
            '
            Me.BLayoutControlGroupDopravca.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4})
            Me.BLayoutControlGroupDopravca.Location = New System.Drawing.Point(0, 78)
            Me.BLayoutControlGroupDopravca.Name = "BLayoutControlGroupDopravca"
            Me.BLayoutControlGroupDopravca.Size = New System.Drawing.Size(439, 78)
            Me.BLayoutControlGroupDopravca.TextVisible = False
            '
            'BLayoutControlItem2
            '
            Me.BLayoutControlItem2.Control = Me.BTextEditDopravcaMeno
            Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
            Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
            Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.BLayoutControlItem2.Size = New System.Drawing.Size(433, 24)
            resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
            Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
            Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(133, 16)
            Me.BLayoutControlItem2.TextToControlDistance = 5
            '
            'BLayoutControlItem3
            '
            Me.BLayoutControlItem3.Control = Me.BTextEditSPZ
            Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 24)
            Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
            Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.BLayoutControlItem3.Size = New System.Drawing.Size(433, 24)
            resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
            Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
            Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(133, 16)
            Me.BLayoutControlItem3.TextToControlDistance = 5
            '
            'BLayoutControlItem4
            '
            Me.BLayoutControlItem4.Control = Me.BTextEditDopravcaMobil
            Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 48)
            Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
            Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.BLayoutControlItem4.Size = New System.Drawing.Size(433, 24)
            resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
            Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
            Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(133, 16)
            Me.BLayoutControlItem4.TextToControlDistance = 5
            '
            'lciKontrolaPrevzatiaMaterialu
            '
            Me.lciKontrolaPrevzatiaMaterialu.Control = Me.BImageComboBoxEditKontrola
            Me.lciKontrolaPrevzatiaMaterialu.Location = New System.Drawing.Point(0, 156)
            Me.lciKontrolaPrevzatiaMaterialu.Name = "lciKontrolaPrevzatiaMaterialu"
            Me.lciKontrolaPrevzatiaMaterialu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.lciKontrolaPrevzatiaMaterialu.Size = New System.Drawing.Size(439, 24)
            resources.ApplyResources(Me.lciKontrolaPrevzatiaMaterialu, "lciKontrolaPrevzatiaMaterialu")
            Me.lciKontrolaPrevzatiaMaterialu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.lciKontrolaPrevzatiaMaterialu.TextSize = New System.Drawing.Size(113, 13)
            Me.lciKontrolaPrevzatiaMaterialu.TextToControlDistance = 5
            '
            'BLayoutControlItem6
            '
            Me.BLayoutControlItem6.Control = Me.BCheckEditNezobrazitSkener
            Me.BLayoutControlItem6.Location = New System.Drawing.Point(439, 0)
            Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
            Me.BLayoutControlItem6.Size = New System.Drawing.Size(221, 30)
            Me.BLayoutControlItem6.TextVisible = False
            '
            'BLayoutControlItemNeevidovatDSN
            '
            Me.BLayoutControlItemNeevidovatDSN.Control = Me.BCheckEditNeevidovatDSN
            Me.BLayoutControlItemNeevidovatDSN.Location = New System.Drawing.Point(439, 30)
            Me.BLayoutControlItemNeevidovatDSN.Name = "BLayoutControlItemNeevidovatDSN"
            Me.BLayoutControlItemNeevidovatDSN.Size = New System.Drawing.Size(221, 30)
            Me.BLayoutControlItemNeevidovatDSN.TextVisible = False
            '
            'LayoutControlGroupVI
            '
            Me.LayoutControlGroupVI.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem33, Me.LayoutControlItem1, Me.LayCtrlSklad, Me.LayCtrlProtisklad, Me.LayoutControlItem2, Me.LayoutControlItem7, Me.EmptySpaceItem4, Me.LayoutZariadenie, Me.LayoutControlItem5, Me.layoutZakazka, Me.EmptySpaceItem8, Me.EmptySpaceItem5, Me.BLayoutControlItemZapozicky, Me.LayoutOrganizacia, Me.SimpleLabelSumaPoSplatnosti, Me.lciPercentoZapozicky, Me.lciPercentoZapozicky2, Me.BLayoutControlItemOddelenie, Me.EmptySpaceItem7, Me.LayoutControlItemPrac, Me.BLayoutControlItemZodpovedny, Me.BEmptySpaceItem1})
            Me.LayoutControlGroupVI.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlGroupVI.Name = "LayoutControlGroupVI"
            Me.LayoutControlGroupVI.OptionsItemText.TextToControlDistance = 5
            Me.LayoutControlGroupVI.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
            Me.LayoutControlGroupVI.Size = New System.Drawing.Size(660, 190)
            resources.ApplyResources(Me.LayoutControlGroupVI, "LayoutControlGroupVI")
            '
            'LayoutControlGroup2
            '
            Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
            Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
            Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
            Me.LayoutControlGroup2.Size = New System.Drawing.Size(110, 39)
            Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 7)
            Me.LayoutControlGroup2.TextVisible = False
            '
            'LayoutControlItem9
            '
            Me.LayoutControlItem9.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItem9.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
            Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
            Me.LayoutControlItem9.Control = Me.BTextEditCisloDL
            resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
            Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlItem9.Name = "LayoutControlItem9"
            Me.LayoutControlItem9.Size = New System.Drawing.Size(101, 28)
            Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.LayoutControlItem9.TextSize = New System.Drawing.Size(12, 13)
            Me.LayoutControlItem9.TextToControlDistance = 5
            '
            'LayoutControlItem33
            '
            Me.LayoutControlItem33.Control = Me.BSimpleButtonObjednavky
            resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
            Me.LayoutControlItem33.Location = New System.Drawing.Point(152, 0)
            Me.LayoutControlItem33.Name = "LayoutControlItem33"
            Me.LayoutControlItem33.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 2)
            Me.LayoutControlItem33.Size = New System.Drawing.Size(122, 39)
            Me.LayoutControlItem33.TextVisible = False
            '
            'LayoutControlItem1
            '
            Me.LayoutControlItem1.Control = Me.BLookUpTypDokladu
            resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
            Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 39)
            Me.LayoutControlItem1.Name = "LayoutControlItem1"
            Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.LayoutControlItem1.Size = New System.Drawing.Size(233, 24)
            Me.LayoutControlItem1.TextSize = New System.Drawing.Size(60, 13)
            '
            'LayCtrlSklad
            '
            Me.LayCtrlSklad.Control = Me.BLookUpEditSklad
            resources.ApplyResources(Me.LayCtrlSklad, "LayCtrlSklad")
            Me.LayCtrlSklad.Location = New System.Drawing.Point(243, 39)
            Me.LayCtrlSklad.Name = "LayCtrlSklad"
            Me.LayCtrlSklad.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.LayCtrlSklad.Size = New System.Drawing.Size(203, 24)
            Me.LayCtrlSklad.TextSize = New System.Drawing.Size(60, 13)
            '
            'LayCtrlProtisklad
            '
            Me.LayCtrlProtisklad.Control = Me.BLookUpEditProtiSklad
            resources.ApplyResources(Me.LayCtrlProtisklad, "LayCtrlProtisklad")
            Me.LayCtrlProtisklad.Location = New System.Drawing.Point(456, 39)
            Me.LayCtrlProtisklad.Name = "LayCtrlProtisklad"
            Me.LayCtrlProtisklad.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.LayCtrlProtisklad.Size = New System.Drawing.Size(204, 24)
            Me.LayCtrlProtisklad.TextSize = New System.Drawing.Size(60, 13)
            '
            'LayoutControlItem2
            '
            Me.LayoutControlItem2.Control = Me.BTextEditPopis
            resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
            Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 63)
            Me.LayoutControlItem2.Name = "LayoutControlItem2"
            Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.LayoutControlItem2.Size = New System.Drawing.Size(446, 24)
            Me.LayoutControlItem2.TextSize = New System.Drawing.Size(60, 13)
            '
            'LayoutControlItem7
            '
            Me.LayoutControlItem7.Control = Me.BDateEditDatUctPln
            resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
            Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 87)
            Me.LayoutControlItem7.Name = "LayoutControlItem7"
            Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.LayoutControlItem7.Size = New System.Drawing.Size(237, 24)
            Me.LayoutControlItem7.TextSize = New System.Drawing.Size(60, 13)
            '
            'EmptySpaceItem4
            '
            Me.EmptySpaceItem4.Location = New System.Drawing.Point(110, 0)
            Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
            Me.EmptySpaceItem4.Size = New System.Drawing.Size(42, 39)
            '
            'LayoutZariadenie
            '
            Me.LayoutZariadenie.Control = Me.BSearchLookUpEditLinqZariadenie
            Me.LayoutZariadenie.Location = New System.Drawing.Point(0, 159)
            Me.LayoutZariadenie.Name = "LayoutZariadenie"
            Me.LayoutZariadenie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.LayoutZariadenie.Size = New System.Drawing.Size(446, 31)
            resources.ApplyResources(Me.LayoutZariadenie, "LayoutZariadenie")
            Me.LayoutZariadenie.TextSize = New System.Drawing.Size(60, 13)
            '
            'LayoutControlItem5
            '
            Me.LayoutControlItem5.Control = Me.BLookUpEditXpcHS
            resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
            Me.LayoutControlItem5.Location = New System.Drawing.Point(456, 63)
            Me.LayoutControlItem5.Name = "LayoutControlItem5"
            Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.LayoutControlItem5.Size = New System.Drawing.Size(204, 24)
            Me.LayoutControlItem5.TextSize = New System.Drawing.Size(60, 13)
            '
            'layoutZakazka
            '
            Me.layoutZakazka.Control = Me.BSearchLookUpEditZakazka1
            Me.layoutZakazka.Location = New System.Drawing.Point(247, 87)
            Me.layoutZakazka.Name = "layoutZakazka"
            Me.layoutZakazka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.layoutZakazka.Size = New System.Drawing.Size(413, 24)
            resources.ApplyResources(Me.layoutZakazka, "layoutZakazka")
            Me.layoutZakazka.TextSize = New System.Drawing.Size(60, 13)
            '
            'EmptySpaceItem8
            '
            Me.EmptySpaceItem8.Location = New System.Drawing.Point(233, 39)
            Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
            Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
            Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
            Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
            Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'EmptySpaceItem5
            '
            Me.EmptySpaceItem5.Location = New System.Drawing.Point(446, 39)
            Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
            Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
            Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
            Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 48)
            Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'BLayoutControlItemZapozicky
            '
            Me.BLayoutControlItemZapozicky.Control = Me.BSimpleButtonZapozicky
            resources.ApplyResources(Me.BLayoutControlItemZapozicky, "BLayoutControlItemZapozicky")
            Me.BLayoutControlItemZapozicky.Location = New System.Drawing.Point(274, 0)
            Me.BLayoutControlItemZapozicky.Name = "BLayoutControlItemZapozicky"
            Me.BLayoutControlItemZapozicky.Size = New System.Drawing.Size(178, 39)
            Me.BLayoutControlItemZapozicky.TextVisible = False
            Me.BLayoutControlItemZapozicky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            '
            'LayoutOrganizacia
            '
            Me.LayoutOrganizacia.Control = Me.BSearchLookUpEditLinqOrganizacia
            Me.LayoutOrganizacia.Location = New System.Drawing.Point(0, 135)
            Me.LayoutOrganizacia.Name = "LayoutOrganizacia"
            Me.LayoutOrganizacia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.LayoutOrganizacia.Size = New System.Drawing.Size(446, 24)
            resources.ApplyResources(Me.LayoutOrganizacia, "LayoutOrganizacia")
            Me.LayoutOrganizacia.TextSize = New System.Drawing.Size(60, 13)
            '
            'SimpleLabelSumaPoSplatnosti
            '
            Me.SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.Options.UseTextOptions = True
            Me.SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Far]
            resources.ApplyResources(Me.SimpleLabelSumaPoSplatnosti, "SimpleLabelSumaPoSplatnosti")
            Me.SimpleLabelSumaPoSplatnosti.Location = New System.Drawing.Point(452, 0)
            Me.SimpleLabelSumaPoSplatnosti.Name = "SimpleLabelSumaPoSplatnosti"
            Me.SimpleLabelSumaPoSplatnosti.Size = New System.Drawing.Size(208, 39)
            Me.SimpleLabelSumaPoSplatnosti.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.SimpleLabelSumaPoSplatnosti.TextSize = New System.Drawing.Size(3, 13)
            '
            'lciPercentoZapozicky
            '
            Me.lciPercentoZapozicky.Control = Me.BCalcEditPercentoZapozicky
            Me.lciPercentoZapozicky.Location = New System.Drawing.Point(0, 111)
            Me.lciPercentoZapozicky.Name = "lciPercentoZapozicky"
            Me.lciPercentoZapozicky.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.lciPercentoZapozicky.Size = New System.Drawing.Size(237, 24)
            resources.ApplyResources(Me.lciPercentoZapozicky, "lciPercentoZapozicky")
            Me.lciPercentoZapozicky.TextSize = New System.Drawing.Size(60, 13)
            '
            'lciPercentoZapozicky2
            '
            Me.lciPercentoZapozicky2.Location = New System.Drawing.Point(446, 111)
            Me.lciPercentoZapozicky2.Name = "lciPercentoZapozicky2"
            Me.lciPercentoZapozicky2.Size = New System.Drawing.Size(214, 24)
            '
            'BLayoutControlItemOddelenie
            '
            Me.BLayoutControlItemOddelenie.Control = Me.BGridLookUpEditXnoOddelenie
            resources.ApplyResources(Me.BLayoutControlItemOddelenie, "BLayoutControlItemOddelenie")
            Me.BLayoutControlItemOddelenie.Location = New System.Drawing.Point(247, 111)
            Me.BLayoutControlItemOddelenie.Name = "BLayoutControlItemOddelenie"
            Me.BLayoutControlItemOddelenie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.BLayoutControlItemOddelenie.Size = New System.Drawing.Size(199, 24)
            Me.BLayoutControlItemOddelenie.TextSize = New System.Drawing.Size(60, 13)
            '
            'EmptySpaceItem7
            '
            Me.EmptySpaceItem7.Location = New System.Drawing.Point(237, 87)
            Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
            Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
            Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
            Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 48)
            Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'LayoutControlItemPrac
            '
            Me.LayoutControlItemPrac.Control = Me.BSearchLookUpEditLinqPrac
            Me.LayoutControlItemPrac.Location = New System.Drawing.Point(456, 135)
            Me.LayoutControlItemPrac.Name = "LayoutControlItemPrac"
            Me.LayoutControlItemPrac.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.LayoutControlItemPrac.Size = New System.Drawing.Size(204, 24)
            resources.ApplyResources(Me.LayoutControlItemPrac, "LayoutControlItemPrac")
            Me.LayoutControlItemPrac.TextSize = New System.Drawing.Size(60, 13)
            '
            'BLayoutControlItemZodpovedny
            '
            Me.BLayoutControlItemZodpovedny.Control = Me.BLookUpEditZodpovedny
            Me.BLayoutControlItemZodpovedny.Location = New System.Drawing.Point(456, 159)
            Me.BLayoutControlItemZodpovedny.Name = "BLayoutControlItemZodpovedny"
            Me.BLayoutControlItemZodpovedny.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
            Me.BLayoutControlItemZodpovedny.Size = New System.Drawing.Size(204, 31)
            resources.ApplyResources(Me.BLayoutControlItemZodpovedny, "BLayoutControlItemZodpovedny")
            Me.BLayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(60, 13)
            '
            'BEmptySpaceItem1
            '
            Me.BEmptySpaceItem1.Location = New System.Drawing.Point(446, 135)
            Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
            Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
            Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
            Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 55)
            Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            '
            'SplitterItemPolozky
            '
            Me.SplitterItemPolozky.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
            Me.SplitterItemPolozky.Location = New System.Drawing.Point(0, 237)
            Me.SplitterItemPolozky.Name = "SplitterItemPolozky"
            Me.SplitterItemPolozky.Size = New System.Drawing.Size(684, 10)
            '
            'RepositoryItemComboBoxVyber
            '
            resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
            Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
            Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
            '
            'BTextEdit1
            '
            Me.BTextEdit1.EnterIndex = 0
            Me.BTextEdit1.EnterStop = False
            Me.BTextEdit1.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
            Me.BTextEdit1.MenuManager = Me.BarManagerEdit
            Me.BTextEdit1.Name = "BTextEdit1"
            Me.BTextEdit1.NoUpAndDown = True
            Me.BTextEdit1.ReadOnlyKeepNormalColors = True
            Me.BTextEdit1.StyleController = Me.BLayoutControl1
            '
            'BLCText1
            '
            Me.BLCText1.Control = Me.BTextEdit1
            Me.BLCText1.Location = New System.Drawing.Point(446, 111)
            Me.BLCText1.Name = "BLCText1"
            Me.BLCText1.Size = New System.Drawing.Size(214, 30)
            resources.ApplyResources(Me.BLCText1, "BLCText1")
            Me.BLCText1.TextSize = New System.Drawing.Size(50, 20)
            '
            'BTextEdit2
            '
            Me.BTextEdit2.EnterIndex = 0
            Me.BTextEdit2.EnterStop = False
            Me.BTextEdit2.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEdit2, "BTextEdit2")
            Me.BTextEdit2.MenuManager = Me.BarManagerEdit
            Me.BTextEdit2.Name = "BTextEdit2"
            Me.BTextEdit2.NoUpAndDown = True
            Me.BTextEdit2.ReadOnlyKeepNormalColors = True
            Me.BTextEdit2.StyleController = Me.BLayoutControl1
            '
            'BLCText2
            '
            Me.BLCText2.Control = Me.BTextEdit2
            Me.BLCText2.Location = New System.Drawing.Point(446, 111)
            Me.BLCText2.Name = "BLCText2"
            Me.BLCText2.Size = New System.Drawing.Size(214, 30)
            resources.ApplyResources(Me.BLCText2, "BLCText2")
            Me.BLCText2.TextSize = New System.Drawing.Size(50, 20)
            '
            'BTextEdit3
            '
            Me.BTextEdit3.EnterIndex = 0
            Me.BTextEdit3.EnterStop = False
            Me.BTextEdit3.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEdit3, "BTextEdit3")
            Me.BTextEdit3.MenuManager = Me.BarManagerEdit
            Me.BTextEdit3.Name = "BTextEdit3"
            Me.BTextEdit3.NoUpAndDown = True
            Me.BTextEdit3.ReadOnlyKeepNormalColors = True
            Me.BTextEdit3.StyleController = Me.BLayoutControl1
            '
            'BLCText3
            '
            Me.BLCText3.Control = Me.BTextEdit3
            Me.BLCText3.Location = New System.Drawing.Point(446, 111)
            Me.BLCText3.Name = "BLCText3"
            Me.BLCText3.Size = New System.Drawing.Size(214, 30)
            resources.ApplyResources(Me.BLCText3, "BLCText3")
            Me.BLCText3.TextSize = New System.Drawing.Size(50, 20)
            '
            'EditVI
            '
            resources.ApplyResources(Me, "$this")
            Me.Controls.Add(Me.BLayoutControl1)
            Me.Name = "EditVI"
            Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
            Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
            CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.BLayoutControl1.ResumeLayout(False)
            CType(Me.BCheckEditNezobrazitSkener.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditNajomcaWELBENEX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditDopravcaWELBENEX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLookUpEditDoprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCalcEditKoeficient1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BImageComboBoxEditKontrola.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditDopravcaMobil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditSPZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditDopravcaMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BGridLookUpEditXnoOddelenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCalcEditPercentoZapozicky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckEditDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BSearchLookUpEditZakazka1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BSearchLookUpEditLinqPrac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BSearchLookUpEditLinq2View, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLookUpEditXnoPrijemca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLookUpEditXnoFaktAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BSearchLookUpEditLinqOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BSearchLookUpEditLinqZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.XtraTabControl1.ResumeLayout(False)
            CType(Me.BLookUpEditVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BSearchLookUpEditLinqOsoba2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BSearchLookUpEditLinq2View1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCalcEditKoeficient2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLookUpEditProtiSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditCisloDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BDateEditDatUctPln.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckEditNeevidovatDSN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.layVP, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.layOsoba2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.layKoeficient1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.layKoeficient2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemDopravcaWELBENEX, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemNajomcaWELBENEX, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutFaktAdresa, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutPrijemca, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlGroupDopravca, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lciKontrolaPrevzatiaMaterialu, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemNeevidovatDSN, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlGroupVI, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayCtrlSklad, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayCtrlProtisklad, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutZariadenie, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.layoutZakazka, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemZapozicky, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.SimpleLabelSumaPoSplatnosti, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lciPercentoZapozicky, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lciPercentoZapozicky2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemOddelenie, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemPrac, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLCText1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLCText2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLCText3, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
#End Region


    End Class


End Namespace

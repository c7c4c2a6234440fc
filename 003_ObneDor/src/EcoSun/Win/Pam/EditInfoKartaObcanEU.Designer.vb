Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditInfoKartaObcanEU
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditInfoKartaObcanEU))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditDovodSkoncenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloKarty = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDoplInfoMiestVykonu = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditXnoKontaktnaOsoba = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditInfoVykonVyslanie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVykonSidlo = New ObneDor.Fw.Win.bTextEdit()
        Me.PanelAdresaPamVykonAdresaMiesta = New ObneDor.EcoSun.Win.uPanelAdresaPam()
        Me.BSearchLookUpEditXnoVykonZamtel = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoVykonSkNace = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditVykonIcoZamtel = New ObneDor.Fw.Win.bTextEdit()
        Me.panelAdresaPamAdresaMiestaVykonu = New ObneDor.EcoSun.Win.uPanelAdresaPam()
        Me.BTextEditSidloVlastna = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditOranizaciaVlastna = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditICO = New ObneDor.Fw.Win.bTextEdit()
        Me.BRadioGroupFormaPP = New ObneDor.Fw.Win.bRadioGroup()
        Me.BTextEditProfesiaText = New ObneDor.Fw.Win.bTextEdit()
        Me.BMemoEditSKISCO08 = New ObneDor.Fw.Win.bMemoEdit()
        Me.BDateEditDobaUrcita = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZaciatok = New ObneDor.Fw.Win.bDateEdit()
        Me.BRadioGroupNajvyssieVzdelanie = New ObneDor.Fw.Win.bRadioGroup()
        Me.panelAdresaTrvalyPobytZahranicie = New ObneDor.EcoSun.Win.uPanelAdresaPamZahr()
        Me.panelAdresaPobytuSR = New ObneDor.EcoSun.Win.uPanelAdresaPam()
        Me.BTextEditCisloCestovnehoPasu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloPobytPreukazEU = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloIdentifikacnejKarty = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditZamestnanec = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lciZamestnanec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciCisloIdentifikacnejKarty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciCisloPobytovehoPreukazuEU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciCisloCestovnehoPasu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgAdresaPobytuSR = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgTrvalyPobytZahranicie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgNajvyssieVzdelanie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgInfoOzamestnaniNaSR = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lciDenNastupu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciPredpokladanyKoniec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciSkISCO08 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciProfesiaText = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgInfoOZamestnavatelovi = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lciPracovnyVztah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciIco = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lci = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciSidloVlastna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgAdresaMiestaVykonu = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciDoplInfoMiestVykonu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgFirmaPriVyslani = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lciVykonIcoZamtel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciVykonSkNace = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciVykonZamtel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciAdresaMiestaVykonu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciVykonOrgSidlo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciDalsieInfoMiestaVykonu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciKontaktnaOsoba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditDovodSkoncenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDoplInfoMiestVykonu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditInfoVykonVyslanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVykonSidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoVykonZamtel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoVykonSkNace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVykonIcoZamtel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSidloVlastna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOranizaciaVlastna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupFormaPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditProfesiaText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditSKISCO08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDobaUrcita.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDobaUrcita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupNajvyssieVzdelanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloCestovnehoPasu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloPobytPreukazEU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloIdentifikacnejKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCisloIdentifikacnejKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCisloPobytovehoPreukazuEU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCisloCestovnehoPasu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgAdresaPobytuSR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgTrvalyPobytZahranicie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgNajvyssieVzdelanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgInfoOzamestnaniNaSR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDenNastupu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPredpokladanyKoniec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSkISCO08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProfesiaText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgInfoOZamestnavatelovi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPracovnyVztah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSidloVlastna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgAdresaMiestaVykonu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDoplInfoMiestVykonu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFirmaPriVyslani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVykonIcoZamtel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVykonSkNace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVykonZamtel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAdresaMiestaVykonu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVykonOrgSidlo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDalsieInfoMiestaVykonu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciKontaktnaOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 414)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(789, 44)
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDovodSkoncenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloKarty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDoplInfoMiestVykonu)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoKontaktnaOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditInfoVykonVyslanie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVykonSidlo)
        Me.BLayoutControl1.Controls.Add(Me.PanelAdresaPamVykonAdresaMiesta)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoVykonZamtel)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoVykonSkNace)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVykonIcoZamtel)
        Me.BLayoutControl1.Controls.Add(Me.panelAdresaPamAdresaMiestaVykonu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSidloVlastna)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOranizaciaVlastna)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditICO)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupFormaPP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditProfesiaText)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditSKISCO08)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDobaUrcita)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupNajvyssieVzdelanie)
        Me.BLayoutControl1.Controls.Add(Me.panelAdresaTrvalyPobytZahranicie)
        Me.BLayoutControl1.Controls.Add(Me.panelAdresaPobytuSR)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloCestovnehoPasu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloPobytPreukazEU)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloIdentifikacnejKarty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZamestnanec)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(867, 119, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(789, 390)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditDovodSkoncenia
        '
        Me.BTextEditDovodSkoncenia.EnterIndex = 0
        Me.BTextEditDovodSkoncenia.EnterStop = False
        Me.BTextEditDovodSkoncenia.HodnotaAutomatickyPamatat = False
        Me.BTextEditDovodSkoncenia.Location = New System.Drawing.Point(572, 498)
        Me.BTextEditDovodSkoncenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditDovodSkoncenia.Name = "BTextEditDovodSkoncenia"
        Me.BTextEditDovodSkoncenia.NoUpAndDown = True
        Me.BTextEditDovodSkoncenia.ReadOnlyKeepNormalColors = True
        Me.BTextEditDovodSkoncenia.Size = New System.Drawing.Size(183, 20)
        Me.BTextEditDovodSkoncenia.StyleController = Me.BLayoutControl1
        Me.BTextEditDovodSkoncenia.TabIndex = 31
        '
        'BTextEditCisloKarty
        '
        Me.BTextEditCisloKarty.EnterIndex = 0
        Me.BTextEditCisloKarty.EnterStop = False
        Me.BTextEditCisloKarty.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloKarty.Location = New System.Drawing.Point(137, 12)
        Me.BTextEditCisloKarty.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloKarty.Name = "BTextEditCisloKarty"
        Me.BTextEditCisloKarty.NoUpAndDown = True
        Me.BTextEditCisloKarty.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloKarty.Size = New System.Drawing.Size(121, 20)
        Me.BTextEditCisloKarty.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloKarty.TabIndex = 30
        '
        'BTextEditDoplInfoMiestVykonu
        '
        Me.BTextEditDoplInfoMiestVykonu.EnterIndex = 0
        Me.BTextEditDoplInfoMiestVykonu.EnterStop = False
        Me.BTextEditDoplInfoMiestVykonu.HodnotaAutomatickyPamatat = False
        Me.BTextEditDoplInfoMiestVykonu.Location = New System.Drawing.Point(17, 848)
        Me.BTextEditDoplInfoMiestVykonu.MenuManager = Me.BarManagerEdit
        Me.BTextEditDoplInfoMiestVykonu.Name = "BTextEditDoplInfoMiestVykonu"
        Me.BTextEditDoplInfoMiestVykonu.NoUpAndDown = True
        Me.BTextEditDoplInfoMiestVykonu.ReadOnlyKeepNormalColors = True
        Me.BTextEditDoplInfoMiestVykonu.Size = New System.Drawing.Size(738, 20)
        Me.BTextEditDoplInfoMiestVykonu.StyleController = Me.BLayoutControl1
        Me.BTextEditDoplInfoMiestVykonu.TabIndex = 29
        '
        'BSearchLookUpEditXnoKontaktnaOsoba
        '
        Me.BSearchLookUpEditXnoKontaktnaOsoba.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.DetailMember = Nothing
        Me.BSearchLookUpEditXnoKontaktnaOsoba.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoKontaktnaOsoba.EnterIndex = 0
        Me.BSearchLookUpEditXnoKontaktnaOsoba.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoKontaktnaOsoba.EnterStop = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Funkcie = Nothing
        Me.BSearchLookUpEditXnoKontaktnaOsoba.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Location = New System.Drawing.Point(18, 1119)
        Me.BSearchLookUpEditXnoKontaktnaOsoba.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Name = "BSearchLookUpEditXnoKontaktnaOsoba"
        Me.BSearchLookUpEditXnoKontaktnaOsoba.NoUpAndDown = True
        Me.BSearchLookUpEditXnoKontaktnaOsoba.OknoZVonka = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.ParentObject = Nothing
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties.PopupView = Me.GridView2
        Me.BSearchLookUpEditXnoKontaktnaOsoba.Size = New System.Drawing.Size(739, 20)
        Me.BSearchLookUpEditXnoKontaktnaOsoba.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoKontaktnaOsoba.TabIndex = 28
        Me.BSearchLookUpEditXnoKontaktnaOsoba.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoKontaktnaOsoba.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BTextEditInfoVykonVyslanie
        '
        Me.BTextEditInfoVykonVyslanie.EnterIndex = 0
        Me.BTextEditInfoVykonVyslanie.EnterStop = False
        Me.BTextEditInfoVykonVyslanie.HodnotaAutomatickyPamatat = False
        Me.BTextEditInfoVykonVyslanie.Location = New System.Drawing.Point(17, 1074)
        Me.BTextEditInfoVykonVyslanie.MenuManager = Me.BarManagerEdit
        Me.BTextEditInfoVykonVyslanie.Name = "BTextEditInfoVykonVyslanie"
        Me.BTextEditInfoVykonVyslanie.NoUpAndDown = True
        Me.BTextEditInfoVykonVyslanie.ReadOnlyKeepNormalColors = True
        Me.BTextEditInfoVykonVyslanie.Size = New System.Drawing.Size(738, 20)
        Me.BTextEditInfoVykonVyslanie.StyleController = Me.BLayoutControl1
        Me.BTextEditInfoVykonVyslanie.TabIndex = 27
        '
        'BTextEditVykonSidlo
        '
        Me.BTextEditVykonSidlo.EnterIndex = 0
        Me.BTextEditVykonSidlo.EnterStop = False
        Me.BTextEditVykonSidlo.HodnotaAutomatickyPamatat = False
        Me.BTextEditVykonSidlo.Location = New System.Drawing.Point(72, 951)
        Me.BTextEditVykonSidlo.MenuManager = Me.BarManagerEdit
        Me.BTextEditVykonSidlo.Name = "BTextEditVykonSidlo"
        Me.BTextEditVykonSidlo.NoUpAndDown = True
        Me.BTextEditVykonSidlo.Properties.ReadOnly = True
        Me.BTextEditVykonSidlo.ReadOnlyKeepNormalColors = True
        Me.BTextEditVykonSidlo.Size = New System.Drawing.Size(683, 20)
        Me.BTextEditVykonSidlo.StyleController = Me.BLayoutControl1
        Me.BTextEditVykonSidlo.TabIndex = 26
        '
        'PanelAdresaPamVykonAdresaMiesta
        '
        Me.PanelAdresaPamVykonAdresaMiesta.Adresa = Nothing
        Me.PanelAdresaPamVykonAdresaMiesta.Location = New System.Drawing.Point(17, 991)
        Me.PanelAdresaPamVykonAdresaMiesta.MinimumSize = New System.Drawing.Size(150, 63)
        Me.PanelAdresaPamVykonAdresaMiesta.Name = "PanelAdresaPamVykonAdresaMiesta"
        Me.PanelAdresaPamVykonAdresaMiesta.Size = New System.Drawing.Size(738, 63)
        Me.PanelAdresaPamVykonAdresaMiesta.TabIndex = 25
        Me.PanelAdresaPamVykonAdresaMiesta.ZobrazitSupisneOrientacne = False
        '
        'BSearchLookUpEditXnoVykonZamtel
        '
        Me.BSearchLookUpEditXnoVykonZamtel.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoVykonZamtel.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoVykonZamtel.DetailMember = Nothing
        Me.BSearchLookUpEditXnoVykonZamtel.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoVykonZamtel.EnterIndex = 0
        Me.BSearchLookUpEditXnoVykonZamtel.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoVykonZamtel.EnterStop = False
        Me.BSearchLookUpEditXnoVykonZamtel.Funkcie = Nothing
        Me.BSearchLookUpEditXnoVykonZamtel.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoVykonZamtel.Location = New System.Drawing.Point(276, 903)
        Me.BSearchLookUpEditXnoVykonZamtel.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoVykonZamtel.Name = "BSearchLookUpEditXnoVykonZamtel"
        Me.BSearchLookUpEditXnoVykonZamtel.NoUpAndDown = True
        Me.BSearchLookUpEditXnoVykonZamtel.OknoZVonka = False
        Me.BSearchLookUpEditXnoVykonZamtel.ParentObject = Nothing
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoVykonZamtel.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditXnoVykonZamtel.Size = New System.Drawing.Size(479, 20)
        Me.BSearchLookUpEditXnoVykonZamtel.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoVykonZamtel.TabIndex = 24
        Me.BSearchLookUpEditXnoVykonZamtel.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoVykonZamtel.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoVykonZamtel.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoVykonSkNace
        '
        Me.BSearchLookUpEditXnoVykonSkNace.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoVykonSkNace.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoVykonSkNace.DetailMember = Nothing
        Me.BSearchLookUpEditXnoVykonSkNace.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoVykonSkNace.EnterIndex = 0
        Me.BSearchLookUpEditXnoVykonSkNace.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoVykonSkNace.EnterStop = False
        Me.BSearchLookUpEditXnoVykonSkNace.Funkcie = Nothing
        Me.BSearchLookUpEditXnoVykonSkNace.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoVykonSkNace.Location = New System.Drawing.Point(72, 927)
        Me.BSearchLookUpEditXnoVykonSkNace.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoVykonSkNace.Name = "BSearchLookUpEditXnoVykonSkNace"
        Me.BSearchLookUpEditXnoVykonSkNace.NoUpAndDown = True
        Me.BSearchLookUpEditXnoVykonSkNace.OknoZVonka = False
        Me.BSearchLookUpEditXnoVykonSkNace.ParentObject = Nothing
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoVykonSkNace.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoVykonSkNace.Size = New System.Drawing.Size(683, 20)
        Me.BSearchLookUpEditXnoVykonSkNace.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoVykonSkNace.TabIndex = 23
        Me.BSearchLookUpEditXnoVykonSkNace.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoVykonSkNace.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoVykonSkNace.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditVykonIcoZamtel
        '
        Me.BTextEditVykonIcoZamtel.EnterIndex = 0
        Me.BTextEditVykonIcoZamtel.EnterStop = False
        Me.BTextEditVykonIcoZamtel.HodnotaAutomatickyPamatat = False
        Me.BTextEditVykonIcoZamtel.Location = New System.Drawing.Point(72, 903)
        Me.BTextEditVykonIcoZamtel.MenuManager = Me.BarManagerEdit
        Me.BTextEditVykonIcoZamtel.Name = "BTextEditVykonIcoZamtel"
        Me.BTextEditVykonIcoZamtel.NoUpAndDown = True
        Me.BTextEditVykonIcoZamtel.Properties.ReadOnly = True
        Me.BTextEditVykonIcoZamtel.ReadOnlyKeepNormalColors = True
        Me.BTextEditVykonIcoZamtel.Size = New System.Drawing.Size(109, 20)
        Me.BTextEditVykonIcoZamtel.StyleController = Me.BLayoutControl1
        Me.BTextEditVykonIcoZamtel.TabIndex = 21
        '
        'panelAdresaPamAdresaMiestaVykonu
        '
        Me.panelAdresaPamAdresaMiestaVykonu.Adresa = Nothing
        Me.panelAdresaPamAdresaMiestaVykonu.Location = New System.Drawing.Point(17, 765)
        Me.panelAdresaPamAdresaMiestaVykonu.MinimumSize = New System.Drawing.Size(150, 63)
        Me.panelAdresaPamAdresaMiestaVykonu.Name = "panelAdresaPamAdresaMiestaVykonu"
        Me.panelAdresaPamAdresaMiestaVykonu.Size = New System.Drawing.Size(738, 63)
        Me.panelAdresaPamAdresaMiestaVykonu.TabIndex = 20
        Me.panelAdresaPamAdresaMiestaVykonu.ZobrazitSupisneOrientacne = False
        '
        'BTextEditSidloVlastna
        '
        Me.BTextEditSidloVlastna.EnterIndex = 0
        Me.BTextEditSidloVlastna.EnterStop = False
        Me.BTextEditSidloVlastna.HodnotaAutomatickyPamatat = False
        Me.BTextEditSidloVlastna.Location = New System.Drawing.Point(72, 710)
        Me.BTextEditSidloVlastna.MenuManager = Me.BarManagerEdit
        Me.BTextEditSidloVlastna.Name = "BTextEditSidloVlastna"
        Me.BTextEditSidloVlastna.NoUpAndDown = True
        Me.BTextEditSidloVlastna.Properties.ReadOnly = True
        Me.BTextEditSidloVlastna.ReadOnlyKeepNormalColors = True
        Me.BTextEditSidloVlastna.Size = New System.Drawing.Size(683, 20)
        Me.BTextEditSidloVlastna.StyleController = Me.BLayoutControl1
        Me.BTextEditSidloVlastna.TabIndex = 19
        '
        'BTextEditOranizaciaVlastna
        '
        Me.BTextEditOranizaciaVlastna.EnterIndex = 0
        Me.BTextEditOranizaciaVlastna.EnterStop = False
        Me.BTextEditOranizaciaVlastna.HodnotaAutomatickyPamatat = False
        Me.BTextEditOranizaciaVlastna.Location = New System.Drawing.Point(274, 686)
        Me.BTextEditOranizaciaVlastna.MenuManager = Me.BarManagerEdit
        Me.BTextEditOranizaciaVlastna.Name = "BTextEditOranizaciaVlastna"
        Me.BTextEditOranizaciaVlastna.NoUpAndDown = True
        Me.BTextEditOranizaciaVlastna.Properties.ReadOnly = True
        Me.BTextEditOranizaciaVlastna.ReadOnlyKeepNormalColors = True
        Me.BTextEditOranizaciaVlastna.Size = New System.Drawing.Size(481, 20)
        Me.BTextEditOranizaciaVlastna.StyleController = Me.BLayoutControl1
        Me.BTextEditOranizaciaVlastna.TabIndex = 18
        '
        'BTextEditICO
        '
        Me.BTextEditICO.EnterIndex = 0
        Me.BTextEditICO.EnterStop = False
        Me.BTextEditICO.HodnotaAutomatickyPamatat = False
        Me.BTextEditICO.Location = New System.Drawing.Point(72, 686)
        Me.BTextEditICO.MenuManager = Me.BarManagerEdit
        Me.BTextEditICO.Name = "BTextEditICO"
        Me.BTextEditICO.NoUpAndDown = True
        Me.BTextEditICO.Properties.ReadOnly = True
        Me.BTextEditICO.ReadOnlyKeepNormalColors = True
        Me.BTextEditICO.Size = New System.Drawing.Size(107, 20)
        Me.BTextEditICO.StyleController = Me.BLayoutControl1
        Me.BTextEditICO.TabIndex = 17
        '
        'BRadioGroupFormaPP
        '
        Me.BRadioGroupFormaPP.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupFormaPP.Location = New System.Drawing.Point(191, 626)
        Me.BRadioGroupFormaPP.MenuManager = Me.BarManagerEdit
        Me.BRadioGroupFormaPP.Name = "BRadioGroupFormaPP"
        Me.BRadioGroupFormaPP.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupFormaPP.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupFormaPP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupFormaPP.Properties.Columns = 1
        Me.BRadioGroupFormaPP.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "formou pracovnej zmluvy3)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "formou dohody o práci vykonávanej mimo pracovného pomeru3)")})
        Me.BRadioGroupFormaPP.Properties.ReadOnly = True
        Me.BRadioGroupFormaPP.Size = New System.Drawing.Size(564, 56)
        Me.BRadioGroupFormaPP.StyleController = Me.BLayoutControl1
        Me.BRadioGroupFormaPP.TabIndex = 16
        '
        'BTextEditProfesiaText
        '
        Me.BTextEditProfesiaText.EnterIndex = 0
        Me.BTextEditProfesiaText.EnterStop = False
        Me.BTextEditProfesiaText.HodnotaAutomatickyPamatat = False
        Me.BTextEditProfesiaText.Location = New System.Drawing.Point(147, 571)
        Me.BTextEditProfesiaText.MenuManager = Me.BarManagerEdit
        Me.BTextEditProfesiaText.Name = "BTextEditProfesiaText"
        Me.BTextEditProfesiaText.NoUpAndDown = True
        Me.BTextEditProfesiaText.ReadOnlyKeepNormalColors = True
        Me.BTextEditProfesiaText.Size = New System.Drawing.Size(608, 20)
        Me.BTextEditProfesiaText.StyleController = Me.BLayoutControl1
        Me.BTextEditProfesiaText.TabIndex = 15
        '
        'BMemoEditSKISCO08
        '
        Me.BMemoEditSKISCO08.Location = New System.Drawing.Point(147, 522)
        Me.BMemoEditSKISCO08.MenuManager = Me.BarManagerEdit
        Me.BMemoEditSKISCO08.Name = "BMemoEditSKISCO08"
        Me.BMemoEditSKISCO08.NoUpAndDown = False
        Me.BMemoEditSKISCO08.Properties.ReadOnly = True
        Me.BMemoEditSKISCO08.Size = New System.Drawing.Size(608, 45)
        Me.BMemoEditSKISCO08.StyleController = Me.BLayoutControl1
        Me.BMemoEditSKISCO08.TabIndex = 14
        '
        'BDateEditDobaUrcita
        '
        Me.BDateEditDobaUrcita.EditValue = Nothing
        Me.BDateEditDobaUrcita.EnterIndex = 0
        Me.BDateEditDobaUrcita.EnterStop = False
        Me.BDateEditDobaUrcita.HodnotaAutomatickyPamatat = False
        Me.BDateEditDobaUrcita.Location = New System.Drawing.Point(572, 474)
        Me.BDateEditDobaUrcita.MenuManager = Me.BarManagerEdit
        Me.BDateEditDobaUrcita.Name = "BDateEditDobaUrcita"
        Me.BDateEditDobaUrcita.NoUpAndDown = True
        Me.BDateEditDobaUrcita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDobaUrcita.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDobaUrcita.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDobaUrcita.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDobaUrcita.Size = New System.Drawing.Size(183, 20)
        Me.BDateEditDobaUrcita.StyleController = Me.BLayoutControl1
        Me.BDateEditDobaUrcita.TabIndex = 13
        '
        'BDateEditZaciatok
        '
        Me.BDateEditZaciatok.EditValue = Nothing
        Me.BDateEditZaciatok.EnterIndex = 0
        Me.BDateEditZaciatok.EnterStop = False
        Me.BDateEditZaciatok.HodnotaAutomatickyPamatat = False
        Me.BDateEditZaciatok.Location = New System.Drawing.Point(572, 450)
        Me.BDateEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BDateEditZaciatok.Name = "BDateEditZaciatok"
        Me.BDateEditZaciatok.NoUpAndDown = True
        Me.BDateEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditZaciatok.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZaciatok.Properties.ReadOnly = True
        Me.BDateEditZaciatok.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZaciatok.Size = New System.Drawing.Size(183, 20)
        Me.BDateEditZaciatok.StyleController = Me.BLayoutControl1
        Me.BDateEditZaciatok.TabIndex = 12
        '
        'BRadioGroupNajvyssieVzdelanie
        '
        Me.BRadioGroupNajvyssieVzdelanie.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupNajvyssieVzdelanie.Location = New System.Drawing.Point(17, 335)
        Me.BRadioGroupNajvyssieVzdelanie.MenuManager = Me.BarManagerEdit
        Me.BRadioGroupNajvyssieVzdelanie.Name = "BRadioGroupNajvyssieVzdelanie"
        Me.BRadioGroupNajvyssieVzdelanie.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupNajvyssieVzdelanie.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupNajvyssieVzdelanie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupNajvyssieVzdelanie.Properties.Columns = 4
        Me.BRadioGroupNajvyssieVzdelanie.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("A"c, "Neukončené základné ", True, Nothing, "NeukonceneZakladne"), New DevExpress.XtraEditors.Controls.RadioGroupItem("B"c, "Základné ", True, Nothing, "Zakladne"), New DevExpress.XtraEditors.Controls.RadioGroupItem("D"c, "Nižšie stredné odborné"), New DevExpress.XtraEditors.Controls.RadioGroupItem("C"c, "Stredné odborné "), New DevExpress.XtraEditors.Controls.RadioGroupItem("G"c, "Úplné stredné odborné"), New DevExpress.XtraEditors.Controls.RadioGroupItem("F"c, "Úplné stredné všeobecné"), New DevExpress.XtraEditors.Controls.RadioGroupItem("H"c, "Vyššie odborné", True, Nothing, "VyssieOdborne"), New DevExpress.XtraEditors.Controls.RadioGroupItem("I"c, "Vysokoškolské 1. stupňa"), New DevExpress.XtraEditors.Controls.RadioGroupItem("J"c, "Vysokoškolské 2. stupňa"), New DevExpress.XtraEditors.Controls.RadioGroupItem("K"c, "Vysokoškolské 3. stupňa")})
        Me.BRadioGroupNajvyssieVzdelanie.Properties.ReadOnly = True
        Me.BRadioGroupNajvyssieVzdelanie.Size = New System.Drawing.Size(738, 80)
        Me.BRadioGroupNajvyssieVzdelanie.StyleController = Me.BLayoutControl1
        Me.BRadioGroupNajvyssieVzdelanie.TabIndex = 10
        '
        'panelAdresaTrvalyPobytZahranicie
        '
        Me.panelAdresaTrvalyPobytZahranicie.Adresa = Nothing
        Me.panelAdresaTrvalyPobytZahranicie.Location = New System.Drawing.Point(17, 229)
        Me.panelAdresaTrvalyPobytZahranicie.MinimumSize = New System.Drawing.Size(150, 63)
        Me.panelAdresaTrvalyPobytZahranicie.Name = "panelAdresaTrvalyPobytZahranicie"
        Me.panelAdresaTrvalyPobytZahranicie.Size = New System.Drawing.Size(738, 71)
        Me.panelAdresaTrvalyPobytZahranicie.TabIndex = 9
        Me.panelAdresaTrvalyPobytZahranicie.ZobrazitSupisneOrientacne = False
        '
        'panelAdresaPobytuSR
        '
        Me.panelAdresaPobytuSR.Adresa = Nothing
        Me.panelAdresaPobytuSR.Location = New System.Drawing.Point(17, 106)
        Me.panelAdresaPobytuSR.MinimumSize = New System.Drawing.Size(150, 63)
        Me.panelAdresaPobytuSR.Name = "panelAdresaPobytuSR"
        Me.panelAdresaPobytuSR.Size = New System.Drawing.Size(738, 88)
        Me.panelAdresaPobytuSR.TabIndex = 8
        Me.panelAdresaPobytuSR.ZobrazitSupisneOrientacne = False
        '
        'BTextEditCisloCestovnehoPasu
        '
        Me.BTextEditCisloCestovnehoPasu.EnterIndex = 0
        Me.BTextEditCisloCestovnehoPasu.EnterStop = False
        Me.BTextEditCisloCestovnehoPasu.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloCestovnehoPasu.Location = New System.Drawing.Point(512, 56)
        Me.BTextEditCisloCestovnehoPasu.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloCestovnehoPasu.Name = "BTextEditCisloCestovnehoPasu"
        Me.BTextEditCisloCestovnehoPasu.NoUpAndDown = True
        Me.BTextEditCisloCestovnehoPasu.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloCestovnehoPasu.Size = New System.Drawing.Size(248, 20)
        Me.BTextEditCisloCestovnehoPasu.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloCestovnehoPasu.TabIndex = 7
        '
        'BTextEditCisloPobytPreukazEU
        '
        Me.BTextEditCisloPobytPreukazEU.EnterIndex = 0
        Me.BTextEditCisloPobytPreukazEU.EnterStop = False
        Me.BTextEditCisloPobytPreukazEU.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloPobytPreukazEU.Location = New System.Drawing.Point(262, 56)
        Me.BTextEditCisloPobytPreukazEU.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloPobytPreukazEU.Name = "BTextEditCisloPobytPreukazEU"
        Me.BTextEditCisloPobytPreukazEU.NoUpAndDown = True
        Me.BTextEditCisloPobytPreukazEU.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloPobytPreukazEU.Size = New System.Drawing.Size(246, 20)
        Me.BTextEditCisloPobytPreukazEU.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloPobytPreukazEU.TabIndex = 6
        '
        'BTextEditCisloIdentifikacnejKarty
        '
        Me.BTextEditCisloIdentifikacnejKarty.EnterIndex = 0
        Me.BTextEditCisloIdentifikacnejKarty.EnterStop = False
        Me.BTextEditCisloIdentifikacnejKarty.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloIdentifikacnejKarty.Location = New System.Drawing.Point(12, 56)
        Me.BTextEditCisloIdentifikacnejKarty.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloIdentifikacnejKarty.Name = "BTextEditCisloIdentifikacnejKarty"
        Me.BTextEditCisloIdentifikacnejKarty.NoUpAndDown = True
        Me.BTextEditCisloIdentifikacnejKarty.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloIdentifikacnejKarty.Size = New System.Drawing.Size(246, 20)
        Me.BTextEditCisloIdentifikacnejKarty.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloIdentifikacnejKarty.TabIndex = 5
        '
        'BTextEditZamestnanec
        '
        Me.BTextEditZamestnanec.Enabled = False
        Me.BTextEditZamestnanec.EnterIndex = 0
        Me.BTextEditZamestnanec.EnterStop = False
        Me.BTextEditZamestnanec.HodnotaAutomatickyPamatat = False
        Me.BTextEditZamestnanec.Location = New System.Drawing.Point(347, 12)
        Me.BTextEditZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BTextEditZamestnanec.Name = "BTextEditZamestnanec"
        Me.BTextEditZamestnanec.NoUpAndDown = True
        Me.BTextEditZamestnanec.ReadOnlyKeepNormalColors = True
        Me.BTextEditZamestnanec.Size = New System.Drawing.Size(413, 20)
        Me.BTextEditZamestnanec.StyleController = Me.BLayoutControl1
        Me.BTextEditZamestnanec.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciZamestnanec, Me.EmptySpaceItem1, Me.lciCisloIdentifikacnejKarty, Me.lciCisloPobytovehoPreukazuEU, Me.lciCisloCestovnehoPasu, Me.lcgAdresaPobytuSR, Me.lcgTrvalyPobytZahranicie, Me.lcgNajvyssieVzdelanie, Me.lcgInfoOzamestnaniNaSR, Me.lcgInfoOZamestnavatelovi, Me.lcgAdresaMiestaVykonu, Me.lcgFirmaPriVyslani, Me.lciKontaktnaOsoba, Me.BLayoutControlItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(772, 1161)
        Me.Root.TextVisible = False
        '
        'lciZamestnanec
        '
        Me.lciZamestnanec.Control = Me.BTextEditZamestnanec
        Me.lciZamestnanec.Location = New System.Drawing.Point(250, 0)
        Me.lciZamestnanec.Name = "lciZamestnanec"
        Me.lciZamestnanec.Size = New System.Drawing.Size(502, 24)
        Me.lciZamestnanec.Text = "Zamestnanec"
        Me.lciZamestnanec.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciZamestnanec.TextSize = New System.Drawing.Size(80, 13)
        Me.lciZamestnanec.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 1131)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(752, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciCisloIdentifikacnejKarty
        '
        Me.lciCisloIdentifikacnejKarty.Control = Me.BTextEditCisloIdentifikacnejKarty
        Me.lciCisloIdentifikacnejKarty.Location = New System.Drawing.Point(0, 24)
        Me.lciCisloIdentifikacnejKarty.Name = "lciCisloIdentifikacnejKarty"
        Me.lciCisloIdentifikacnejKarty.Size = New System.Drawing.Size(250, 44)
        Me.lciCisloIdentifikacnejKarty.Text = "Číslo identifikačnej karty"
        Me.lciCisloIdentifikacnejKarty.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciCisloIdentifikacnejKarty.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCisloIdentifikacnejKarty.TextSize = New System.Drawing.Size(50, 15)
        Me.lciCisloIdentifikacnejKarty.TextToControlDistance = 5
        '
        'lciCisloPobytovehoPreukazuEU
        '
        Me.lciCisloPobytovehoPreukazuEU.Control = Me.BTextEditCisloPobytPreukazEU
        Me.lciCisloPobytovehoPreukazuEU.Location = New System.Drawing.Point(250, 24)
        Me.lciCisloPobytovehoPreukazuEU.Name = "lciCisloPobytovehoPreukazuEU"
        Me.lciCisloPobytovehoPreukazuEU.Size = New System.Drawing.Size(250, 44)
        Me.lciCisloPobytovehoPreukazuEU.Text = "Číslo pobytového preukazu občana EÚ"
        Me.lciCisloPobytovehoPreukazuEU.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciCisloPobytovehoPreukazuEU.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCisloPobytovehoPreukazuEU.TextSize = New System.Drawing.Size(50, 15)
        Me.lciCisloPobytovehoPreukazuEU.TextToControlDistance = 5
        '
        'lciCisloCestovnehoPasu
        '
        Me.lciCisloCestovnehoPasu.Control = Me.BTextEditCisloCestovnehoPasu
        Me.lciCisloCestovnehoPasu.Location = New System.Drawing.Point(500, 24)
        Me.lciCisloCestovnehoPasu.Name = "lciCisloCestovnehoPasu"
        Me.lciCisloCestovnehoPasu.Size = New System.Drawing.Size(252, 44)
        Me.lciCisloCestovnehoPasu.Text = "Číslo cestovného pasu"
        Me.lciCisloCestovnehoPasu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciCisloCestovnehoPasu.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCisloCestovnehoPasu.TextSize = New System.Drawing.Size(50, 15)
        Me.lciCisloCestovnehoPasu.TextToControlDistance = 5
        '
        'lcgAdresaPobytuSR
        '
        Me.lcgAdresaPobytuSR.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4})
        Me.lcgAdresaPobytuSR.Location = New System.Drawing.Point(0, 68)
        Me.lcgAdresaPobytuSR.Name = "lcgAdresaPobytuSR"
        Me.lcgAdresaPobytuSR.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgAdresaPobytuSR.Size = New System.Drawing.Size(752, 123)
        Me.lcgAdresaPobytuSR.Text = "Adresa pobytu v SR"
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.panelAdresaPobytuSR
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.MaxSize = New System.Drawing.Size(0, 92)
        Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(154, 92)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(742, 92)
        Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'lcgTrvalyPobytZahranicie
        '
        Me.lcgTrvalyPobytZahranicie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem5})
        Me.lcgTrvalyPobytZahranicie.Location = New System.Drawing.Point(0, 191)
        Me.lcgTrvalyPobytZahranicie.Name = "lcgTrvalyPobytZahranicie"
        Me.lcgTrvalyPobytZahranicie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgTrvalyPobytZahranicie.Size = New System.Drawing.Size(752, 106)
        Me.lcgTrvalyPobytZahranicie.Text = "Adresa trvalého pobytu v zahraničí"
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.panelAdresaTrvalyPobytZahranicie
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem5.MaxSize = New System.Drawing.Size(0, 75)
        Me.BLayoutControlItem5.MinSize = New System.Drawing.Size(154, 75)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(742, 75)
        Me.BLayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'lcgNajvyssieVzdelanie
        '
        Me.lcgNajvyssieVzdelanie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.lcgNajvyssieVzdelanie.Location = New System.Drawing.Point(0, 297)
        Me.lcgNajvyssieVzdelanie.Name = "lcgNajvyssieVzdelanie"
        Me.lcgNajvyssieVzdelanie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgNajvyssieVzdelanie.Size = New System.Drawing.Size(752, 115)
        Me.lcgNajvyssieVzdelanie.Text = "Najvyššie dosiahnuté vzdelanie"
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BRadioGroupNajvyssieVzdelanie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(742, 84)
        Me.BLayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'lcgInfoOzamestnaniNaSR
        '
        Me.lcgInfoOzamestnaniNaSR.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDenNastupu, Me.lciPredpokladanyKoniec, Me.lciSkISCO08, Me.lciProfesiaText, Me.BLayoutControlItem6})
        Me.lcgInfoOzamestnaniNaSR.Location = New System.Drawing.Point(0, 412)
        Me.lcgInfoOzamestnaniNaSR.Name = "lcgInfoOzamestnaniNaSR"
        Me.lcgInfoOzamestnaniNaSR.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgInfoOzamestnaniNaSR.Size = New System.Drawing.Size(752, 176)
        Me.lcgInfoOzamestnaniNaSR.Text = "Informácie o zamestnaní / vyslaní na výkon práce na území SR"
        '
        'lciDenNastupu
        '
        Me.lciDenNastupu.Control = Me.BDateEditZaciatok
        Me.lciDenNastupu.Location = New System.Drawing.Point(0, 0)
        Me.lciDenNastupu.Name = "lciDenNastupu"
        Me.lciDenNastupu.Size = New System.Drawing.Size(742, 24)
        Me.lciDenNastupu.Text = "Deň nástupu do zamestnania / Deň začatia vyslania na výkon práce na území SR1):"
        Me.lciDenNastupu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciDenNastupu.TextSize = New System.Drawing.Size(550, 20)
        Me.lciDenNastupu.TextToControlDistance = 5
        '
        'lciPredpokladanyKoniec
        '
        Me.lciPredpokladanyKoniec.Control = Me.BDateEditDobaUrcita
        Me.lciPredpokladanyKoniec.Location = New System.Drawing.Point(0, 24)
        Me.lciPredpokladanyKoniec.Name = "lciPredpokladanyKoniec"
        Me.lciPredpokladanyKoniec.Size = New System.Drawing.Size(742, 24)
        Me.lciPredpokladanyKoniec.Text = "Predpokladaný deň skončenia zamestnania / Predpokladaný deň skončenia vyslania na" & _
    " výkon práce na území SR1):"
        Me.lciPredpokladanyKoniec.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPredpokladanyKoniec.TextSize = New System.Drawing.Size(550, 20)
        Me.lciPredpokladanyKoniec.TextToControlDistance = 5
        '
        'lciSkISCO08
        '
        Me.lciSkISCO08.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciSkISCO08.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lciSkISCO08.Control = Me.BMemoEditSKISCO08
        Me.lciSkISCO08.CustomizationFormText = "Profesia SK ISCO-084): (kód a profesia)"
        Me.lciSkISCO08.Location = New System.Drawing.Point(0, 72)
        Me.lciSkISCO08.Name = "lciSkISCO08"
        Me.lciSkISCO08.ShowInCustomizationForm = False
        Me.lciSkISCO08.Size = New System.Drawing.Size(742, 49)
        Me.lciSkISCO08.Text = "Profesia SK ISCO-084): (kód a profesia)"
        Me.lciSkISCO08.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciSkISCO08.TextSize = New System.Drawing.Size(125, 45)
        Me.lciSkISCO08.TextToControlDistance = 5
        '
        'lciProfesiaText
        '
        Me.lciProfesiaText.Control = Me.BTextEditProfesiaText
        Me.lciProfesiaText.Location = New System.Drawing.Point(0, 121)
        Me.lciProfesiaText.Name = "lciProfesiaText"
        Me.lciProfesiaText.Size = New System.Drawing.Size(742, 24)
        Me.lciProfesiaText.Text = "Profesia text5):"
        Me.lciProfesiaText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciProfesiaText.TextSize = New System.Drawing.Size(125, 20)
        Me.lciProfesiaText.TextToControlDistance = 5
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTextEditDovodSkoncenia
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(742, 24)
        Me.BLayoutControlItem6.Text = "Dôvod skončenia zamestnania / Dôvod skončenia vyslania na výkon práce na území SR" & _
    "1):"
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(550, 20)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'lcgInfoOZamestnavatelovi
        '
        Me.lcgInfoOZamestnavatelovi.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPracovnyVztah, Me.lciIco, Me.lci, Me.lciSidloVlastna})
        Me.lcgInfoOZamestnavatelovi.Location = New System.Drawing.Point(0, 588)
        Me.lcgInfoOZamestnavatelovi.Name = "lcgInfoOZamestnavatelovi"
        Me.lcgInfoOZamestnavatelovi.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgInfoOZamestnavatelovi.Size = New System.Drawing.Size(752, 139)
        Me.lcgInfoOZamestnavatelovi.Text = "Informácie o zamestnávateľovi / Informácie o fyzickej alebo právnickej osobe, u kt" & _
    "orej je vykonávaná práca na území SR1)"
        '
        'lciPracovnyVztah
        '
        Me.lciPracovnyVztah.Control = Me.BRadioGroupFormaPP
        Me.lciPracovnyVztah.Location = New System.Drawing.Point(0, 0)
        Me.lciPracovnyVztah.Name = "lciPracovnyVztah"
        Me.lciPracovnyVztah.Size = New System.Drawing.Size(742, 60)
        Me.lciPracovnyVztah.Text = "a) pri pracovnoprávnom vzťahu6)"
        Me.lciPracovnyVztah.TextSize = New System.Drawing.Size(162, 13)
        '
        'lciIco
        '
        Me.lciIco.Control = Me.BTextEditICO
        Me.lciIco.Location = New System.Drawing.Point(0, 60)
        Me.lciIco.Name = "lciIco"
        Me.lciIco.Size = New System.Drawing.Size(166, 24)
        Me.lciIco.Text = "IČO"
        Me.lciIco.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciIco.TextSize = New System.Drawing.Size(50, 20)
        Me.lciIco.TextToControlDistance = 5
        '
        'lci
        '
        Me.lci.Control = Me.BTextEditOranizaciaVlastna
        Me.lci.Location = New System.Drawing.Point(166, 60)
        Me.lci.Name = "lci"
        Me.lci.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 2, 2, 2)
        Me.lci.Size = New System.Drawing.Size(576, 24)
        Me.lci.Text = "Organizácia"
        Me.lci.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lci.TextSize = New System.Drawing.Size(80, 20)
        Me.lci.TextToControlDistance = 5
        '
        'lciSidloVlastna
        '
        Me.lciSidloVlastna.Control = Me.BTextEditSidloVlastna
        Me.lciSidloVlastna.Location = New System.Drawing.Point(0, 84)
        Me.lciSidloVlastna.Name = "lciSidloVlastna"
        Me.lciSidloVlastna.Size = New System.Drawing.Size(742, 24)
        Me.lciSidloVlastna.Text = "Sídlo"
        Me.lciSidloVlastna.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciSidloVlastna.TextSize = New System.Drawing.Size(50, 20)
        Me.lciSidloVlastna.TextToControlDistance = 5
        '
        'lcgAdresaMiestaVykonu
        '
        Me.lcgAdresaMiestaVykonu.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.lciDoplInfoMiestVykonu})
        Me.lcgAdresaMiestaVykonu.Location = New System.Drawing.Point(0, 727)
        Me.lcgAdresaMiestaVykonu.Name = "lcgAdresaMiestaVykonu"
        Me.lcgAdresaMiestaVykonu.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgAdresaMiestaVykonu.Size = New System.Drawing.Size(752, 138)
        Me.lcgAdresaMiestaVykonu.Text = "Adresa miesta výkonu"
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.panelAdresaPamAdresaMiestaVykonu
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(742, 67)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'lciDoplInfoMiestVykonu
        '
        Me.lciDoplInfoMiestVykonu.Control = Me.BTextEditDoplInfoMiestVykonu
        Me.lciDoplInfoMiestVykonu.Location = New System.Drawing.Point(0, 67)
        Me.lciDoplInfoMiestVykonu.Name = "lciDoplInfoMiestVykonu"
        Me.lciDoplInfoMiestVykonu.Size = New System.Drawing.Size(742, 40)
        Me.lciDoplInfoMiestVykonu.Text = "Ďalšie informácie o mieste výkonu"
        Me.lciDoplInfoMiestVykonu.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDoplInfoMiestVykonu.TextSize = New System.Drawing.Size(162, 13)
        '
        'lcgFirmaPriVyslani
        '
        Me.lcgFirmaPriVyslani.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciVykonIcoZamtel, Me.lciVykonSkNace, Me.lciVykonZamtel, Me.lciAdresaMiestaVykonu, Me.lciVykonOrgSidlo, Me.lciDalsieInfoMiestaVykonu})
        Me.lcgFirmaPriVyslani.Location = New System.Drawing.Point(0, 865)
        Me.lcgFirmaPriVyslani.Name = "lcgFirmaPriVyslani"
        Me.lcgFirmaPriVyslani.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcgFirmaPriVyslani.Size = New System.Drawing.Size(752, 226)
        Me.lcgFirmaPriVyslani.Text = "b) pri vyslaní na výkon práce"
        '
        'lciVykonIcoZamtel
        '
        Me.lciVykonIcoZamtel.Control = Me.BTextEditVykonIcoZamtel
        Me.lciVykonIcoZamtel.Location = New System.Drawing.Point(0, 0)
        Me.lciVykonIcoZamtel.Name = "lciVykonIcoZamtel"
        Me.lciVykonIcoZamtel.Size = New System.Drawing.Size(168, 24)
        Me.lciVykonIcoZamtel.Text = "IČO"
        Me.lciVykonIcoZamtel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciVykonIcoZamtel.TextSize = New System.Drawing.Size(50, 20)
        Me.lciVykonIcoZamtel.TextToControlDistance = 5
        '
        'lciVykonSkNace
        '
        Me.lciVykonSkNace.Control = Me.BSearchLookUpEditXnoVykonSkNace
        Me.lciVykonSkNace.Location = New System.Drawing.Point(0, 24)
        Me.lciVykonSkNace.Name = "lciVykonSkNace"
        Me.lciVykonSkNace.Size = New System.Drawing.Size(742, 24)
        Me.lciVykonSkNace.Text = "SK-NACE"
        Me.lciVykonSkNace.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciVykonSkNace.TextSize = New System.Drawing.Size(50, 20)
        Me.lciVykonSkNace.TextToControlDistance = 5
        '
        'lciVykonZamtel
        '
        Me.lciVykonZamtel.Control = Me.BSearchLookUpEditXnoVykonZamtel
        Me.lciVykonZamtel.Location = New System.Drawing.Point(168, 0)
        Me.lciVykonZamtel.Name = "lciVykonZamtel"
        Me.lciVykonZamtel.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 2, 2, 2)
        Me.lciVykonZamtel.Size = New System.Drawing.Size(574, 24)
        Me.lciVykonZamtel.Text = "Zamestnávateľ"
        Me.lciVykonZamtel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciVykonZamtel.TextSize = New System.Drawing.Size(80, 20)
        Me.lciVykonZamtel.TextToControlDistance = 5
        '
        'lciAdresaMiestaVykonu
        '
        Me.lciAdresaMiestaVykonu.Control = Me.PanelAdresaPamVykonAdresaMiesta
        Me.lciAdresaMiestaVykonu.Location = New System.Drawing.Point(0, 72)
        Me.lciAdresaMiestaVykonu.Name = "lciAdresaMiestaVykonu"
        Me.lciAdresaMiestaVykonu.Size = New System.Drawing.Size(742, 83)
        Me.lciAdresaMiestaVykonu.Text = "Adresa miesta výkonu"
        Me.lciAdresaMiestaVykonu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciAdresaMiestaVykonu.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAdresaMiestaVykonu.TextSize = New System.Drawing.Size(50, 15)
        Me.lciAdresaMiestaVykonu.TextToControlDistance = 1
        '
        'lciVykonOrgSidlo
        '
        Me.lciVykonOrgSidlo.Control = Me.BTextEditVykonSidlo
        Me.lciVykonOrgSidlo.Location = New System.Drawing.Point(0, 48)
        Me.lciVykonOrgSidlo.Name = "lciVykonOrgSidlo"
        Me.lciVykonOrgSidlo.Size = New System.Drawing.Size(742, 24)
        Me.lciVykonOrgSidlo.Text = "Sídlo"
        Me.lciVykonOrgSidlo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciVykonOrgSidlo.TextSize = New System.Drawing.Size(50, 20)
        Me.lciVykonOrgSidlo.TextToControlDistance = 5
        '
        'lciDalsieInfoMiestaVykonu
        '
        Me.lciDalsieInfoMiestaVykonu.Control = Me.BTextEditInfoVykonVyslanie
        Me.lciDalsieInfoMiestaVykonu.Location = New System.Drawing.Point(0, 155)
        Me.lciDalsieInfoMiestaVykonu.Name = "lciDalsieInfoMiestaVykonu"
        Me.lciDalsieInfoMiestaVykonu.Size = New System.Drawing.Size(742, 40)
        Me.lciDalsieInfoMiestaVykonu.Text = "Ďalšie informácie o mieste výkonu"
        Me.lciDalsieInfoMiestaVykonu.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDalsieInfoMiestaVykonu.TextSize = New System.Drawing.Size(162, 13)
        '
        'lciKontaktnaOsoba
        '
        Me.lciKontaktnaOsoba.Control = Me.BSearchLookUpEditXnoKontaktnaOsoba
        Me.lciKontaktnaOsoba.Location = New System.Drawing.Point(0, 1091)
        Me.lciKontaktnaOsoba.Name = "lciKontaktnaOsoba"
        Me.lciKontaktnaOsoba.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 5, 2, 2)
        Me.lciKontaktnaOsoba.Size = New System.Drawing.Size(752, 40)
        Me.lciKontaktnaOsoba.Text = "Kontaktná osoba"
        Me.lciKontaktnaOsoba.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciKontaktnaOsoba.TextSize = New System.Drawing.Size(162, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditCisloKarty
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(250, 24)
        Me.BLayoutControlItem3.Text = "Informačná karta číslo:"
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(120, 20)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'EditInfoKartaObcanEU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(789, 458)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditInfoKartaObcanEU"
        Me.Text = "Informačná karta občana EÚ"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditDovodSkoncenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDoplInfoMiestVykonu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditInfoVykonVyslanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVykonSidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoVykonZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoVykonSkNace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVykonIcoZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSidloVlastna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOranizaciaVlastna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupFormaPP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditProfesiaText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditSKISCO08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDobaUrcita.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDobaUrcita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupNajvyssieVzdelanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloCestovnehoPasu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloPobytPreukazEU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloIdentifikacnejKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCisloIdentifikacnejKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCisloPobytovehoPreukazuEU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCisloCestovnehoPasu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgAdresaPobytuSR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgTrvalyPobytZahranicie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgNajvyssieVzdelanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgInfoOzamestnaniNaSR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDenNastupu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPredpokladanyKoniec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSkISCO08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProfesiaText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgInfoOZamestnavatelovi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPracovnyVztah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciIco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSidloVlastna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgAdresaMiestaVykonu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDoplInfoMiestVykonu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFirmaPriVyslani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVykonIcoZamtel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVykonSkNace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVykonZamtel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAdresaMiestaVykonu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVykonOrgSidlo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDalsieInfoMiestaVykonu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciKontaktnaOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditZamestnanec As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciZamestnanec As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents panelAdresaTrvalyPobytZahranicie As ObneDor.EcoSun.Win.uPanelAdresaPamZahr
    Friend WithEvents panelAdresaPobytuSR As ObneDor.EcoSun.Win.uPanelAdresaPam
    Friend WithEvents BTextEditCisloCestovnehoPasu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCisloPobytPreukazEU As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCisloIdentifikacnejKarty As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciCisloIdentifikacnejKarty As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciCisloPobytovehoPreukazuEU As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciCisloCestovnehoPasu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lcgAdresaPobytuSR As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lcgTrvalyPobytZahranicie As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupNajvyssieVzdelanie As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents lcgNajvyssieVzdelanie As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditProfesiaText As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BMemoEditSKISCO08 As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BDateEditDobaUrcita As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditZaciatok As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents lcgInfoOzamestnaniNaSR As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents lciDenNastupu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPredpokladanyKoniec As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciSkISCO08 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciProfesiaText As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupFormaPP As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents lcgInfoOZamestnavatelovi As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents lciPracovnyVztah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditOranizaciaVlastna As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditICO As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciIco As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lci As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSidloVlastna As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciSidloVlastna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents panelAdresaPamAdresaMiestaVykonu As ObneDor.EcoSun.Win.uPanelAdresaPam
    Friend WithEvents lcgAdresaMiestaVykonu As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoVykonZamtel As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditXnoVykonSkNace As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditVykonIcoZamtel As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lcgFirmaPriVyslani As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents lciVykonIcoZamtel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciVykonSkNace As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciVykonZamtel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents PanelAdresaPamVykonAdresaMiesta As ObneDor.EcoSun.Win.uPanelAdresaPam
    Friend WithEvents lciAdresaMiestaVykonu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVykonSidlo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciVykonOrgSidlo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoKontaktnaOsoba As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditInfoVykonVyslanie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciDalsieInfoMiestaVykonu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciKontaktnaOsoba As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDoplInfoMiestVykonu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciDoplInfoMiestVykonu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDovodSkoncenia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCisloKarty As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace

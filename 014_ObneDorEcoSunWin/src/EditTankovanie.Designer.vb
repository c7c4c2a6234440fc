Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditTankovanie
    Inherits _frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTankovanie))
        Me.BLayoutControl1 = New bLayoutControl()
        Me.BButtonEditGooglePlacesMiesto = New bButtonEditGooglePlaces()
        Me.BLookUpEditXnoDPHSadzba = New bLookUpEditXno()
        Me.BTextEditPoznamka = New bTextEdit()
        Me.BLookUpEditXnoMena = New bLookUpEditXno()
        Me.BLookUpEditXnoMotVozidlo = New bLookUpEditXno()
        Me.BCalcEditCenaZaLiter = New bCalcEdit()
        Me.BCalcEditMnozstvo = New bCalcEdit()
        Me.BCalcEditCenaDPH = New bCalcEdit()
        Me.BCalcEditCenaBezDPH = New bCalcEdit()
        Me.BDateEditDatum = New bDateEdit()
        Me.LayoutControlGroup1 = New bLayoutControlGroup()
        Me.BLayoutControlItem1 = New bLayoutControlItem()
        Me.BEmptySpaceItem1 = New bEmptySpaceItem()
        Me.BLayoutControlItem2 = New bLayoutControlItem()
        Me.BLayoutControlItem4 = New bLayoutControlItem()
        Me.BLayoutControlItem5 = New bLayoutControlItem()
        Me.BLayoutControlItem3 = New bLayoutControlItem()
        Me.BLayoutControlItem6 = New bLayoutControlItem()
        Me.BLayoutControlItem7 = New bLayoutControlItem()
        Me.BEmptySpaceItem3 = New bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New bEmptySpaceItem()
        Me.BLayoutControlItem8 = New bLayoutControlItem()
        Me.BEmptySpaceItem2 = New bEmptySpaceItem()
        Me.BLayoutControlItem10 = New bLayoutControlItem()
        Me.BEmptySpaceItem6 = New bEmptySpaceItem()
        Me.BLayoutControlItem9 = New bLayoutControlItem()
        Me.BEmptySpaceItem5 = New bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BButtonEditGooglePlacesMiesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDPHSadzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMotVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaZaLiter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaBezDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditGooglePlacesMiesto)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDPHSadzba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMena)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMotVozidlo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaZaLiter)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMnozstvo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaBezDPH)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(890, 212, 455, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BButtonEditGooglePlacesMiesto
        '
        Me.BButtonEditGooglePlacesMiesto.ApiKey = "YOUR_GOOGLE_API_KEY"
        Me.BButtonEditGooglePlacesMiesto.EnterIndex = 0
        Me.BButtonEditGooglePlacesMiesto.EnterStop = False
        Me.BButtonEditGooglePlacesMiesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditGooglePlacesMiesto, "BButtonEditGooglePlacesMiesto")
        Me.BButtonEditGooglePlacesMiesto.MenuManager = Me.BarManagerEdit
        Me.BButtonEditGooglePlacesMiesto.Name = "BButtonEditGooglePlacesMiesto"
        Me.BButtonEditGooglePlacesMiesto.NoUpAndDown = True
        Me.BButtonEditGooglePlacesMiesto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditGooglePlacesMiesto.SelectedPlaceId = Nothing
        Me.BButtonEditGooglePlacesMiesto.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoDPHSadzba
        '
        Me.BLookUpEditXnoDPHSadzba.DajLenPrezeranie = False
        Me.BLookUpEditXnoDPHSadzba.DetailMember = Nothing
        Me.BLookUpEditXnoDPHSadzba.EditValueObject = Nothing
        Me.BLookUpEditXnoDPHSadzba.EnterIndex = 0
        Me.BLookUpEditXnoDPHSadzba.EnterStop = False
        Me.BLookUpEditXnoDPHSadzba.Funkcie = Nothing
        Me.BLookUpEditXnoDPHSadzba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDPHSadzba, "BLookUpEditXnoDPHSadzba")
        Me.BLookUpEditXnoDPHSadzba.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDPHSadzba.Name = "BLookUpEditXnoDPHSadzba"
        Me.BLookUpEditXnoDPHSadzba.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDPHSadzba.NoUpAndDown = True
        Me.BLookUpEditXnoDPHSadzba.ParentObject = Nothing
        Me.BLookUpEditXnoDPHSadzba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDPHSadzba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDPHSadzba.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDPHSadzba.VypniEditTlacitka = False
        Me.BLookUpEditXnoDPHSadzba.VypniGridTlacitko = False
        Me.BLookUpEditXnoDPHSadzba.VypniNovy = False
        Me.BLookUpEditXnoDPHSadzba.VypniTriBodkyTlacitka = False
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamka, "BTextEditPoznamka")
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoMena
        '
        Me.BLookUpEditXnoMena.DajLenPrezeranie = False
        Me.BLookUpEditXnoMena.DetailMember = Nothing
        Me.BLookUpEditXnoMena.EditValueObject = Nothing
        Me.BLookUpEditXnoMena.EnterIndex = 0
        Me.BLookUpEditXnoMena.EnterStop = False
        Me.BLookUpEditXnoMena.Funkcie = Nothing
        Me.BLookUpEditXnoMena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMena, "BLookUpEditXnoMena")
        Me.BLookUpEditXnoMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMena.Name = "BLookUpEditXnoMena"
        Me.BLookUpEditXnoMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMena.NoUpAndDown = True
        Me.BLookUpEditXnoMena.ParentObject = Nothing
        Me.BLookUpEditXnoMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMena.VypniEditTlacitka = False
        Me.BLookUpEditXnoMena.VypniGridTlacitko = False
        Me.BLookUpEditXnoMena.VypniNovy = False
        Me.BLookUpEditXnoMena.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoMotVozidlo
        '
        Me.BLookUpEditXnoMotVozidlo.DajLenPrezeranie = False
        Me.BLookUpEditXnoMotVozidlo.DetailMember = Nothing
        Me.BLookUpEditXnoMotVozidlo.EditValueObject = Nothing
        Me.BLookUpEditXnoMotVozidlo.EnterIndex = 0
        Me.BLookUpEditXnoMotVozidlo.EnterStop = False
        Me.BLookUpEditXnoMotVozidlo.Funkcie = Nothing
        Me.BLookUpEditXnoMotVozidlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMotVozidlo, "BLookUpEditXnoMotVozidlo")
        Me.BLookUpEditXnoMotVozidlo.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMotVozidlo.Name = "BLookUpEditXnoMotVozidlo"
        Me.BLookUpEditXnoMotVozidlo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMotVozidlo.NoUpAndDown = True
        Me.BLookUpEditXnoMotVozidlo.ParentObject = Nothing
        Me.BLookUpEditXnoMotVozidlo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMotVozidlo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMotVozidlo.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMotVozidlo.VypniEditTlacitka = False
        Me.BLookUpEditXnoMotVozidlo.VypniGridTlacitko = False
        Me.BLookUpEditXnoMotVozidlo.VypniNovy = False
        Me.BLookUpEditXnoMotVozidlo.VypniTriBodkyTlacitka = False
        '
        'BCalcEditCenaZaLiter
        '
        Me.BCalcEditCenaZaLiter.EnterIndex = 0
        Me.BCalcEditCenaZaLiter.EnterStop = False
        Me.BCalcEditCenaZaLiter.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaZaLiter, "BCalcEditCenaZaLiter")
        Me.BCalcEditCenaZaLiter.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCenaZaLiter.Name = "BCalcEditCenaZaLiter"
        Me.BCalcEditCenaZaLiter.NemenitDisabledColor = False
        Me.BCalcEditCenaZaLiter.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaZaLiter.NezobrazovatNulu = False
        Me.BCalcEditCenaZaLiter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCenaZaLiter.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCenaZaLiter.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditCenaZaLiter.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditCenaZaLiter.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditCenaZaLiter.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaZaLiter.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMnozstvo
        '
        Me.BCalcEditMnozstvo.EnterIndex = 0
        Me.BCalcEditMnozstvo.EnterStop = False
        Me.BCalcEditMnozstvo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMnozstvo, "BCalcEditMnozstvo")
        Me.BCalcEditMnozstvo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMnozstvo.Name = "BCalcEditMnozstvo"
        Me.BCalcEditMnozstvo.NemenitDisabledColor = False
        Me.BCalcEditMnozstvo.NezobrazovatKalkulacku = True
        Me.BCalcEditMnozstvo.NezobrazovatNulu = False
        Me.BCalcEditMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMnozstvo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMnozstvo.StyleController = Me.BLayoutControl1
        Me.BCalcEditMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaDPH
        '
        Me.BCalcEditCenaDPH.EnterIndex = 0
        Me.BCalcEditCenaDPH.EnterStop = False
        Me.BCalcEditCenaDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaDPH, "BCalcEditCenaDPH")
        Me.BCalcEditCenaDPH.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCenaDPH.Name = "BCalcEditCenaDPH"
        Me.BCalcEditCenaDPH.NemenitDisabledColor = False
        Me.BCalcEditCenaDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaDPH.NezobrazovatNulu = False
        Me.BCalcEditCenaDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCenaDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCenaDPH.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditCenaDPH.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditCenaDPH.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditCenaDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaBezDPH
        '
        Me.BCalcEditCenaBezDPH.EnterIndex = 0
        Me.BCalcEditCenaBezDPH.EnterStop = False
        Me.BCalcEditCenaBezDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaBezDPH, "BCalcEditCenaBezDPH")
        Me.BCalcEditCenaBezDPH.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCenaBezDPH.Name = "BCalcEditCenaBezDPH"
        Me.BCalcEditCenaBezDPH.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDPH.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCenaBezDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCenaBezDPH.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditCenaBezDPH.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditCenaBezDPH.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditCenaBezDPH.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditCenaBezDPH.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditCenaBezDPH.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditCenaBezDPH.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditCenaBezDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaBezDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.MaskSettings.Set("mask", "g")
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BEmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem3, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BEmptySpaceItem3, Me.BEmptySpaceItem4, Me.BLayoutControlItem8, Me.BEmptySpaceItem2, Me.BLayoutControlItem10, Me.BEmptySpaceItem6, Me.BLayoutControlItem9})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(638, 324)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateEditDatum
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(262, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(82, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 168)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(618, 136)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditCenaBezDPH
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(161, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditMnozstvo
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(161, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditCenaZaLiter
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(161, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditCenaDPH
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(161, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(141, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BLookUpEditXnoMotVozidlo
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(262, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BLookUpEditXnoMena
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(302, 48)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(141, 24)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(82, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(161, 96)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(282, 24)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(262, 0)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(181, 48)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BTextEditPoznamka
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(443, 24)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(82, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(443, 0)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(175, 168)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BLookUpEditXnoDPHSadzba
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(161, 72)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(141, 24)
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(82, 13)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(302, 72)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(141, 24)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BButtonEditGooglePlacesMiesto
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(443, 24)
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(82, 13)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(366, 0)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(308, 10)
        '
        'EditTankovanie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditTankovanie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BButtonEditGooglePlacesMiesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDPHSadzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMotVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaZaLiter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaBezDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BEmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents BDateEditDatum As bDateEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BCalcEditCenaZaLiter As bCalcEdit
    Friend WithEvents BCalcEditMnozstvo As bCalcEdit
    Friend WithEvents BCalcEditCenaDPH As bCalcEdit
    Friend WithEvents BCalcEditCenaBezDPH As bCalcEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoMena As bLookUpEditXno
    Friend WithEvents BLookUpEditXnoMotVozidlo As bLookUpEditXno
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoDPHSadzba As bLookUpEditXno
    Friend WithEvents BTextEditPoznamka As bTextEdit
    Friend WithEvents BLayoutControlItem8 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents BButtonEditGooglePlacesMiesto As bButtonEditGooglePlaces
    Friend WithEvents BLayoutControlItem9 As bLayoutControlItem
End Class

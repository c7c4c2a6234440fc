Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditBankovyDokladPol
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditBankovyDokladPol))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.ButtonEditKurz = New ObneDor.EcoSun.Win.bButtonEditKurz()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bMRUEdit()
        Me.BLabelControlBanDok = New ObneDor.Fw.Win.bLabelControl()
        Me.BCalcEditCiastkaCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCiastka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcZakazka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcet = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BSpinEditCisloPolozky = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditPredkont = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpOrg = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditVS = New ObneDor.Fw.Win.bTextEdit()
        Me.btnZapisDoNorritec = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZrusitUhradu = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditCiastkaPredRozdel = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layPol = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCiastkaCM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.lblPocet = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layPredRozdel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layKurz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditPoznamkaZVypisu = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCiastkaCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCiastka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditCisloPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPredkont.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpOrg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCiastkaPredRozdel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCiastkaCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPocet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPredRozdel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamkaZVypisu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamkaZVypisu)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditKurz)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlBanDok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCiastkaCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCiastka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcet)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditCisloPolozky)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPredkont)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpOrg)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVS)
        Me.BLayoutControl1.Controls.Add(Me.btnZapisDoNorritec)
        Me.BLayoutControl1.Controls.Add(Me.btnZrusitUhradu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCiastkaPredRozdel)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(951, 438, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'ButtonEditKurz
        '
        Me.ButtonEditKurz.CheckButtonZadavatVMene = Nothing
        Me.ButtonEditKurz.CheckEditCM = Nothing
        Me.ButtonEditKurz.DateEditDatumKurzu = Nothing
        Me.ButtonEditKurz.EditForm = Nothing
        Me.ButtonEditKurz.EnterIndex = 0
        Me.ButtonEditKurz.EnterStop = False
        Me.ButtonEditKurz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ButtonEditKurz, "ButtonEditKurz")
        Me.ButtonEditKurz.LookUpEditMena = Nothing
        Me.ButtonEditKurz.MenaKurzu = Nothing
        Me.ButtonEditKurz.Name = "ButtonEditKurz"
        Me.ButtonEditKurz.NeaktualizujKurz = False
        Me.ButtonEditKurz.NoUpAndDown = True
        Me.ButtonEditKurz.Properties.Appearance.Options.UseTextOptions = True
        Me.ButtonEditKurz.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ButtonEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditKurz.StyleController = Me.BLayoutControl1
        Me.ButtonEditKurz.VypniTriBodkyTlacitka = False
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
        Me.BTextEditPoznamka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditPoznamka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        '
        'BLabelControlBanDok
        '
        Me.BLabelControlBanDok.Appearance.FontStyleDelta = CType(resources.GetObject("BLabelControlBanDok.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLabelControlBanDok.Appearance.Options.UseFont = True
        Me.BLabelControlBanDok.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControlBanDok, "BLabelControlBanDok")
        Me.BLabelControlBanDok.Name = "BLabelControlBanDok"
        Me.BLabelControlBanDok.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCiastkaCM
        '
        Me.BCalcEditCiastkaCM.EnterIndex = 0
        Me.BCalcEditCiastkaCM.EnterMoveNextControl = True
        Me.BCalcEditCiastkaCM.EnterStop = False
        Me.BCalcEditCiastkaCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCiastkaCM, "BCalcEditCiastkaCM")
        Me.BCalcEditCiastkaCM.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCiastkaCM.Name = "BCalcEditCiastkaCM"
        Me.BCalcEditCiastkaCM.NemenitDisabledColor = False
        Me.BCalcEditCiastkaCM.NezobrazovatKalkulacku = True
        Me.BCalcEditCiastkaCM.NezobrazovatNulu = False
        Me.BCalcEditCiastkaCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCiastkaCM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCiastkaCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditCiastkaCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCiastka
        '
        Me.BCalcEditCiastka.EnterIndex = 0
        Me.BCalcEditCiastka.EnterMoveNextControl = True
        Me.BCalcEditCiastka.EnterStop = False
        Me.BCalcEditCiastka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCiastka, "BCalcEditCiastka")
        Me.BCalcEditCiastka.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCiastka.Name = "BCalcEditCiastka"
        Me.BCalcEditCiastka.NemenitDisabledColor = False
        Me.BCalcEditCiastka.NezobrazovatKalkulacku = True
        Me.BCalcEditCiastka.NezobrazovatNulu = False
        Me.BCalcEditCiastka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCiastka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCiastka.StyleController = Me.BLayoutControl1
        Me.BCalcEditCiastka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcZakazka
        '
        Me.BLookUpEditXpcZakazka.CriteriaIgnorovat = False
        Me.BLookUpEditXpcZakazka.DajLenPrezeranie = False
        Me.BLookUpEditXpcZakazka.DetailMember = Nothing
        Me.BLookUpEditXpcZakazka.EditValueObject = Nothing
        Me.BLookUpEditXpcZakazka.EnterIndex = 0
        Me.BLookUpEditXpcZakazka.EnterMoveNextControl = True
        Me.BLookUpEditXpcZakazka.EnterStop = False
        Me.BLookUpEditXpcZakazka.Funkcie = Nothing
        Me.BLookUpEditXpcZakazka.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcZakazka, "BLookUpEditXpcZakazka")
        Me.BLookUpEditXpcZakazka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcZakazka.Name = "BLookUpEditXpcZakazka"
        Me.BLookUpEditXpcZakazka.NoUpAndDown = True
        Me.BLookUpEditXpcZakazka.OknoZVonka = False
        Me.BLookUpEditXpcZakazka.ParentObject = Nothing
        Me.BLookUpEditXpcZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcZakazka.Properties.NullText = resources.GetString("BLookUpEditXpcZakazka.Properties.NullText")
        Me.BLookUpEditXpcZakazka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZakazka.View = Nothing
        Me.BLookUpEditXpcZakazka.VypniEditTlacitka = False
        Me.BLookUpEditXpcZakazka.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXpcZakazka.ZapniPictureButtons = False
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
        'BLookUpEditXpcUcet
        '
        Me.BLookUpEditXpcUcet.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcet.EditValueObject = Nothing
        Me.BLookUpEditXpcUcet.EnterIndex = 0
        Me.BLookUpEditXpcUcet.EnterMoveNextControl = True
        Me.BLookUpEditXpcUcet.EnterStop = False
        Me.BLookUpEditXpcUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcUcet, "BLookUpEditXpcUcet")
        Me.BLookUpEditXpcUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcUcet.Name = "BLookUpEditXpcUcet"
        Me.BLookUpEditXpcUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcet.NoUpAndDown = True
        Me.BLookUpEditXpcUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcet.Properties.NullText = resources.GetString("BLookUpEditXpcUcet.Properties.NullText")
        Me.BLookUpEditXpcUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcet.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = True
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
        'BSpinEditCisloPolozky
        '
        resources.ApplyResources(Me.BSpinEditCisloPolozky, "BSpinEditCisloPolozky")
        Me.BSpinEditCisloPolozky.EnterIndex = 0
        Me.BSpinEditCisloPolozky.EnterMoveNextControl = True
        Me.BSpinEditCisloPolozky.EnterStop = False
        Me.BSpinEditCisloPolozky.HodnotaAutomatickyPamatat = False
        Me.BSpinEditCisloPolozky.MenuManager = Me.BarManagerEdit
        Me.BSpinEditCisloPolozky.Name = "BSpinEditCisloPolozky"
        Me.BSpinEditCisloPolozky.NemenitDisabledColor = False
        Me.BSpinEditCisloPolozky.NezobrazovatKalkulacku = True
        Me.BSpinEditCisloPolozky.NezobrazovatNulu = False
        Me.BSpinEditCisloPolozky.StyleController = Me.BLayoutControl1
        Me.BSpinEditCisloPolozky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditPredkont
        '
        Me.BLookUpEditPredkont.DajLenPrezeranie = False
        Me.BLookUpEditPredkont.EditValueObject = Nothing
        Me.BLookUpEditPredkont.EnterIndex = 0
        Me.BLookUpEditPredkont.EnterMoveNextControl = True
        Me.BLookUpEditPredkont.EnterStop = False
        Me.BLookUpEditPredkont.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPredkont, "BLookUpEditPredkont")
        Me.BLookUpEditPredkont.Name = "BLookUpEditPredkont"
        Me.BLookUpEditPredkont.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPredkont.NoUpAndDown = True
        Me.BLookUpEditPredkont.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPredkont.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPredkont.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPredkont.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPredkont.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPredkont.Properties.NullText = resources.GetString("BLookUpEditPredkont.Properties.NullText")
        Me.BLookUpEditPredkont.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPredkont.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpOrg
        '
        Me.BSearchLookUpOrg.CriteriaIgnorovat = False
        Me.BSearchLookUpOrg.DajLenPrezeranie = False
        Me.BSearchLookUpOrg.DetailMember = Nothing
        Me.BSearchLookUpOrg.EditValueObject = Nothing
        Me.BSearchLookUpOrg.EnterIndex = 0
        Me.BSearchLookUpOrg.EnterMoveNextControl = True
        Me.BSearchLookUpOrg.EnterStop = False
        Me.BSearchLookUpOrg.Funkcie = Nothing
        Me.BSearchLookUpOrg.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpOrg.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpOrg, "BSearchLookUpOrg")
        Me.BSearchLookUpOrg.Name = "BSearchLookUpOrg"
        Me.BSearchLookUpOrg.NoUpAndDown = True
        Me.BSearchLookUpOrg.OknoZVonka = False
        Me.BSearchLookUpOrg.ParentObject = Nothing
        Me.BSearchLookUpOrg.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpOrg.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpOrg.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpOrg.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpOrg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpOrg.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpOrg.Properties.NullText = resources.GetString("BSearchLookUpOrg.Properties.NullText")
        Me.BSearchLookUpOrg.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpOrg.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpOrg.View = Nothing
        Me.BSearchLookUpOrg.VypniEditTlacitka = False
        Me.BSearchLookUpOrg.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpOrg.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BTextEditVS
        '
        Me.BTextEditVS.EnterIndex = 0
        Me.BTextEditVS.EnterStop = False
        Me.BTextEditVS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVS, "BTextEditVS")
        Me.BTextEditVS.Name = "BTextEditVS"
        Me.BTextEditVS.NoUpAndDown = True
        Me.BTextEditVS.ReadOnlyKeepNormalColors = True
        Me.BTextEditVS.StyleController = Me.BLayoutControl1
        '
        'btnZapisDoNorritec
        '
        Me.btnZapisDoNorritec.EnterIndex = 0
        Me.btnZapisDoNorritec.EnterMoveNextControl = False
        Me.btnZapisDoNorritec.EnterStop = False
        Me.btnZapisDoNorritec.ImageOptions.Image = My.Resources.Resources.saldokonto
        resources.ApplyResources(Me.btnZapisDoNorritec, "btnZapisDoNorritec")
        Me.btnZapisDoNorritec.Name = "btnZapisDoNorritec"
        Me.btnZapisDoNorritec.PaintDisabledAsEnabled = False
        Me.btnZapisDoNorritec.StyleController = Me.BLayoutControl1
        '
        'btnZrusitUhradu
        '
        Me.btnZrusitUhradu.EnterIndex = 0
        Me.btnZrusitUhradu.EnterMoveNextControl = False
        Me.btnZrusitUhradu.EnterStop = False
        Me.btnZrusitUhradu.ImageOptions.Image = My.Resources.Resources.delete_16x16
        resources.ApplyResources(Me.btnZrusitUhradu, "btnZrusitUhradu")
        Me.btnZrusitUhradu.Name = "btnZrusitUhradu"
        Me.btnZrusitUhradu.PaintDisabledAsEnabled = False
        Me.btnZrusitUhradu.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCiastkaPredRozdel
        '
        resources.ApplyResources(Me.BCalcEditCiastkaPredRozdel, "BCalcEditCiastkaPredRozdel")
        Me.BCalcEditCiastkaPredRozdel.EnterIndex = 0
        Me.BCalcEditCiastkaPredRozdel.EnterMoveNextControl = True
        Me.BCalcEditCiastkaPredRozdel.EnterStop = False
        Me.BCalcEditCiastkaPredRozdel.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCiastkaPredRozdel.Name = "BCalcEditCiastkaPredRozdel"
        Me.BCalcEditCiastkaPredRozdel.NemenitDisabledColor = False
        Me.BCalcEditCiastkaPredRozdel.NezobrazovatKalkulacku = True
        Me.BCalcEditCiastkaPredRozdel.NezobrazovatNulu = False
        Me.BCalcEditCiastkaPredRozdel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCiastkaPredRozdel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCiastkaPredRozdel.StyleController = Me.BLayoutControl1
        Me.BCalcEditCiastkaPredRozdel.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layPol, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem16, Me.layCiastkaCM, Me.LayoutControlItem12, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.EmptySpaceItem3, Me.LayoutControlItem11, Me.LayoutControlItem19, Me.LayoutControlItem5, Me.LayoutControlItem27, Me.EmptySpaceItem2, Me.lblPocet, Me.layPredRozdel, Me.EmptySpaceItem4, Me.LayoutControlItem3, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.layKurz, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(659, 258)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layPol
        '
        Me.layPol.Control = Me.BSpinEditCisloPolozky
        resources.ApplyResources(Me.layPol, "layPol")
        Me.layPol.Location = New System.Drawing.Point(0, 27)
        Me.layPol.Name = "layPol"
        Me.layPol.Size = New System.Drawing.Size(107, 24)
        Me.layPol.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(155, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXpcUcet
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(165, 99)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(153, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(328, 99)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(129, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditXpcZakazka
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(467, 100)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(172, 24)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(58, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCalcEditCiastka
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(155, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(48, 13)
        '
        'layCiastkaCM
        '
        Me.layCiastkaCM.Control = Me.BCalcEditCiastkaCM
        resources.ApplyResources(Me.layCiastkaCM, "layCiastkaCM")
        Me.layCiastkaCM.Location = New System.Drawing.Point(165, 75)
        Me.layCiastkaCM.Name = "layCiastkaCM"
        Me.layCiastkaCM.Size = New System.Drawing.Size(153, 24)
        Me.layCiastkaCM.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLabelControlBanDok
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(639, 17)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(165, 27)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(474, 24)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditPredkont
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 99)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(155, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(48, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(328, 51)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(311, 25)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSearchLookUpOrg
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(318, 27)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextEditVS
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(328, 123)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(129, 27)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnZapisDoNorritec
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(467, 124)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(144, 26)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.btnZrusitUhradu
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(611, 124)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.TextVisible = False
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 198)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(639, 40)
        '
        'lblPocet
        '
        Me.lblPocet.Location = New System.Drawing.Point(107, 27)
        Me.lblPocet.Name = "lblPocet"
        Me.lblPocet.Size = New System.Drawing.Size(58, 24)
        resources.ApplyResources(Me.lblPocet, "lblPocet")
        Me.lblPocet.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lblPocet.TextSize = New System.Drawing.Size(4, 13)
        '
        'layPredRozdel
        '
        Me.layPredRozdel.Control = Me.BCalcEditCiastkaPredRozdel
        resources.ApplyResources(Me.layPredRozdel, "layPredRozdel")
        Me.layPredRozdel.Location = New System.Drawing.Point(467, 76)
        Me.layPredRozdel.Name = "layPredRozdel"
        Me.layPredRozdel.Size = New System.Drawing.Size(172, 24)
        Me.layPredRozdel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPredRozdel.TextSize = New System.Drawing.Size(58, 13)
        Me.layPredRozdel.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(328, 76)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(129, 23)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditPoznamka
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(639, 24)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(48, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 17)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(639, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(155, 51)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(318, 51)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 99)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(457, 76)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 74)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layKurz
        '
        Me.layKurz.Control = Me.ButtonEditKurz
        Me.layKurz.Location = New System.Drawing.Point(165, 51)
        Me.layKurz.Name = "layKurz"
        Me.layKurz.Size = New System.Drawing.Size(153, 24)
        resources.ApplyResources(Me.layKurz, "layKurz")
        Me.layKurz.TextSize = New System.Drawing.Size(48, 13)
        '
        'BTextEditPoznamkaZVypisu
        '
        Me.BTextEditPoznamkaZVypisu.EnterIndex = 0
        Me.BTextEditPoznamkaZVypisu.EnterStop = False
        Me.BTextEditPoznamkaZVypisu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamkaZVypisu, "BTextEditPoznamkaZVypisu")
        Me.BTextEditPoznamkaZVypisu.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamkaZVypisu.Name = "BTextEditPoznamkaZVypisu"
        Me.BTextEditPoznamkaZVypisu.NoUpAndDown = True
        Me.BTextEditPoznamkaZVypisu.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamkaZVypisu.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditPoznamkaZVypisu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 174)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(639, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(90, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'EditBankovyDokladPol
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditBankovyDokladPol"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCiastkaCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCiastka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditCisloPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPredkont.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpOrg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCiastkaPredRozdel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCiastkaCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPocet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPredRozdel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamkaZVypisu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSpinEditCisloPolozky As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layPol As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcZakazka As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcet As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCiastkaCM As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCiastka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layCiastkaCM As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControlBanDok As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditPredkont As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpOrg As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditVS As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents btnZapisDoNorritec As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnZrusitUhradu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lblPocet As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditCiastkaPredRozdel As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layPredRozdel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditPoznamka As ObneDor.Fw.Win.bMRUEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents ButtonEditKurz As bButtonEditKurz
    Friend WithEvents layKurz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoznamkaZVypisu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

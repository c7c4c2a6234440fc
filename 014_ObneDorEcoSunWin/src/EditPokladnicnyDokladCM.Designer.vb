<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPokladnicnyDokladCM
    Inherits EditPokladnicnyDokladBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPokladnicnyDokladCM))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.btnZrusitUhradu = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZapisatUhradu = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditKomu = New ObneDor.Fw.Win.bMRUEditEx()
        Me.BTextEditVS = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpOrg = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.UcPolozkyTlacitka1 = New ObneDor.Fw.Win.ucPolozkyTlacitka()
        Me.BCalcEditVydajCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVydaj = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijem = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bMRUEditEx()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcProtiUcet = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcDruh = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditPrijemDokladCM = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditVydajDokladCM = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BLookUpEditPredkont = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BButtonEditKurz = New bButtonEditKurz()
        Me.BLookUpEditMena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcZakazka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BcalcEditPolozka = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblCiastkaCM = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lblCiastka = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lblCiastkaDoklad = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layPol = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditKomu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpOrg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVydajCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVydaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcProtiUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemDokladCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVydajDokladCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPredkont.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BcalcEditPolozka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCiastkaCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCiastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCiastkaDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.btnZrusitUhradu)
        Me.BLayoutControl1.Controls.Add(Me.btnZapisatUhradu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKomu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVS)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpOrg)
        Me.BLayoutControl1.Controls.Add(Me.UcPolozkyTlacitka1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydajCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydaj)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijem)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcProtiUcet)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDruh)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemDokladCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydajDokladCM)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPredkont)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditKurz)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BcalcEditPolozka)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(858, 301, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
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
        'btnZapisatUhradu
        '
        Me.btnZapisatUhradu.EnterIndex = 0
        Me.btnZapisatUhradu.EnterMoveNextControl = False
        Me.btnZapisatUhradu.EnterStop = False
        Me.btnZapisatUhradu.ImageOptions.Image = My.Resources.Resources.saldokonto
        resources.ApplyResources(Me.btnZapisatUhradu, "btnZapisatUhradu")
        Me.btnZapisatUhradu.Name = "btnZapisatUhradu"
        Me.btnZapisatUhradu.PaintDisabledAsEnabled = False
        Me.btnZapisatUhradu.StyleController = Me.BLayoutControl1
        '
        'BTextEditKomu
        '
        Me.BTextEditKomu.EnterIndex = 0
        Me.BTextEditKomu.EnterStop = False
        Me.BTextEditKomu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKomu, "BTextEditKomu")
        Me.BTextEditKomu.Name = "BTextEditKomu"
        Me.BTextEditKomu.NoUpAndDown = True
        Me.BTextEditKomu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditKomu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditKomu.StyleController = Me.BLayoutControl1
        '
        'BTextEditVS
        '
        Me.BTextEditVS.EnterIndex = 0
        Me.BTextEditVS.EnterStop = False
        Me.BTextEditVS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVS, "BTextEditVS")
        Me.BTextEditVS.MenuManager = Me.BarManagerEdit
        Me.BTextEditVS.Name = "BTextEditVS"
        Me.BTextEditVS.NoUpAndDown = True
        Me.BTextEditVS.ReadOnlyKeepNormalColors = True
        Me.BTextEditVS.StyleController = Me.BLayoutControl1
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
        Me.BSearchLookUpOrg.MenuManager = Me.BarManagerEdit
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
        Me.BSearchLookUpOrg.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpOrg.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpOrg.View = Nothing
        Me.BSearchLookUpOrg.VypniEditTlacitka = False
        Me.BSearchLookUpOrg.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpOrg.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'UcPolozkyTlacitka1
        '
        resources.ApplyResources(Me.UcPolozkyTlacitka1, "UcPolozkyTlacitka1")
        Me.UcPolozkyTlacitka1.Name = "UcPolozkyTlacitka1"
        '
        'BCalcEditVydajCM
        '
        Me.BCalcEditVydajCM.EnterIndex = 0
        Me.BCalcEditVydajCM.EnterMoveNextControl = True
        Me.BCalcEditVydajCM.EnterStop = False
        Me.BCalcEditVydajCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVydajCM, "BCalcEditVydajCM")
        Me.BCalcEditVydajCM.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVydajCM.Name = "BCalcEditVydajCM"
        Me.BCalcEditVydajCM.NemenitDisabledColor = False
        Me.BCalcEditVydajCM.NezobrazovatKalkulacku = True
        Me.BCalcEditVydajCM.NezobrazovatNulu = False
        Me.BCalcEditVydajCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydajCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemCM
        '
        Me.BCalcEditPrijemCM.EnterIndex = 0
        Me.BCalcEditPrijemCM.EnterMoveNextControl = True
        Me.BCalcEditPrijemCM.EnterStop = False
        Me.BCalcEditPrijemCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrijemCM, "BCalcEditPrijemCM")
        Me.BCalcEditPrijemCM.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemCM.Name = "BCalcEditPrijemCM"
        Me.BCalcEditPrijemCM.NemenitDisabledColor = False
        Me.BCalcEditPrijemCM.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemCM.NezobrazovatNulu = False
        Me.BCalcEditPrijemCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVydaj
        '
        Me.BCalcEditVydaj.EnterIndex = 0
        Me.BCalcEditVydaj.EnterMoveNextControl = True
        Me.BCalcEditVydaj.EnterStop = False
        Me.BCalcEditVydaj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVydaj, "BCalcEditVydaj")
        Me.BCalcEditVydaj.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVydaj.Name = "BCalcEditVydaj"
        Me.BCalcEditVydaj.NemenitDisabledColor = False
        Me.BCalcEditVydaj.NezobrazovatKalkulacku = True
        Me.BCalcEditVydaj.NezobrazovatNulu = False
        Me.BCalcEditVydaj.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydaj.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijem
        '
        Me.BCalcEditPrijem.EnterIndex = 0
        Me.BCalcEditPrijem.EnterMoveNextControl = True
        Me.BCalcEditPrijem.EnterStop = False
        Me.BCalcEditPrijem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrijem, "BCalcEditPrijem")
        Me.BCalcEditPrijem.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijem.Name = "BCalcEditPrijem"
        Me.BCalcEditPrijem.NemenitDisabledColor = False
        Me.BCalcEditPrijem.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijem.NezobrazovatNulu = False
        Me.BCalcEditPrijem.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterMoveNextControl = True
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamka, "BTextEditPoznamka")
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoznamka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditPoznamka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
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
        'BLookUpEditXpcProtiUcet
        '
        Me.BLookUpEditXpcProtiUcet.DajLenPrezeranie = False
        Me.BLookUpEditXpcProtiUcet.EditValueObject = Nothing
        Me.BLookUpEditXpcProtiUcet.EnterIndex = 0
        Me.BLookUpEditXpcProtiUcet.EnterMoveNextControl = True
        Me.BLookUpEditXpcProtiUcet.EnterStop = False
        Me.BLookUpEditXpcProtiUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcProtiUcet, "BLookUpEditXpcProtiUcet")
        Me.BLookUpEditXpcProtiUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcProtiUcet.Name = "BLookUpEditXpcProtiUcet"
        Me.BLookUpEditXpcProtiUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcProtiUcet.NoUpAndDown = True
        Me.BLookUpEditXpcProtiUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcProtiUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcProtiUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcProtiUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcProtiUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcProtiUcet.Properties.NullText = resources.GetString("BLookUpEditXpcProtiUcet.Properties.NullText")
        Me.BLookUpEditXpcProtiUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcProtiUcet.VypniTriBodkyTlacitka = False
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
        Me.BCalcEditCislo.StyleController = Me.BLayoutControl1
        Me.BCalcEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcDruh
        '
        Me.BLookUpEditXpcDruh.DajLenPrezeranie = False
        Me.BLookUpEditXpcDruh.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcDruh, "BLookUpEditXpcDruh")
        Me.BLookUpEditXpcDruh.EnterIndex = 0
        Me.BLookUpEditXpcDruh.EnterMoveNextControl = True
        Me.BLookUpEditXpcDruh.EnterStop = False
        Me.BLookUpEditXpcDruh.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDruh.Name = "BLookUpEditXpcDruh"
        Me.BLookUpEditXpcDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDruh.NoUpAndDown = True
        Me.BLookUpEditXpcDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcDruh.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDruh.Properties.NullText = resources.GetString("BLookUpEditXpcDruh.Properties.NullText")
        Me.BLookUpEditXpcDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDruh.VypniTriBodkyTlacitka = False
        '
        'BCalcEditPrijemDokladCM
        '
        resources.ApplyResources(Me.BCalcEditPrijemDokladCM, "BCalcEditPrijemDokladCM")
        Me.BCalcEditPrijemDokladCM.EnterIndex = 0
        Me.BCalcEditPrijemDokladCM.EnterMoveNextControl = True
        Me.BCalcEditPrijemDokladCM.EnterStop = False
        Me.BCalcEditPrijemDokladCM.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijemDokladCM.Name = "BCalcEditPrijemDokladCM"
        Me.BCalcEditPrijemDokladCM.NemenitDisabledColor = False
        Me.BCalcEditPrijemDokladCM.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemDokladCM.NezobrazovatNulu = False
        Me.BCalcEditPrijemDokladCM.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditPrijemDokladCM.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditPrijemDokladCM.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditPrijemDokladCM.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditPrijemDokladCM.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditPrijemDokladCM.Properties.Mask.EditMask = resources.GetString("BCalcEditPrijemDokladCM.Properties.Mask.EditMask")
        Me.BCalcEditPrijemDokladCM.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditPrijemDokladCM.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditPrijemDokladCM.Properties.ReadOnly = True
        Me.BCalcEditPrijemDokladCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemDokladCM.TabStop = False
        Me.BCalcEditPrijemDokladCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVydajDokladCM
        '
        resources.ApplyResources(Me.BCalcEditVydajDokladCM, "BCalcEditVydajDokladCM")
        Me.BCalcEditVydajDokladCM.EnterIndex = 0
        Me.BCalcEditVydajDokladCM.EnterMoveNextControl = True
        Me.BCalcEditVydajDokladCM.EnterStop = False
        Me.BCalcEditVydajDokladCM.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVydajDokladCM.Name = "BCalcEditVydajDokladCM"
        Me.BCalcEditVydajDokladCM.NemenitDisabledColor = False
        Me.BCalcEditVydajDokladCM.NezobrazovatKalkulacku = True
        Me.BCalcEditVydajDokladCM.NezobrazovatNulu = False
        Me.BCalcEditVydajDokladCM.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditVydajDokladCM.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditVydajDokladCM.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditVydajDokladCM.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditVydajDokladCM.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditVydajDokladCM.Properties.Mask.EditMask = resources.GetString("BCalcEditVydajDokladCM.Properties.Mask.EditMask")
        Me.BCalcEditVydajDokladCM.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditVydajDokladCM.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditVydajDokladCM.Properties.ReadOnly = True
        Me.BCalcEditVydajDokladCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydajDokladCM.TabStop = False
        Me.BCalcEditVydajDokladCM.ZobrazovatNulyZaDesCiarkou = False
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
        'BButtonEditKurz
        '
        Me.BButtonEditKurz.CheckButtonZadavatVMene = Nothing
        Me.BButtonEditKurz.CheckEditCM = Nothing
        Me.BButtonEditKurz.DateEditDatumKurzu = Nothing
        Me.BButtonEditKurz.EditForm = Nothing
        Me.BButtonEditKurz.EnterIndex = 0
        Me.BButtonEditKurz.EnterStop = False
        Me.BButtonEditKurz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditKurz, "BButtonEditKurz")
        Me.BButtonEditKurz.LookUpEditMena = Nothing
        Me.BButtonEditKurz.MenaKurzu = Nothing
        Me.BButtonEditKurz.Name = "BButtonEditKurz"
        Me.BButtonEditKurz.NeaktualizujKurz = False
        Me.BButtonEditKurz.NoUpAndDown = True
        Me.BButtonEditKurz.Properties.Appearance.Options.UseTextOptions = True
        Me.BButtonEditKurz.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BButtonEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditKurz.StyleController = Me.BLayoutControl1
        Me.BButtonEditKurz.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditMena
        '
        Me.BLookUpEditMena.DajLenPrezeranie = False
        Me.BLookUpEditMena.EditValueObject = Nothing
        Me.BLookUpEditMena.EnterIndex = 0
        Me.BLookUpEditMena.EnterMoveNextControl = True
        Me.BLookUpEditMena.EnterStop = False
        Me.BLookUpEditMena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditMena, "BLookUpEditMena")
        Me.BLookUpEditMena.Name = "BLookUpEditMena"
        Me.BLookUpEditMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMena.NoUpAndDown = True
        Me.BLookUpEditMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMena.Properties.NullText = resources.GetString("BLookUpEditMena.Properties.NullText")
        Me.BLookUpEditMena.Properties.ReadOnly = True
        Me.BLookUpEditMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMena.VypniTriBodkyTlacitka = False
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
        Me.BLookUpEditXpcZakazka.Name = "BLookUpEditXpcZakazka"
        Me.BLookUpEditXpcZakazka.NoUpAndDown = True
        Me.BLookUpEditXpcZakazka.OknoZVonka = False
        Me.BLookUpEditXpcZakazka.ParentObject = Nothing
        Me.BLookUpEditXpcZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcZakazka.Properties.NullText = resources.GetString("BLookUpEditXpcZakazka.Properties.NullText")
        Me.BLookUpEditXpcZakazka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZakazka.View = Nothing
        Me.BLookUpEditXpcZakazka.VypniEditTlacitka = False
        Me.BLookUpEditXpcZakazka.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXpcZakazka.ZapniPictureButtons = False
        '
        'BcalcEditPolozka
        '
        resources.ApplyResources(Me.BcalcEditPolozka, "BcalcEditPolozka")
        Me.BcalcEditPolozka.EnterIndex = 0
        Me.BcalcEditPolozka.EnterMoveNextControl = True
        Me.BcalcEditPolozka.EnterStop = False
        Me.BcalcEditPolozka.HodnotaAutomatickyPamatat = False
        Me.BcalcEditPolozka.Name = "BcalcEditPolozka"
        Me.BcalcEditPolozka.NemenitDisabledColor = False
        Me.BcalcEditPolozka.NezobrazovatKalkulacku = True
        Me.BcalcEditPolozka.NezobrazovatNulu = False
        Me.BcalcEditPolozka.StyleController = Me.BLayoutControl1
        Me.BcalcEditPolozka.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.EmptySpaceItem6, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.lblCiastkaCM, Me.LayoutControlItem7, Me.LayoutControlItem24, Me.LayoutControlItem10, Me.LayoutControlItem26, Me.lblCiastka, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem20, Me.LayoutControlItem29, Me.lblCiastkaDoklad, Me.LayoutControlItem3, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem11, Me.LayoutControlItem19, Me.LayoutControlItem22, Me.LayoutControlItem14, Me.LayoutControlItem27, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItem31, Me.EmptySpaceItem5, Me.LayoutControlItem30, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.layPol, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.EmptySpaceItem13})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(600, 322)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UcPolozkyTlacitka1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 259)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(580, 43)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 34)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(106, 17)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(106, 34)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(105, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(36, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(211, 34)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(105, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(31, 13)
        '
        'lblCiastkaCM
        '
        Me.lblCiastkaCM.AllowHotTrack = False
        Me.lblCiastkaCM.Location = New System.Drawing.Point(0, 51)
        Me.lblCiastkaCM.Name = "lblCiastkaCM"
        Me.lblCiastkaCM.Size = New System.Drawing.Size(106, 24)
        resources.ApplyResources(Me.lblCiastkaCM, "lblCiastkaCM")
        Me.lblCiastkaCM.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lblCiastkaCM.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditPrijemCM
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(106, 51)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(105, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCalcEditPrijem
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(106, 75)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(105, 24)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditVydajCM
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(211, 51)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(105, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCalcEditVydaj
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(211, 75)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(105, 24)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'lblCiastka
        '
        Me.lblCiastka.AllowHotTrack = False
        Me.lblCiastka.Location = New System.Drawing.Point(0, 75)
        Me.lblCiastka.Name = "lblCiastka"
        Me.lblCiastka.Size = New System.Drawing.Size(106, 24)
        resources.ApplyResources(Me.lblCiastka, "lblCiastka")
        Me.lblCiastka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lblCiastka.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditCislo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(128, 136)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(108, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXpcDruh
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 136)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(118, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCalcEditPrijemDokladCM
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(106, 99)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(105, 27)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BCalcEditVydajDokladCM
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(211, 99)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(105, 27)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'lblCiastkaDoklad
        '
        Me.lblCiastkaDoklad.AllowHotTrack = False
        Me.lblCiastkaDoklad.AppearanceItemCaption.Font = CType(resources.GetObject("lblCiastkaDoklad.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.lblCiastkaDoklad.AppearanceItemCaption.Options.UseFont = True
        Me.lblCiastkaDoklad.Location = New System.Drawing.Point(0, 99)
        Me.lblCiastkaDoklad.Name = "lblCiastkaDoklad"
        Me.lblCiastkaDoklad.Size = New System.Drawing.Size(106, 27)
        resources.ApplyResources(Me.lblCiastkaDoklad, "lblCiastkaDoklad")
        Me.lblCiastkaDoklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lblCiastkaDoklad.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditPredkont
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 160)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(118, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditXpcProtiUcet
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(128, 160)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(286, 160)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(138, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(48, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(316, 75)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(264, 51)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(316, 51)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(264, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(316, 34)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(264, 17)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSearchLookUpOrg
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 184)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(276, 27)
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextEditVS
        Me.LayoutControlItem19.Location = New System.Drawing.Point(286, 184)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(138, 27)
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditKomu
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 235)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(580, 24)
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnZapisatUhradu
        Me.LayoutControlItem14.Location = New System.Drawing.Point(434, 184)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(118, 27)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.btnZrusitUhradu
        Me.LayoutControlItem27.Location = New System.Drawing.Point(552, 184)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(28, 27)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(144, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(48, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(286, 136)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(294, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BButtonEditKurz
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(263, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(103, 24)
        Me.LayoutControlItem31.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(21, 13)
        Me.LayoutControlItem31.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(366, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(214, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BLookUpEditMena
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(154, 0)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(99, 24)
        Me.LayoutControlItem30.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(26, 13)
        Me.LayoutControlItem30.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BLookUpEditXpcZakazka
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(434, 160)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(146, 24)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEditPoznamka
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 211)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(580, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(48, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 126)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(580, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(580, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'layPol
        '
        Me.layPol.Control = Me.BcalcEditPolozka
        resources.ApplyResources(Me.layPol, "layPol")
        Me.layPol.Location = New System.Drawing.Point(236, 136)
        Me.layPol.MinSize = New System.Drawing.Size(40, 24)
        Me.layPol.Name = "layPol"
        Me.layPol.Size = New System.Drawing.Size(40, 24)
        Me.layPol.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPol.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPol.TextSize = New System.Drawing.Size(4, 13)
        Me.layPol.TextToControlDistance = 2
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(118, 136)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(276, 136)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 75)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(424, 160)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 51)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(144, 0)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(253, 0)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPokladnicnyDokladCM
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPokladnicnyDokladCM"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditKomu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpOrg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVydajCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVydaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcProtiUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemDokladCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVydajDokladCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPredkont.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BcalcEditPolozka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCiastkaCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCiastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCiastkaDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditCislo As Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditXpcDruh As Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditPoznamka As Fw.Win.bMRUEditEx
    Friend WithEvents BLookUpEditXpcHS As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcProtiUcet As Fw.Win.bLookUpEditXpc
    Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents BCalcEditVydaj As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrijem As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVydajCM As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrijemCM As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrijemDokladCM As Fw.Win.bCalcEditBold
    Friend WithEvents BCalcEditVydajDokladCM As Fw.Win.bCalcEditBold
    Friend WithEvents UcPolozkyTlacitka1 As Fw.Win.ucPolozkyTlacitka
    Friend WithEvents BLookUpEditPredkont As Fw.Win.bLookUpEditXpc
    Friend WithEvents BSearchLookUpOrg As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditVS As Fw.Win.bTextEdit
    Friend WithEvents BTextEditKomu As Fw.Win.bMRUEditEx
    Friend WithEvents btnZrusitUhradu As Fw.Win.bSimpleButton
    Friend WithEvents btnZapisatUhradu As Fw.Win.bSimpleButton
    Friend WithEvents BButtonEditKurz As bButtonEditKurz
    Friend WithEvents BLookUpEditMena As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcZakazka As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblCiastkaCM As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem26 As Fw.Win.bLayoutControlItem
    Friend WithEvents lblCiastka As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem29 As Fw.Win.bLayoutControlItem
    Friend WithEvents lblCiastkaDoklad As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem27 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem31 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem30 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BcalcEditPolozka As Fw.Win.bCalcEdit
    Friend WithEvents layPol As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As Fw.Win.bEmptySpaceItem
End Class

Option Strict Off
Option Explicit On
Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditUkolovyListokRallevik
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUkolovyListokRallevik))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTimeSpanEditNCas = New ObneDor.Fw.Win.bTimeSpanEditN()
        Me.BCalcEditKoeficientOp = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOSC = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMnozstvo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNormoMinuty = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNormoEura = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditDataMatrix = New ObneDor.Fw.Win.bTextEdit()
        Me.BSpinEditPoradoveCislo = New ObneDor.Fw.Win.bSpinEdit()
        Me.BGridLookUpEditVyrobnyPrikaz = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BGridLookUpEditPracovnik = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditVyrobok = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditVykonovaNorma = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BGridLookUpEditOperacia = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemVyrobnyPrikaz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyrobok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem23 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem21 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPracovnik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVykonovaNorma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemOperacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPoradoveCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTimeSpanEditNCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKoeficientOp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNormoMinuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNormoEura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDataMatrix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditVyrobnyPrikaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPracovnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditVyrobok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditVykonovaNorma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditOperacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobnyPrikaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyrobok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPracovnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVykonovaNorma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOperacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoradoveCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 355)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(672, 44)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BTimeSpanEditNCas)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKoeficientOp)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditOSC)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditMnozstvo)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditNormoMinuty)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditNormoEura)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDataMatrix)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditPoradoveCislo)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditVyrobnyPrikaz)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditPracovnik)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditVyrobok)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditVykonovaNorma)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditOperacia)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "3"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-833, 352, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroup1
        Me.BLayoutControlMain.Size = New System.Drawing.Size(672, 331)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BTimeSpanEditNCas
        '
        Me.BTimeSpanEditNCas.EditValue = System.TimeSpan.Parse("00:00:00")
        Me.BTimeSpanEditNCas.EditValueHours = 0R
        Me.BTimeSpanEditNCas.EnterIndex = 0
        Me.BTimeSpanEditNCas.EnterStop = False
        Me.BTimeSpanEditNCas.HodnotaAutomatickyPamatat = False
        Me.BTimeSpanEditNCas.Location = New System.Drawing.Point(165, 142)
        Me.BTimeSpanEditNCas.MenuManager = Me.BarManagerEdit
        Me.BTimeSpanEditNCas.Name = "BTimeSpanEditNCas"
        Me.BTimeSpanEditNCas.NoUpAndDown = True
        Me.BTimeSpanEditNCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BTimeSpanEditNCas.ReadOnlyKeepNormalColors = True
        Me.BTimeSpanEditNCas.Size = New System.Drawing.Size(105, 20)
        Me.BTimeSpanEditNCas.StyleController = Me.BLayoutControlMain
        Me.BTimeSpanEditNCas.TabIndex = 41
        '
        'BCalcEditKoeficientOp
        '
        Me.BCalcEditKoeficientOp.EnterIndex = 0
        Me.BCalcEditKoeficientOp.EnterStop = False
        Me.BCalcEditKoeficientOp.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKoeficientOp.Location = New System.Drawing.Point(165, 118)
        Me.BCalcEditKoeficientOp.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKoeficientOp.Name = "BCalcEditKoeficientOp"
        Me.BCalcEditKoeficientOp.NemenitDisabledColor = False
        Me.BCalcEditKoeficientOp.NezobrazovatKalkulacku = True
        Me.BCalcEditKoeficientOp.NezobrazovatNulu = False
        Me.BCalcEditKoeficientOp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKoeficientOp.Size = New System.Drawing.Size(105, 20)
        Me.BCalcEditKoeficientOp.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKoeficientOp.TabIndex = 37
        Me.BCalcEditKoeficientOp.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOSC
        '
        Me.BCalcEditOSC.EnterIndex = 0
        Me.BCalcEditOSC.EnterStop = False
        Me.BCalcEditOSC.HodnotaAutomatickyPamatat = True
        Me.BCalcEditOSC.Location = New System.Drawing.Point(360, 46)
        Me.BCalcEditOSC.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOSC.Name = "BCalcEditOSC"
        Me.BCalcEditOSC.NemenitDisabledColor = False
        Me.BCalcEditOSC.NezobrazovatKalkulacku = True
        Me.BCalcEditOSC.NezobrazovatNulu = False
        Me.BCalcEditOSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditOSC.Size = New System.Drawing.Size(108, 20)
        Me.BCalcEditOSC.StyleController = Me.BLayoutControlMain
        Me.BCalcEditOSC.TabIndex = 36
        Me.BCalcEditOSC.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMnozstvo
        '
        Me.BCalcEditMnozstvo.EnterIndex = 0
        Me.BCalcEditMnozstvo.EnterStop = False
        Me.BCalcEditMnozstvo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMnozstvo.Location = New System.Drawing.Point(360, 118)
        Me.BCalcEditMnozstvo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMnozstvo.Name = "BCalcEditMnozstvo"
        Me.BCalcEditMnozstvo.NemenitDisabledColor = False
        Me.BCalcEditMnozstvo.NezobrazovatKalkulacku = True
        Me.BCalcEditMnozstvo.NezobrazovatNulu = False
        Me.BCalcEditMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMnozstvo.Size = New System.Drawing.Size(108, 20)
        Me.BCalcEditMnozstvo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditMnozstvo.TabIndex = 35
        Me.BCalcEditMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNormoMinuty
        '
        Me.BCalcEditNormoMinuty.EnterIndex = 0
        Me.BCalcEditNormoMinuty.EnterStop = False
        Me.BCalcEditNormoMinuty.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNormoMinuty.Location = New System.Drawing.Point(558, 118)
        Me.BCalcEditNormoMinuty.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNormoMinuty.Name = "BCalcEditNormoMinuty"
        Me.BCalcEditNormoMinuty.NemenitDisabledColor = False
        Me.BCalcEditNormoMinuty.NezobrazovatKalkulacku = True
        Me.BCalcEditNormoMinuty.NezobrazovatNulu = False
        Me.BCalcEditNormoMinuty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNormoMinuty.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditNormoMinuty.StyleController = Me.BLayoutControlMain
        Me.BCalcEditNormoMinuty.TabIndex = 34
        Me.BCalcEditNormoMinuty.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNormoEura
        '
        Me.BCalcEditNormoEura.EnterIndex = 0
        Me.BCalcEditNormoEura.EnterStop = False
        Me.BCalcEditNormoEura.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNormoEura.Location = New System.Drawing.Point(558, 94)
        Me.BCalcEditNormoEura.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNormoEura.Name = "BCalcEditNormoEura"
        Me.BCalcEditNormoEura.NemenitDisabledColor = False
        Me.BCalcEditNormoEura.NezobrazovatKalkulacku = True
        Me.BCalcEditNormoEura.NezobrazovatNulu = False
        Me.BCalcEditNormoEura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNormoEura.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditNormoEura.StyleController = Me.BLayoutControlMain
        Me.BCalcEditNormoEura.TabIndex = 33
        Me.BCalcEditNormoEura.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditDataMatrix
        '
        Me.BTextEditDataMatrix.EnterIndex = 0
        Me.BTextEditDataMatrix.EnterStop = False
        Me.BTextEditDataMatrix.HodnotaAutomatickyPamatat = False
        Me.BTextEditDataMatrix.Location = New System.Drawing.Point(88, 12)
        Me.BTextEditDataMatrix.MenuManager = Me.BarManagerEdit
        Me.BTextEditDataMatrix.Name = "BTextEditDataMatrix"
        Me.BTextEditDataMatrix.NoUpAndDown = True
        Me.BTextEditDataMatrix.ReadOnlyKeepNormalColors = True
        Me.BTextEditDataMatrix.Size = New System.Drawing.Size(572, 20)
        Me.BTextEditDataMatrix.StyleController = Me.BLayoutControlMain
        Me.BTextEditDataMatrix.TabIndex = 32
        '
        'BSpinEditPoradoveCislo
        '
        Me.BSpinEditPoradoveCislo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditPoradoveCislo.Location = New System.Drawing.Point(360, 94)
        Me.BSpinEditPoradoveCislo.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPoradoveCislo.Name = "BSpinEditPoradoveCislo"
        Me.BSpinEditPoradoveCislo.NoUpAndDown = True
        Me.BSpinEditPoradoveCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditPoradoveCislo.Size = New System.Drawing.Size(108, 20)
        Me.BSpinEditPoradoveCislo.StyleController = Me.BLayoutControlMain
        Me.BSpinEditPoradoveCislo.TabIndex = 31
        '
        'BGridLookUpEditVyrobnyPrikaz
        '
        Me.BGridLookUpEditVyrobnyPrikaz.EditValueObject = Nothing
        Me.BGridLookUpEditVyrobnyPrikaz.EnterIndex = 0
        Me.BGridLookUpEditVyrobnyPrikaz.EnterStop = False
        Me.BGridLookUpEditVyrobnyPrikaz.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditVyrobnyPrikaz.Location = New System.Drawing.Point(165, 70)
        Me.BGridLookUpEditVyrobnyPrikaz.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditVyrobnyPrikaz.Name = "BGridLookUpEditVyrobnyPrikaz"
        Me.BGridLookUpEditVyrobnyPrikaz.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditVyrobnyPrikaz.NoUpAndDown = True
        Me.BGridLookUpEditVyrobnyPrikaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditVyrobnyPrikaz.Properties.NullText = "-"
        Me.BGridLookUpEditVyrobnyPrikaz.Size = New System.Drawing.Size(105, 20)
        Me.BGridLookUpEditVyrobnyPrikaz.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditVyrobnyPrikaz.TabIndex = 25
        Me.BGridLookUpEditVyrobnyPrikaz.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditPracovnik
        '
        Me.BGridLookUpEditPracovnik.EditValueObject = Nothing
        Me.BGridLookUpEditPracovnik.EnterIndex = 20
        Me.BGridLookUpEditPracovnik.EnterMoveNextControl = True
        Me.BGridLookUpEditPracovnik.EnterStop = True
        Me.BGridLookUpEditPracovnik.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditPracovnik.Location = New System.Drawing.Point(558, 46)
        Me.BGridLookUpEditPracovnik.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditPracovnik.Name = "BGridLookUpEditPracovnik"
        Me.BGridLookUpEditPracovnik.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditPracovnik.NoUpAndDown = True
        Me.BGridLookUpEditPracovnik.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditPracovnik.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditPracovnik.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditPracovnik.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BGridLookUpEditPracovnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditPracovnik.Properties.NullText = "-"
        Me.BGridLookUpEditPracovnik.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BGridLookUpEditPracovnik.Size = New System.Drawing.Size(102, 20)
        Me.BGridLookUpEditPracovnik.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditPracovnik.TabIndex = 24
        Me.BGridLookUpEditPracovnik.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditVyrobok
        '
        Me.BGridLookUpEditVyrobok.EditValueObject = Nothing
        Me.BGridLookUpEditVyrobok.EnterIndex = 0
        Me.BGridLookUpEditVyrobok.EnterStop = False
        Me.BGridLookUpEditVyrobok.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditVyrobok.Location = New System.Drawing.Point(360, 70)
        Me.BGridLookUpEditVyrobok.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditVyrobok.Name = "BGridLookUpEditVyrobok"
        Me.BGridLookUpEditVyrobok.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditVyrobok.NoUpAndDown = False
        Me.BGridLookUpEditVyrobok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditVyrobok.Properties.NullText = "-"
        Me.BGridLookUpEditVyrobok.Properties.PopupView = Me.BGridLookUpEdit1View
        Me.BGridLookUpEditVyrobok.Size = New System.Drawing.Size(108, 20)
        Me.BGridLookUpEditVyrobok.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditVyrobok.TabIndex = 22
        Me.BGridLookUpEditVyrobok.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEdit1View
        '
        Me.BGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit1View.Name = "BGridLookUpEdit1View"
        Me.BGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditVykonovaNorma
        '
        Me.BGridLookUpEditVykonovaNorma.EditValue = "-"
        Me.BGridLookUpEditVykonovaNorma.EditValueObject = Nothing
        Me.BGridLookUpEditVykonovaNorma.EnterIndex = 0
        Me.BGridLookUpEditVykonovaNorma.EnterStop = False
        Me.BGridLookUpEditVykonovaNorma.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditVykonovaNorma.Location = New System.Drawing.Point(558, 70)
        Me.BGridLookUpEditVykonovaNorma.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditVykonovaNorma.Name = "BGridLookUpEditVykonovaNorma"
        Me.BGridLookUpEditVykonovaNorma.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditVykonovaNorma.NoUpAndDown = True
        Me.BGridLookUpEditVykonovaNorma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditVykonovaNorma.Properties.NullText = "-"
        Me.BGridLookUpEditVykonovaNorma.Size = New System.Drawing.Size(102, 20)
        Me.BGridLookUpEditVykonovaNorma.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditVykonovaNorma.TabIndex = 11
        Me.BGridLookUpEditVykonovaNorma.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 10
        Me.BDateEditDatum.EnterStop = True
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatum.Location = New System.Drawing.Point(165, 46)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(105, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum.TabIndex = 4
        '
        'BGridLookUpEditOperacia
        '
        Me.BGridLookUpEditOperacia.EditValue = "-"
        Me.BGridLookUpEditOperacia.EditValueObject = Nothing
        Me.BGridLookUpEditOperacia.EnterIndex = 0
        Me.BGridLookUpEditOperacia.EnterStop = False
        Me.BGridLookUpEditOperacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditOperacia.Location = New System.Drawing.Point(165, 94)
        Me.BGridLookUpEditOperacia.Name = "BGridLookUpEditOperacia"
        Me.BGridLookUpEditOperacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditOperacia.NoUpAndDown = True
        Me.BGridLookUpEditOperacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditOperacia.Properties.NullText = "-"
        Me.BGridLookUpEditOperacia.Size = New System.Drawing.Size(105, 20)
        Me.BGridLookUpEditOperacia.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditOperacia.TabIndex = 11
        Me.BGridLookUpEditOperacia.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDatum, Me.BEmptySpaceItem8, Me.BEmptySpaceItem1, Me.BLayoutControlItemVyrobnyPrikaz, Me.LayoutControlItemVyrobok, Me.BEmptySpaceItem23, Me.BEmptySpaceItem5, Me.BLayoutControlItem1, Me.BEmptySpaceItem21, Me.BEmptySpaceItem10, Me.LayoutControlItemPracovnik, Me.BLayoutControlItem4, Me.LayoutControlItemVykonovaNorma, Me.BEmptySpaceItem13, Me.BLayoutControlItem3, Me.BEmptySpaceItem4, Me.BEmptySpaceItem3, Me.BEmptySpaceItem11, Me.BEmptySpaceItem12, Me.LayoutControlItemOperacia, Me.BLayoutControlItemPoradoveCislo, Me.BLayoutControlItem2, Me.BLayoutControlItem5, Me.BLayoutControlItemMnozstvo, Me.BLayoutControlItem7})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(672, 331)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemDatum
        '
        Me.LayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.LayoutControlItemDatum.Location = New System.Drawing.Point(77, 34)
        Me.LayoutControlItemDatum.Name = "LayoutControlItemDatum"
        Me.LayoutControlItemDatum.Size = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemDatum.Text = "Dátum"
        Me.LayoutControlItemDatum.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem8
        '
        Me.BEmptySpaceItem8.AllowHotTrack = False
        Me.BEmptySpaceItem8.Location = New System.Drawing.Point(0, 179)
        Me.BEmptySpaceItem8.Name = "BEmptySpaceItem8"
        Me.BEmptySpaceItem8.Size = New System.Drawing.Size(652, 132)
        Me.BEmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(262, 34)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 145)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemVyrobnyPrikaz
        '
        Me.BLayoutControlItemVyrobnyPrikaz.Control = Me.BGridLookUpEditVyrobnyPrikaz
        Me.BLayoutControlItemVyrobnyPrikaz.Location = New System.Drawing.Point(77, 58)
        Me.BLayoutControlItemVyrobnyPrikaz.Name = "BLayoutControlItemVyrobnyPrikaz"
        Me.BLayoutControlItemVyrobnyPrikaz.Size = New System.Drawing.Size(185, 24)
        Me.BLayoutControlItemVyrobnyPrikaz.Text = "Výrobný príkaz"
        Me.BLayoutControlItemVyrobnyPrikaz.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItemVyrobok
        '
        Me.LayoutControlItemVyrobok.Control = Me.BGridLookUpEditVyrobok
        Me.LayoutControlItemVyrobok.Location = New System.Drawing.Point(272, 58)
        Me.LayoutControlItemVyrobok.Name = "LayoutControlItemVyrobok"
        Me.LayoutControlItemVyrobok.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItemVyrobok.Text = "Výrobok"
        Me.LayoutControlItemVyrobok.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem23
        '
        Me.BEmptySpaceItem23.AllowHotTrack = False
        Me.BEmptySpaceItem23.Location = New System.Drawing.Point(77, 154)
        Me.BEmptySpaceItem23.Name = "BEmptySpaceItem23"
        Me.BEmptySpaceItem23.Size = New System.Drawing.Size(185, 15)
        Me.BEmptySpaceItem23.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 34)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(77, 145)
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditDataMatrix
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(652, 24)
        Me.BLayoutControlItem1.Text = "Data matrix:"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem21
        '
        Me.BEmptySpaceItem21.AllowHotTrack = False
        Me.BEmptySpaceItem21.Location = New System.Drawing.Point(0, 24)
        Me.BEmptySpaceItem21.Name = "BEmptySpaceItem21"
        Me.BEmptySpaceItem21.Size = New System.Drawing.Size(652, 10)
        Me.BEmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem10
        '
        Me.BEmptySpaceItem10.AllowHotTrack = False
        Me.BEmptySpaceItem10.Location = New System.Drawing.Point(460, 34)
        Me.BEmptySpaceItem10.Name = "BEmptySpaceItem10"
        Me.BEmptySpaceItem10.Size = New System.Drawing.Size(10, 145)
        Me.BEmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPracovnik
        '
        Me.LayoutControlItemPracovnik.Control = Me.BGridLookUpEditPracovnik
        Me.LayoutControlItemPracovnik.Location = New System.Drawing.Point(470, 34)
        Me.LayoutControlItemPracovnik.Name = "LayoutControlItemPracovnik"
        Me.LayoutControlItemPracovnik.Size = New System.Drawing.Size(182, 24)
        Me.LayoutControlItemPracovnik.Text = "Pracovník"
        Me.LayoutControlItemPracovnik.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditOSC
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(272, 34)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(188, 24)
        Me.BLayoutControlItem4.Text = "OSČ"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItemVykonovaNorma
        '
        Me.LayoutControlItemVykonovaNorma.Control = Me.BGridLookUpEditVykonovaNorma
        Me.LayoutControlItemVykonovaNorma.Location = New System.Drawing.Point(470, 58)
        Me.LayoutControlItemVykonovaNorma.Name = "LayoutControlItemVykonovaNorma"
        Me.LayoutControlItemVykonovaNorma.Size = New System.Drawing.Size(182, 24)
        Me.LayoutControlItemVykonovaNorma.Text = "Výkon. Norma"
        Me.LayoutControlItemVykonovaNorma.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem13
        '
        Me.BEmptySpaceItem13.AllowHotTrack = False
        Me.BEmptySpaceItem13.Location = New System.Drawing.Point(470, 130)
        Me.BEmptySpaceItem13.Name = "BEmptySpaceItem13"
        Me.BEmptySpaceItem13.Size = New System.Drawing.Size(182, 34)
        Me.BEmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditNormoMinuty
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(470, 106)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(182, 24)
        Me.BLayoutControlItem3.Text = "Normo minúty"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(272, 130)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(188, 34)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(272, 164)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(188, 15)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem11
        '
        Me.BEmptySpaceItem11.AllowHotTrack = False
        Me.BEmptySpaceItem11.Location = New System.Drawing.Point(470, 164)
        Me.BEmptySpaceItem11.Name = "BEmptySpaceItem11"
        Me.BEmptySpaceItem11.Size = New System.Drawing.Size(182, 15)
        Me.BEmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem12
        '
        Me.BEmptySpaceItem12.AllowHotTrack = False
        Me.BEmptySpaceItem12.Location = New System.Drawing.Point(77, 169)
        Me.BEmptySpaceItem12.Name = "BEmptySpaceItem12"
        Me.BEmptySpaceItem12.Size = New System.Drawing.Size(185, 10)
        Me.BEmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemOperacia
        '
        Me.LayoutControlItemOperacia.Control = Me.BGridLookUpEditOperacia
        Me.LayoutControlItemOperacia.CustomizationFormText = "Operácia"
        Me.LayoutControlItemOperacia.Location = New System.Drawing.Point(77, 82)
        Me.LayoutControlItemOperacia.Name = "LayoutControlItemOperacia"
        Me.LayoutControlItemOperacia.Size = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemOperacia.Text = "Operácia"
        Me.LayoutControlItemOperacia.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItemPoradoveCislo
        '
        Me.BLayoutControlItemPoradoveCislo.Control = Me.BSpinEditPoradoveCislo
        Me.BLayoutControlItemPoradoveCislo.Location = New System.Drawing.Point(272, 82)
        Me.BLayoutControlItemPoradoveCislo.Name = "BLayoutControlItemPoradoveCislo"
        Me.BLayoutControlItemPoradoveCislo.Size = New System.Drawing.Size(188, 24)
        Me.BLayoutControlItemPoradoveCislo.Text = "P.č."
        Me.BLayoutControlItemPoradoveCislo.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditNormoEura
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(470, 82)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(182, 24)
        Me.BLayoutControlItem2.Text = "Normo eurá"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditKoeficientOp
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(77, 106)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(185, 24)
        Me.BLayoutControlItem5.Text = "Koeficient op."
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItemMnozstvo
        '
        Me.BLayoutControlItemMnozstvo.Control = Me.BCalcEditMnozstvo
        Me.BLayoutControlItemMnozstvo.Location = New System.Drawing.Point(272, 106)
        Me.BLayoutControlItemMnozstvo.Name = "BLayoutControlItemMnozstvo"
        Me.BLayoutControlItemMnozstvo.Size = New System.Drawing.Size(188, 24)
        Me.BLayoutControlItemMnozstvo.Text = "Množstvo"
        Me.BLayoutControlItemMnozstvo.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BTimeSpanEditNCas
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(77, 130)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(185, 24)
        Me.BLayoutControlItem7.Text = "Čas"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(714, 10)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.AllowHotTrack = False
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(0, 0)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(0, 0)
        Me.BEmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.AllowHotTrack = False
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(0, 0)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(0, 0)
        Me.BEmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem9
        '
        Me.BEmptySpaceItem9.AllowHotTrack = False
        Me.BEmptySpaceItem9.Location = New System.Drawing.Point(0, 0)
        Me.BEmptySpaceItem9.Name = "BEmptySpaceItem9"
        Me.BEmptySpaceItem9.Size = New System.Drawing.Size(0, 0)
        Me.BEmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditUkolovyListokRallevik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(672, 399)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditUkolovyListokRallevik"
        Me.Text = "Mzdový (úkolový) lístok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTimeSpanEditNCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKoeficientOp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNormoMinuty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNormoEura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDataMatrix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditVyrobnyPrikaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditPracovnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditVyrobok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditVykonovaNorma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditOperacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobnyPrikaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyrobok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPracovnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVykonovaNorma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOperacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoradoveCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditVykonovaNorma As ObneDor.Fw.Win.bGridLookUpEdit
    Friend WithEvents LayoutControlItemVykonovaNorma As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditVyrobok As ObneDor.Fw.Win.bGridLookUpEdit
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemVyrobok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditPracovnik As ObneDor.Fw.Win.bGridLookUpEdit
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPracovnik As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditVyrobnyPrikaz As ObneDor.Fw.Win.bGridLookUpEdit
    Friend WithEvents BLayoutControlItemVyrobnyPrikaz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditPoradoveCislo As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItemPoradoveCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDataMatrix As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditNormoMinuty As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNormoEura As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMnozstvo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemMnozstvo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem21 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem23 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditOSC As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem13 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditKoeficientOp As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTimeSpanEditNCas As ObneDor.Fw.Win.bTimeSpanEditN
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditOperacia As ObneDor.Fw.Win.bGridLookUpEdit
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemOperacia As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditUkolovyListokSkenovanieRallevik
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUkolovyListokSkenovanieRallevik))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditCisloPanelu = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditNevyzadovatCisloBoxu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditCisloBoxu = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditMnozstvo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOSC = New ObneDor.Fw.Win.bCalcEdit()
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
        Me.BTextEditSerioveCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem21 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemVyrobnyPrikaz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem26 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemPoradoveCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySerioveCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem24 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem25 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemOperacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem27 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem28 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPracovnik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem29 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVykonovaNorma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyrobok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layCisloBoxu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNevyzadovatCisloBoxu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCisloPanelu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem16 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem17 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem18 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem19 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem20 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BMemoEditPozn = New ObneDor.Fw.Win.bMemoEdit()
        Me.layPozn = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditCisloPanelu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNevyzadovatCisloBoxu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloBoxu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDataMatrix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditVyrobnyPrikaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPracovnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditVyrobok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditVykonovaNorma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditOperacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSerioveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobnyPrikaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoradoveCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySerioveCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOperacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPracovnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVykonovaNorma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyrobok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCisloBoxu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNevyzadovatCisloBoxu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCisloPanelu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPozn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPozn, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 481)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(594, 44)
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
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BMemoEditPozn)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCisloPanelu)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNevyzadovatCisloBoxu)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCisloBoxu)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditMnozstvo)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditOSC)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDataMatrix)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditPoradoveCislo)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditVyrobnyPrikaz)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditPracovnik)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditVyrobok)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditVykonovaNorma)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditOperacia)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditSerioveCislo)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "3"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-833, 352, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroup1
        Me.BLayoutControlMain.Size = New System.Drawing.Size(594, 457)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditCisloPanelu
        '
        Me.BTextEditCisloPanelu.EnterIndex = 0
        Me.BTextEditCisloPanelu.EnterStop = False
        Me.BTextEditCisloPanelu.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloPanelu.Location = New System.Drawing.Point(88, 282)
        Me.BTextEditCisloPanelu.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloPanelu.Name = "BTextEditCisloPanelu"
        Me.BTextEditCisloPanelu.NoUpAndDown = True
        Me.BTextEditCisloPanelu.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloPanelu.Size = New System.Drawing.Size(357, 20)
        Me.BTextEditCisloPanelu.StyleController = Me.BLayoutControlMain
        Me.BTextEditCisloPanelu.TabIndex = 40
        '
        'BCheckEditNevyzadovatCisloBoxu
        '
        Me.BCheckEditNevyzadovatCisloBoxu.EnterIndex = 0
        Me.BCheckEditNevyzadovatCisloBoxu.EnterStop = False
        Me.BCheckEditNevyzadovatCisloBoxu.HodnotaAutomatickyPamatat = True
        Me.BCheckEditNevyzadovatCisloBoxu.Location = New System.Drawing.Point(449, 258)
        Me.BCheckEditNevyzadovatCisloBoxu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNevyzadovatCisloBoxu.Name = "BCheckEditNevyzadovatCisloBoxu"
        Me.BCheckEditNevyzadovatCisloBoxu.Properties.Caption = "Nevyžadovať"
        Me.BCheckEditNevyzadovatCisloBoxu.Size = New System.Drawing.Size(133, 20)
        Me.BCheckEditNevyzadovatCisloBoxu.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNevyzadovatCisloBoxu.TabIndex = 39
        '
        'BTextEditCisloBoxu
        '
        Me.BTextEditCisloBoxu.EnterIndex = 0
        Me.BTextEditCisloBoxu.EnterStop = False
        Me.BTextEditCisloBoxu.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloBoxu.Location = New System.Drawing.Point(88, 258)
        Me.BTextEditCisloBoxu.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloBoxu.Name = "BTextEditCisloBoxu"
        Me.BTextEditCisloBoxu.NoUpAndDown = True
        Me.BTextEditCisloBoxu.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloBoxu.Size = New System.Drawing.Size(357, 20)
        Me.BTextEditCisloBoxu.StyleController = Me.BLayoutControlMain
        Me.BTextEditCisloBoxu.TabIndex = 38
        '
        'BCalcEditMnozstvo
        '
        Me.BCalcEditMnozstvo.EnterIndex = 0
        Me.BCalcEditMnozstvo.EnterStop = False
        Me.BCalcEditMnozstvo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMnozstvo.Location = New System.Drawing.Point(88, 166)
        Me.BCalcEditMnozstvo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMnozstvo.Name = "BCalcEditMnozstvo"
        Me.BCalcEditMnozstvo.NemenitDisabledColor = False
        Me.BCalcEditMnozstvo.NezobrazovatKalkulacku = True
        Me.BCalcEditMnozstvo.NezobrazovatNulu = False
        Me.BCalcEditMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMnozstvo.Size = New System.Drawing.Size(128, 20)
        Me.BCalcEditMnozstvo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditMnozstvo.TabIndex = 37
        Me.BCalcEditMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOSC
        '
        Me.BCalcEditOSC.EnterIndex = 0
        Me.BCalcEditOSC.EnterStop = False
        Me.BCalcEditOSC.HodnotaAutomatickyPamatat = True
        Me.BCalcEditOSC.Location = New System.Drawing.Point(88, 200)
        Me.BCalcEditOSC.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOSC.Name = "BCalcEditOSC"
        Me.BCalcEditOSC.NemenitDisabledColor = False
        Me.BCalcEditOSC.NezobrazovatKalkulacku = True
        Me.BCalcEditOSC.NezobrazovatNulu = False
        Me.BCalcEditOSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditOSC.Size = New System.Drawing.Size(128, 20)
        Me.BCalcEditOSC.StyleController = Me.BLayoutControlMain
        Me.BCalcEditOSC.TabIndex = 36
        Me.BCalcEditOSC.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BTextEditDataMatrix.Size = New System.Drawing.Size(357, 20)
        Me.BTextEditDataMatrix.StyleController = Me.BLayoutControlMain
        Me.BTextEditDataMatrix.TabIndex = 32
        '
        'BSpinEditPoradoveCislo
        '
        Me.BSpinEditPoradoveCislo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditPoradoveCislo.Location = New System.Drawing.Point(88, 142)
        Me.BSpinEditPoradoveCislo.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPoradoveCislo.Name = "BSpinEditPoradoveCislo"
        Me.BSpinEditPoradoveCislo.NoUpAndDown = True
        Me.BSpinEditPoradoveCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditPoradoveCislo.Size = New System.Drawing.Size(128, 20)
        Me.BSpinEditPoradoveCislo.StyleController = Me.BLayoutControlMain
        Me.BSpinEditPoradoveCislo.TabIndex = 31
        '
        'BGridLookUpEditVyrobnyPrikaz
        '
        Me.BGridLookUpEditVyrobnyPrikaz.EditValueObject = Nothing
        Me.BGridLookUpEditVyrobnyPrikaz.EnterIndex = 0
        Me.BGridLookUpEditVyrobnyPrikaz.EnterStop = False
        Me.BGridLookUpEditVyrobnyPrikaz.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditVyrobnyPrikaz.Location = New System.Drawing.Point(88, 46)
        Me.BGridLookUpEditVyrobnyPrikaz.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditVyrobnyPrikaz.Name = "BGridLookUpEditVyrobnyPrikaz"
        Me.BGridLookUpEditVyrobnyPrikaz.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditVyrobnyPrikaz.NoUpAndDown = True
        Me.BGridLookUpEditVyrobnyPrikaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditVyrobnyPrikaz.Properties.NullText = "-"
        Me.BGridLookUpEditVyrobnyPrikaz.Size = New System.Drawing.Size(128, 20)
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
        Me.BGridLookUpEditPracovnik.Location = New System.Drawing.Point(88, 224)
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
        Me.BGridLookUpEditPracovnik.Size = New System.Drawing.Size(128, 20)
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
        Me.BGridLookUpEditVyrobok.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditVyrobok.Location = New System.Drawing.Point(88, 70)
        Me.BGridLookUpEditVyrobok.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditVyrobok.Name = "BGridLookUpEditVyrobok"
        Me.BGridLookUpEditVyrobok.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditVyrobok.NoUpAndDown = False
        Me.BGridLookUpEditVyrobok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditVyrobok.Properties.NullText = "-"
        Me.BGridLookUpEditVyrobok.Properties.PopupView = Me.BGridLookUpEdit1View
        Me.BGridLookUpEditVyrobok.Size = New System.Drawing.Size(357, 20)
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
        Me.BGridLookUpEditVykonovaNorma.Location = New System.Drawing.Point(88, 118)
        Me.BGridLookUpEditVykonovaNorma.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditVykonovaNorma.Name = "BGridLookUpEditVykonovaNorma"
        Me.BGridLookUpEditVykonovaNorma.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditVykonovaNorma.NoUpAndDown = True
        Me.BGridLookUpEditVykonovaNorma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditVykonovaNorma.Properties.NullText = "-"
        Me.BGridLookUpEditVykonovaNorma.Size = New System.Drawing.Size(128, 20)
        Me.BGridLookUpEditVykonovaNorma.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditVykonovaNorma.TabIndex = 11
        Me.BGridLookUpEditVykonovaNorma.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 10
        Me.BDateEditDatum.EnterStop = True
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(88, 340)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(128, 20)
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
        Me.BGridLookUpEditOperacia.Location = New System.Drawing.Point(88, 94)
        Me.BGridLookUpEditOperacia.Name = "BGridLookUpEditOperacia"
        Me.BGridLookUpEditOperacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditOperacia.NoUpAndDown = True
        Me.BGridLookUpEditOperacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditOperacia.Properties.NullText = "-"
        Me.BGridLookUpEditOperacia.Size = New System.Drawing.Size(357, 20)
        Me.BGridLookUpEditOperacia.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditOperacia.TabIndex = 11
        Me.BGridLookUpEditOperacia.VypniTriBodkyTlacitka = False
        '
        'BTextEditSerioveCislo
        '
        Me.BTextEditSerioveCislo.EnterIndex = 0
        Me.BTextEditSerioveCislo.EnterStop = False
        Me.BTextEditSerioveCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditSerioveCislo.Location = New System.Drawing.Point(88, 306)
        Me.BTextEditSerioveCislo.Name = "BTextEditSerioveCislo"
        Me.BTextEditSerioveCislo.NoUpAndDown = True
        Me.BTextEditSerioveCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditSerioveCislo.Size = New System.Drawing.Size(357, 20)
        Me.BTextEditSerioveCislo.StyleController = Me.BLayoutControlMain
        Me.BTextEditSerioveCislo.TabIndex = 32
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BEmptySpaceItem21, Me.BLayoutControlItemVyrobnyPrikaz, Me.BEmptySpaceItem26, Me.BLayoutControlItemPoradoveCislo, Me.laySerioveCislo, Me.BEmptySpaceItem24, Me.BEmptySpaceItem25, Me.LayoutControlItemOperacia, Me.BEmptySpaceItem27, Me.BEmptySpaceItem28, Me.LayoutControlItemPracovnik, Me.BEmptySpaceItem29, Me.LayoutControlItemDatum, Me.BEmptySpaceItem5, Me.LayoutControlItemVykonovaNorma, Me.LayoutControlItemVyrobok, Me.BEmptySpaceItem1, Me.BEmptySpaceItem3, Me.BLayoutControlItem4, Me.layMnozstvo, Me.BEmptySpaceItem4, Me.layCisloBoxu, Me.layNevyzadovatCisloBoxu, Me.layCisloPanelu, Me.layPozn})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(594, 457)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditDataMatrix
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(437, 24)
        Me.BLayoutControlItem1.Text = "Data matrix:"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem21
        '
        Me.BEmptySpaceItem21.Location = New System.Drawing.Point(0, 24)
        Me.BEmptySpaceItem21.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem21.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem21.Name = "BEmptySpaceItem21"
        Me.BEmptySpaceItem21.Size = New System.Drawing.Size(574, 10)
        Me.BEmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemVyrobnyPrikaz
        '
        Me.BLayoutControlItemVyrobnyPrikaz.Control = Me.BGridLookUpEditVyrobnyPrikaz
        Me.BLayoutControlItemVyrobnyPrikaz.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItemVyrobnyPrikaz.Name = "BLayoutControlItemVyrobnyPrikaz"
        Me.BLayoutControlItemVyrobnyPrikaz.Size = New System.Drawing.Size(208, 24)
        Me.BLayoutControlItemVyrobnyPrikaz.Text = "Výrobný príkaz"
        Me.BLayoutControlItemVyrobnyPrikaz.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem26
        '
        Me.BEmptySpaceItem26.Location = New System.Drawing.Point(0, 400)
        Me.BEmptySpaceItem26.Name = "BEmptySpaceItem26"
        Me.BEmptySpaceItem26.Size = New System.Drawing.Size(574, 37)
        '
        'BLayoutControlItemPoradoveCislo
        '
        Me.BLayoutControlItemPoradoveCislo.Control = Me.BSpinEditPoradoveCislo
        Me.BLayoutControlItemPoradoveCislo.Location = New System.Drawing.Point(0, 130)
        Me.BLayoutControlItemPoradoveCislo.Name = "BLayoutControlItemPoradoveCislo"
        Me.BLayoutControlItemPoradoveCislo.Size = New System.Drawing.Size(208, 24)
        Me.BLayoutControlItemPoradoveCislo.Text = "P.č."
        Me.BLayoutControlItemPoradoveCislo.TextSize = New System.Drawing.Size(71, 13)
        '
        'laySerioveCislo
        '
        Me.laySerioveCislo.Control = Me.BTextEditSerioveCislo
        Me.laySerioveCislo.CustomizationFormText = "Sériové číslo"
        Me.laySerioveCislo.Location = New System.Drawing.Point(0, 294)
        Me.laySerioveCislo.Name = "laySerioveCislo"
        Me.laySerioveCislo.Size = New System.Drawing.Size(437, 24)
        Me.laySerioveCislo.Text = "Sériové číslo"
        Me.laySerioveCislo.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem24
        '
        Me.BEmptySpaceItem24.Location = New System.Drawing.Point(208, 34)
        Me.BEmptySpaceItem24.Name = "BEmptySpaceItem24"
        Me.BEmptySpaceItem24.Size = New System.Drawing.Size(366, 24)
        '
        'BEmptySpaceItem25
        '
        Me.BEmptySpaceItem25.Location = New System.Drawing.Point(208, 106)
        Me.BEmptySpaceItem25.Name = "BEmptySpaceItem25"
        Me.BEmptySpaceItem25.Size = New System.Drawing.Size(366, 140)
        '
        'LayoutControlItemOperacia
        '
        Me.LayoutControlItemOperacia.Control = Me.BGridLookUpEditOperacia
        Me.LayoutControlItemOperacia.CustomizationFormText = "Operácia"
        Me.LayoutControlItemOperacia.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItemOperacia.Name = "LayoutControlItemOperacia"
        Me.LayoutControlItemOperacia.Size = New System.Drawing.Size(437, 24)
        Me.LayoutControlItemOperacia.Text = "Operácia"
        Me.LayoutControlItemOperacia.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem27
        '
        Me.BEmptySpaceItem27.Location = New System.Drawing.Point(437, 58)
        Me.BEmptySpaceItem27.Name = "BEmptySpaceItem27"
        Me.BEmptySpaceItem27.Size = New System.Drawing.Size(137, 48)
        '
        'BEmptySpaceItem28
        '
        Me.BEmptySpaceItem28.Location = New System.Drawing.Point(0, 178)
        Me.BEmptySpaceItem28.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem28.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem28.Name = "BEmptySpaceItem28"
        Me.BEmptySpaceItem28.Size = New System.Drawing.Size(208, 10)
        Me.BEmptySpaceItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemPracovnik
        '
        Me.LayoutControlItemPracovnik.Control = Me.BGridLookUpEditPracovnik
        Me.LayoutControlItemPracovnik.Location = New System.Drawing.Point(0, 212)
        Me.LayoutControlItemPracovnik.Name = "LayoutControlItemPracovnik"
        Me.LayoutControlItemPracovnik.Size = New System.Drawing.Size(208, 24)
        Me.LayoutControlItemPracovnik.Text = "Pracovník"
        Me.LayoutControlItemPracovnik.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem29
        '
        Me.BEmptySpaceItem29.Location = New System.Drawing.Point(437, 270)
        Me.BEmptySpaceItem29.Name = "BEmptySpaceItem29"
        Me.BEmptySpaceItem29.Size = New System.Drawing.Size(137, 48)
        '
        'LayoutControlItemDatum
        '
        Me.LayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.LayoutControlItemDatum.Location = New System.Drawing.Point(0, 328)
        Me.LayoutControlItemDatum.Name = "LayoutControlItemDatum"
        Me.LayoutControlItemDatum.Size = New System.Drawing.Size(208, 24)
        Me.LayoutControlItemDatum.Text = "Dátum"
        Me.LayoutControlItemDatum.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(208, 318)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(366, 34)
        '
        'LayoutControlItemVykonovaNorma
        '
        Me.LayoutControlItemVykonovaNorma.Control = Me.BGridLookUpEditVykonovaNorma
        Me.LayoutControlItemVykonovaNorma.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItemVykonovaNorma.Name = "LayoutControlItemVykonovaNorma"
        Me.LayoutControlItemVykonovaNorma.Size = New System.Drawing.Size(208, 24)
        Me.LayoutControlItemVykonovaNorma.Text = "Výkon. Norma"
        Me.LayoutControlItemVykonovaNorma.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItemVyrobok
        '
        Me.LayoutControlItemVyrobok.Control = Me.BGridLookUpEditVyrobok
        Me.LayoutControlItemVyrobok.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItemVyrobok.Name = "LayoutControlItemVyrobok"
        Me.LayoutControlItemVyrobok.Size = New System.Drawing.Size(437, 24)
        Me.LayoutControlItemVyrobok.Text = "Výrobok"
        Me.LayoutControlItemVyrobok.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 236)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(208, 10)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 318)
        Me.BEmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(208, 10)
        Me.BEmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditOSC
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 188)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(208, 24)
        Me.BLayoutControlItem4.Text = "OSČ"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(71, 13)
        '
        'layMnozstvo
        '
        Me.layMnozstvo.Control = Me.BCalcEditMnozstvo
        Me.layMnozstvo.Location = New System.Drawing.Point(0, 154)
        Me.layMnozstvo.Name = "layMnozstvo"
        Me.layMnozstvo.Size = New System.Drawing.Size(208, 24)
        Me.layMnozstvo.Text = "Množstvo"
        Me.layMnozstvo.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(437, 0)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(137, 24)
        '
        'layCisloBoxu
        '
        Me.layCisloBoxu.Control = Me.BTextEditCisloBoxu
        Me.layCisloBoxu.Location = New System.Drawing.Point(0, 246)
        Me.layCisloBoxu.Name = "layCisloBoxu"
        Me.layCisloBoxu.Size = New System.Drawing.Size(437, 24)
        Me.layCisloBoxu.Text = "Číslo boxu"
        Me.layCisloBoxu.TextSize = New System.Drawing.Size(71, 13)
        '
        'layNevyzadovatCisloBoxu
        '
        Me.layNevyzadovatCisloBoxu.Control = Me.BCheckEditNevyzadovatCisloBoxu
        Me.layNevyzadovatCisloBoxu.Location = New System.Drawing.Point(437, 246)
        Me.layNevyzadovatCisloBoxu.Name = "layNevyzadovatCisloBoxu"
        Me.layNevyzadovatCisloBoxu.Size = New System.Drawing.Size(137, 24)
        Me.layNevyzadovatCisloBoxu.Text = "Nevyžadovať číslo boxu"
        Me.layNevyzadovatCisloBoxu.TextVisible = False
        '
        'layCisloPanelu
        '
        Me.layCisloPanelu.Control = Me.BTextEditCisloPanelu
        Me.layCisloPanelu.Location = New System.Drawing.Point(0, 270)
        Me.layCisloPanelu.Name = "layCisloPanelu"
        Me.layCisloPanelu.Size = New System.Drawing.Size(437, 24)
        Me.layCisloPanelu.Text = "Číslo panelu"
        Me.layCisloPanelu.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(714, 10)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(0, 0)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(0, 0)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        '
        'BEmptySpaceItem9
        '
        Me.BEmptySpaceItem9.Location = New System.Drawing.Point(0, 0)
        Me.BEmptySpaceItem9.Name = "BEmptySpaceItem9"
        '
        'BEmptySpaceItem14
        '
        Me.BEmptySpaceItem14.Location = New System.Drawing.Point(0, 170)
        Me.BEmptySpaceItem14.Name = "BEmptySpaceItem14"
        Me.BEmptySpaceItem14.Size = New System.Drawing.Size(652, 16)
        '
        'BEmptySpaceItem15
        '
        Me.BEmptySpaceItem15.Location = New System.Drawing.Point(474, 92)
        Me.BEmptySpaceItem15.Name = "BEmptySpaceItem15"
        Me.BEmptySpaceItem15.Size = New System.Drawing.Size(178, 10)
        '
        'BEmptySpaceItem16
        '
        Me.BEmptySpaceItem16.Location = New System.Drawing.Point(448, 34)
        Me.BEmptySpaceItem16.Name = "BEmptySpaceItem16"
        Me.BEmptySpaceItem16.Size = New System.Drawing.Size(204, 10)
        '
        'BEmptySpaceItem17
        '
        Me.BEmptySpaceItem17.Location = New System.Drawing.Point(265, 82)
        Me.BEmptySpaceItem17.Name = "BEmptySpaceItem17"
        Me.BEmptySpaceItem17.Size = New System.Drawing.Size(183, 20)
        '
        'BEmptySpaceItem18
        '
        Me.BEmptySpaceItem18.Location = New System.Drawing.Point(255, 126)
        Me.BEmptySpaceItem18.Name = "BEmptySpaceItem18"
        Me.BEmptySpaceItem18.Size = New System.Drawing.Size(397, 10)
        '
        'BEmptySpaceItem19
        '
        Me.BEmptySpaceItem19.Location = New System.Drawing.Point(255, 136)
        Me.BEmptySpaceItem19.Name = "BEmptySpaceItem19"
        Me.BEmptySpaceItem19.Size = New System.Drawing.Size(293, 10)
        '
        'BEmptySpaceItem20
        '
        Me.BEmptySpaceItem20.Location = New System.Drawing.Point(548, 136)
        Me.BEmptySpaceItem20.Name = "BEmptySpaceItem20"
        Me.BEmptySpaceItem20.Size = New System.Drawing.Size(104, 10)
        '
        'BMemoEditPozn
        '
        Me.BMemoEditPozn.Location = New System.Drawing.Point(88, 364)
        Me.BMemoEditPozn.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPozn.Name = "BMemoEditPozn"
        Me.BMemoEditPozn.NoUpAndDown = False
        Me.BMemoEditPozn.Size = New System.Drawing.Size(494, 44)
        Me.BMemoEditPozn.StyleController = Me.BLayoutControlMain
        Me.BMemoEditPozn.TabIndex = 41
        '
        'layPozn
        '
        Me.layPozn.Control = Me.BMemoEditPozn
        Me.layPozn.Location = New System.Drawing.Point(0, 352)
        Me.layPozn.Name = "layPozn"
        Me.layPozn.Size = New System.Drawing.Size(574, 48)
        Me.layPozn.Text = "Poznámka"
        Me.layPozn.TextSize = New System.Drawing.Size(71, 13)
        '
        'EditUkolovyListokSkenovanieRallevik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(594, 525)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditUkolovyListokSkenovanieRallevik"
        Me.Text = "Mzdový (úkolový) lístok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditCisloPanelu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNevyzadovatCisloBoxu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloBoxu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.BTextEditSerioveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobnyPrikaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoradoveCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySerioveCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOperacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPracovnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVykonovaNorma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyrobok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCisloBoxu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNevyzadovatCisloBoxu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCisloPanelu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPozn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPozn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemDatum As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditVykonovaNorma As Fw.Win.bGridLookUpEdit
    Friend WithEvents LayoutControlItemVykonovaNorma As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditVyrobok As Fw.Win.bGridLookUpEdit
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemVyrobok As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditPracovnik As Fw.Win.bGridLookUpEdit
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPracovnik As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditVyrobnyPrikaz As Fw.Win.bGridLookUpEdit
    Friend WithEvents BLayoutControlItemVyrobnyPrikaz As Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditPoradoveCislo As Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItemPoradoveCislo As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDataMatrix As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem9 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem21 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditOSC As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditOperacia As Fw.Win.bGridLookUpEdit
    Friend WithEvents LayoutControlItemOperacia As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSerioveCislo As Fw.Win.bTextEdit
    Friend WithEvents laySerioveCislo As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem14 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem15 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem16 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem17 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem19 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem18 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem20 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem26 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem24 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem27 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem25 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem28 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem29 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditMnozstvo As Fw.Win.bCalcEdit
    Friend WithEvents layMnozstvo As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditCisloBoxu As Fw.Win.bTextEdit
    Friend WithEvents layCisloBoxu As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNevyzadovatCisloBoxu As Fw.Win.bCheckEdit
    Friend WithEvents layNevyzadovatCisloBoxu As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloPanelu As Fw.Win.bTextEdit
    Friend WithEvents layCisloPanelu As Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditPozn As Fw.Win.bMemoEdit
    Friend WithEvents layPozn As Fw.Win.bLayoutControlItem
End Class
End Namespace

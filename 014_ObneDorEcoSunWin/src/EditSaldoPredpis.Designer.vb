Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSaldoPredpis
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSaldoPredpis))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditOrganizacia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditPredpisCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditMena = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditKurz = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPredpis = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditCudziaMena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextBankUcet = New ObneDor.Fw.Win.bTextEdit()
        Me.pBLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpEditZakazka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditAnUcet = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemAnUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPredpisCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKurz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPredpis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCudziaMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextBankUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAnUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemAnUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 279)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(614, 44)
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPredpisCM)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKurz)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPredpis)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCudziaMena)
        Me.BLayoutControl1.Controls.Add(Me.BTextBankUcet)
        Me.BLayoutControl1.Controls.Add(Me.pBLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAnUcet)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(703, 193, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(614, 248)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditOrganizacia
        '
        Me.BTextEditOrganizacia.EnterIndex = 0
        Me.BTextEditOrganizacia.EnterStop = False
        Me.BTextEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BTextEditOrganizacia.Location = New System.Drawing.Point(73, 36)
        Me.BTextEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BTextEditOrganizacia.Name = "BTextEditOrganizacia"
        Me.BTextEditOrganizacia.NoUpAndDown = True
        Me.BTextEditOrganizacia.Properties.ReadOnly = True
        Me.BTextEditOrganizacia.ReadOnlyKeepNormalColors = True
        Me.BTextEditOrganizacia.Size = New System.Drawing.Size(529, 20)
        Me.BTextEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BTextEditOrganizacia.TabIndex = 167
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoznamka.Location = New System.Drawing.Point(73, 156)
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.Size = New System.Drawing.Size(529, 20)
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        Me.BTextEditPoznamka.TabIndex = 10
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(73, 12)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.ReadOnly = True
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(123, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 11
        '
        'BCalcEditPredpisCM
        '
        Me.BCalcEditPredpisCM.EnterIndex = 0
        Me.BCalcEditPredpisCM.EnterStop = False
        Me.BCalcEditPredpisCM.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPredpisCM.Location = New System.Drawing.Point(379, 132)
        Me.BCalcEditPredpisCM.Name = "BCalcEditPredpisCM"
        Me.BCalcEditPredpisCM.NemenitDisabledColor = False
        Me.BCalcEditPredpisCM.NezobrazovatKalkulacku = True
        Me.BCalcEditPredpisCM.NezobrazovatNulu = False
        Me.BCalcEditPredpisCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPredpisCM.Properties.DisplayFormat.FormatString = "n5"
        Me.BCalcEditPredpisCM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPredpisCM.Properties.Mask.EditMask = "n5"
        Me.BCalcEditPredpisCM.Properties.ReadOnly = True
        Me.BCalcEditPredpisCM.Size = New System.Drawing.Size(223, 20)
        Me.BCalcEditPredpisCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredpisCM.TabIndex = 12
        Me.BCalcEditPredpisCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditMena
        '
        Me.BTextEditMena.EnterIndex = 0
        Me.BTextEditMena.EnterStop = False
        Me.BTextEditMena.HodnotaAutomatickyPamatat = False
        Me.BTextEditMena.Location = New System.Drawing.Point(532, 108)
        Me.BTextEditMena.Name = "BTextEditMena"
        Me.BTextEditMena.NoUpAndDown = True
        Me.BTextEditMena.Properties.ReadOnly = True
        Me.BTextEditMena.ReadOnlyKeepNormalColors = True
        Me.BTextEditMena.Size = New System.Drawing.Size(70, 20)
        Me.BTextEditMena.StyleController = Me.BLayoutControl1
        Me.BTextEditMena.TabIndex = 146
        '
        'BCalcEditKurz
        '
        Me.BCalcEditKurz.EnterIndex = 0
        Me.BCalcEditKurz.EnterStop = False
        Me.BCalcEditKurz.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKurz.Location = New System.Drawing.Point(379, 108)
        Me.BCalcEditKurz.Name = "BCalcEditKurz"
        Me.BCalcEditKurz.NemenitDisabledColor = False
        Me.BCalcEditKurz.NezobrazovatKalkulacku = True
        Me.BCalcEditKurz.NezobrazovatNulu = False
        Me.BCalcEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKurz.Properties.DisplayFormat.FormatString = "n5"
        Me.BCalcEditKurz.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditKurz.Properties.Mask.EditMask = "n5"
        Me.BCalcEditKurz.Properties.ReadOnly = True
        Me.BCalcEditKurz.Size = New System.Drawing.Size(78, 20)
        Me.BCalcEditKurz.StyleController = Me.BLayoutControl1
        Me.BCalcEditKurz.TabIndex = 12
        Me.BCalcEditKurz.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPredpis
        '
        Me.BCalcEditPredpis.EnterIndex = 0
        Me.BCalcEditPredpis.EnterStop = False
        Me.BCalcEditPredpis.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPredpis.Location = New System.Drawing.Point(73, 132)
        Me.BCalcEditPredpis.Name = "BCalcEditPredpis"
        Me.BCalcEditPredpis.NemenitDisabledColor = False
        Me.BCalcEditPredpis.NezobrazovatKalkulacku = True
        Me.BCalcEditPredpis.NezobrazovatNulu = False
        Me.BCalcEditPredpis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPredpis.Properties.DisplayFormat.FormatString = "c2"
        Me.BCalcEditPredpis.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPredpis.Properties.Mask.EditMask = "c2"
        Me.BCalcEditPredpis.Properties.ReadOnly = True
        Me.BCalcEditPredpis.Size = New System.Drawing.Size(231, 20)
        Me.BCalcEditPredpis.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredpis.TabIndex = 12
        Me.BCalcEditPredpis.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditCudziaMena
        '
        Me.BCheckEditCudziaMena.EnterIndex = 0
        Me.BCheckEditCudziaMena.EnterStop = False
        Me.BCheckEditCudziaMena.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCudziaMena.Location = New System.Drawing.Point(471, 12)
        Me.BCheckEditCudziaMena.Name = "BCheckEditCudziaMena"
        Me.BCheckEditCudziaMena.Properties.Caption = "Cudzia mena"
        Me.BCheckEditCudziaMena.Properties.ReadOnly = True
        Me.BCheckEditCudziaMena.Size = New System.Drawing.Size(131, 19)
        Me.BCheckEditCudziaMena.StyleController = Me.BLayoutControl1
        Me.BCheckEditCudziaMena.TabIndex = 145
        Me.BCheckEditCudziaMena.TabStop = False
        '
        'BTextBankUcet
        '
        Me.BTextBankUcet.EnterIndex = 0
        Me.BTextBankUcet.EnterStop = False
        Me.BTextBankUcet.HodnotaAutomatickyPamatat = False
        Me.BTextBankUcet.Location = New System.Drawing.Point(73, 60)
        Me.BTextBankUcet.Name = "BTextBankUcet"
        Me.BTextBankUcet.NoUpAndDown = True
        Me.BTextBankUcet.Properties.ReadOnly = True
        Me.BTextBankUcet.ReadOnlyKeepNormalColors = True
        Me.BTextBankUcet.Size = New System.Drawing.Size(231, 20)
        Me.BTextBankUcet.StyleController = Me.BLayoutControl1
        Me.BTextBankUcet.TabIndex = 165
        '
        'pBLookUpEditXpcHS
        '
        Me.pBLookUpEditXpcHS.DajLenPrezeranie = False
        Me.pBLookUpEditXpcHS.EditValueObject = Nothing
        Me.pBLookUpEditXpcHS.EnterIndex = 0
        Me.pBLookUpEditXpcHS.EnterMoveNextControl = True
        Me.pBLookUpEditXpcHS.EnterStop = False
        Me.pBLookUpEditXpcHS.HodnotaAutomatickyPamatat = True
        Me.pBLookUpEditXpcHS.Location = New System.Drawing.Point(73, 84)
        Me.pBLookUpEditXpcHS.Name = "pBLookUpEditXpcHS"
        Me.pBLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.pBLookUpEditXpcHS.NoUpAndDown = True
        Me.pBLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.pBLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.pBLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.pBLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pBLookUpEditXpcHS.Properties.NullText = "-"
        Me.pBLookUpEditXpcHS.Properties.ReadOnly = True
        Me.pBLookUpEditXpcHS.Size = New System.Drawing.Size(231, 20)
        Me.pBLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.pBLookUpEditXpcHS.TabIndex = 142
        Me.pBLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditZakazka
        '
        Me.BSearchLookUpEditZakazka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZakazka.DajLenPrezeranie = False
        Me.BSearchLookUpEditZakazka.DetailMember = Nothing
        Me.BSearchLookUpEditZakazka.EditValueObject = Nothing
        Me.BSearchLookUpEditZakazka.EnterIndex = 0
        Me.BSearchLookUpEditZakazka.EnterMoveNextControl = True
        Me.BSearchLookUpEditZakazka.EnterStop = False
        Me.BSearchLookUpEditZakazka.Funkcie = Nothing
        Me.BSearchLookUpEditZakazka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditZakazka.LinqIFSource = Nothing
        Me.BSearchLookUpEditZakazka.Location = New System.Drawing.Point(379, 84)
        Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
        Me.BSearchLookUpEditZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditZakazka.OknoZVonka = False
        Me.BSearchLookUpEditZakazka.ParentObject = Nothing
        Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditZakazka.Properties.NullText = "-"
        Me.BSearchLookUpEditZakazka.Properties.ReadOnly = True
        Me.BSearchLookUpEditZakazka.Properties.View = Me.GridView1
        Me.BSearchLookUpEditZakazka.Size = New System.Drawing.Size(223, 20)
        Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZakazka.TabIndex = 142
        Me.BSearchLookUpEditZakazka.View = Nothing
        Me.BSearchLookUpEditZakazka.VypniEditTlacitka = True
        Me.BSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZakazka.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BTextEditAnUcet
        '
        Me.BTextEditAnUcet.EnterIndex = 0
        Me.BTextEditAnUcet.EnterStop = False
        Me.BTextEditAnUcet.HodnotaAutomatickyPamatat = False
        Me.BTextEditAnUcet.Location = New System.Drawing.Point(379, 60)
        Me.BTextEditAnUcet.Name = "BTextEditAnUcet"
        Me.BTextEditAnUcet.NoUpAndDown = True
        Me.BTextEditAnUcet.Properties.ReadOnly = True
        Me.BTextEditAnUcet.ReadOnlyKeepNormalColors = True
        Me.BTextEditAnUcet.Size = New System.Drawing.Size(223, 20)
        Me.BTextEditAnUcet.StyleController = Me.BLayoutControl1
        Me.BTextEditAnUcet.TabIndex = 166
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem15, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem16, Me.LayoutControlItemAnUcet, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.LayoutControlItemOrganizacia, Me.EmptySpaceItem2, Me.EmptySpaceItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(614, 248)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatum
        Me.LayoutControlItem1.CustomizationFormText = "Dátum"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem1.Text = "Dátum"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(188, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(271, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditCudziaMena
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(459, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(135, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditKurz
        Me.LayoutControlItem10.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(306, 96)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(143, 24)
        Me.LayoutControlItem10.Text = "Kurz"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditMena
        Me.LayoutControlItem15.CustomizationFormText = "Mena"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(459, 96)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(135, 24)
        Me.LayoutControlItem15.Text = "Mena"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditPredpis
        Me.LayoutControlItem4.CustomizationFormText = "Úhrada"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(296, 24)
        Me.LayoutControlItem4.Text = "Predpis"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditPredpisCM
        Me.LayoutControlItem6.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(306, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(288, 24)
        Me.LayoutControlItem6.Text = "Predpis CM"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextBankUcet
        Me.LayoutControlItem5.CustomizationFormText = "Bank.účet"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(296, 24)
        Me.LayoutControlItem5.Text = "Bank.účet"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.pBLookUpEditXpcHS
        Me.LayoutControlItem7.CustomizationFormText = "HS"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(296, 24)
        Me.LayoutControlItem7.Text = "HS"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSearchLookUpEditZakazka
        Me.LayoutControlItem16.CustomizationFormText = "Zákazka"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(306, 72)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(288, 24)
        Me.LayoutControlItem16.Text = "Zákazka"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItemAnUcet
        '
        Me.LayoutControlItemAnUcet.Control = Me.BTextEditAnUcet
        Me.LayoutControlItemAnUcet.CustomizationFormText = "An.účet"
        Me.LayoutControlItemAnUcet.Location = New System.Drawing.Point(306, 48)
        Me.LayoutControlItemAnUcet.Name = "LayoutControlItemAnUcet"
        Me.LayoutControlItemAnUcet.Size = New System.Drawing.Size(288, 24)
        Me.LayoutControlItemAnUcet.Text = "An.účet"
        Me.LayoutControlItemAnUcet.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditPoznamka
        Me.LayoutControlItem3.CustomizationFormText = "Poznamka"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(594, 24)
        Me.LayoutControlItem3.Text = "Poznámka"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(296, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 168)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(594, 60)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemOrganizacia
        '
        Me.LayoutControlItemOrganizacia.Control = Me.BTextEditOrganizacia
        Me.LayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemOrganizacia.Name = "LayoutControlItemOrganizacia"
        Me.LayoutControlItemOrganizacia.Size = New System.Drawing.Size(594, 24)
        Me.LayoutControlItemOrganizacia.Text = "Organizácia"
        Me.LayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(296, 48)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(449, 96)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditSaldoPredpis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(614, 323)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSaldoPredpis"
        Me.Text = "Saldo predpis"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPredpisCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPredpis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCudziaMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextBankUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAnUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemAnUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditPoznamka As bTextEdit
    Friend WithEvents BDateEditDatum As bDateEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BCalcEditPredpisCM As bCalcEdit
    Friend WithEvents BTextEditMena As bTextEdit
    Friend WithEvents BCalcEditKurz As bCalcEdit
    Friend WithEvents BCalcEditPredpis As bCalcEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BCheckEditCudziaMena As bCheckEdit
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents BTextBankUcet As bTextEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents pBLookUpEditXpcHS As bLookUpEditXpc
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BSearchLookUpEditZakazka As bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BTextEditAnUcet As bTextEdit
    Friend WithEvents LayoutControlItemAnUcet As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents BTextEditOrganizacia As bTextEdit
    Friend WithEvents LayoutControlItemOrganizacia As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
End Class

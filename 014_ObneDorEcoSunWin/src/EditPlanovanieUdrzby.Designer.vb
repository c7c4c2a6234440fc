Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPlanovanieUdrzby
    Inherits _frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPlanovanieUdrzby))
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckedComboBoxDalsiVykon = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckEditDokoncene = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditZariadenie = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditST = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPT = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoVykonal = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BMemoEditPopisUdrzby = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditTermin = New ObneDor.Fw.Win.bDateEdit()
        Me.BMemoEditPopisPlanu = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditZadanie = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditPlanZadanie = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditH1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditTag = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpKat1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemH1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlTag = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlKat1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemOrg = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupZadaniePlanovania = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemZadanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTxtZadanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPopisPlan = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTermin = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemZariadenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemUdrzba = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroupDokoncene = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPopisDokon = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVykonal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BCheckEditNesplnenePrekazka = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckedComboBoxDalsiVykon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDokoncene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditST.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVykonal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopisUdrzby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTermin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTermin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopisPlanu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZadanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPlanZadanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditH1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlTag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupZadaniePlanovania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZadanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTxtZadanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopisPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTermin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZariadenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemUdrzba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupDokoncene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopisDokon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVykonal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNesplnenePrekazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 423)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(617, 44)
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
        Me.BLayoutControl1.BackColor = System.Drawing.Color.White
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNesplnenePrekazka)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxDalsiVykon)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDokoncene)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditST)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPT)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVykonal)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisUdrzby)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTermin)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisPlanu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZadanie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditPlanZadanie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditH1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTag)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditStav)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.LayoutControlItemH1, Me.LayoutControlTag, Me.LayoutControlItem18, Me.LayoutControlKat1, Me.LayoutControlItemOrg})
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1151, 115, 250, 460))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(617, 399)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckedComboBoxDalsiVykon
        '
        Me.BCheckedComboBoxDalsiVykon.EnterMoveNextControl = True
        Me.BCheckedComboBoxDalsiVykon.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxDalsiVykon.Location = New System.Drawing.Point(109, 360)
        Me.BCheckedComboBoxDalsiVykon.Name = "BCheckedComboBoxDalsiVykon"
        Me.BCheckedComboBoxDalsiVykon.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxDalsiVykon.NoUpAndDown = False
        Me.BCheckedComboBoxDalsiVykon.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxDalsiVykon.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxDalsiVykon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxDalsiVykon.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxDalsiVykon.Size = New System.Drawing.Size(646, 20)
        Me.BCheckedComboBoxDalsiVykon.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxDalsiVykon.TabIndex = 186
        '
        'BCheckEditDokoncene
        '
        Me.BCheckEditDokoncene.EnterIndex = 0
        Me.BCheckEditDokoncene.EnterStop = False
        Me.BCheckEditDokoncene.HodnotaAutomatickyPamatat = False
        Me.BCheckEditDokoncene.Location = New System.Drawing.Point(12, 167)
        Me.BCheckEditDokoncene.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDokoncene.Name = "BCheckEditDokoncene"
        Me.BCheckEditDokoncene.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BCheckEditDokoncene.Properties.Appearance.Options.UseFont = True
        Me.BCheckEditDokoncene.Properties.Caption = "Dokončenie naplánovanej údržby"
        Me.BCheckEditDokoncene.Size = New System.Drawing.Size(593, 20)
        Me.BCheckEditDokoncene.StyleController = Me.BLayoutControl1
        Me.BCheckEditDokoncene.TabIndex = 11
        '
        'BSearchLookUpEditZariadenie
        '
        Me.BSearchLookUpEditZariadenie.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZariadenie.DajLenPrezeranie = False
        Me.BSearchLookUpEditZariadenie.DetailMember = Nothing
        Me.BSearchLookUpEditZariadenie.EditValueObject = Nothing
        Me.BSearchLookUpEditZariadenie.EnterIndex = 0
        Me.BSearchLookUpEditZariadenie.EnterMoveNextControl = True
        Me.BSearchLookUpEditZariadenie.EnterStop = False
        Me.BSearchLookUpEditZariadenie.Funkcie = Nothing
        Me.BSearchLookUpEditZariadenie.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditZariadenie.LinqIFSource = Nothing
        Me.BSearchLookUpEditZariadenie.Location = New System.Drawing.Point(77, 12)
        Me.BSearchLookUpEditZariadenie.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZariadenie.Name = "BSearchLookUpEditZariadenie"
        Me.BSearchLookUpEditZariadenie.NoUpAndDown = True
        Me.BSearchLookUpEditZariadenie.OknoZVonka = False
        Me.BSearchLookUpEditZariadenie.ParentObject = Nothing
        Me.BSearchLookUpEditZariadenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZariadenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZariadenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditZariadenie.Properties.NullText = "-"
        Me.BSearchLookUpEditZariadenie.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditZariadenie.Size = New System.Drawing.Size(312, 20)
        Me.BSearchLookUpEditZariadenie.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZariadenie.TabIndex = 19
        Me.BSearchLookUpEditZariadenie.View = Nothing
        Me.BSearchLookUpEditZariadenie.VypniEditTlacitka = False
        Me.BSearchLookUpEditZariadenie.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZariadenie.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditST
        '
        Me.BCalcEditST.EnterIndex = 0
        Me.BCalcEditST.EnterStop = False
        Me.BCalcEditST.HodnotaAutomatickyPamatat = False
        Me.BCalcEditST.Location = New System.Drawing.Point(327, 367)
        Me.BCalcEditST.MenuManager = Me.BarManagerEdit
        Me.BCalcEditST.Name = "BCalcEditST"
        Me.BCalcEditST.NemenitDisabledColor = False
        Me.BCalcEditST.NezobrazovatKalkulacku = True
        Me.BCalcEditST.NezobrazovatNulu = False
        Me.BCalcEditST.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditST.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditST.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditST.Properties.DisplayFormat.FormatString = "{0:0.# \h;0.# \h;0 \h}"
        Me.BCalcEditST.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditST.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditST.Properties.NullText = "0"
        Me.BCalcEditST.Properties.Precision = 1
        Me.BCalcEditST.Size = New System.Drawing.Size(55, 20)
        Me.BCalcEditST.StyleController = Me.BLayoutControl1
        Me.BCalcEditST.TabIndex = 16
        Me.BCalcEditST.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPT
        '
        Me.BCalcEditPT.EnterIndex = 0
        Me.BCalcEditPT.EnterStop = False
        Me.BCalcEditPT.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPT.Location = New System.Drawing.Point(339, 133)
        Me.BCalcEditPT.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPT.Name = "BCalcEditPT"
        Me.BCalcEditPT.NemenitDisabledColor = False
        Me.BCalcEditPT.NezobrazovatKalkulacku = True
        Me.BCalcEditPT.NezobrazovatNulu = False
        Me.BCalcEditPT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditPT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditPT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditPT.Properties.DisplayFormat.FormatString = "{0:0.# \h;0.# \h;0 \h}"
        Me.BCalcEditPT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPT.Properties.NullText = "0"
        Me.BCalcEditPT.Properties.Precision = 1
        Me.BCalcEditPT.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditPT.StyleController = Me.BLayoutControl1
        Me.BCalcEditPT.TabIndex = 15
        Me.BCalcEditPT.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoVykonal
        '
        Me.BLookUpEditXnoVykonal.DajLenPrezeranie = False
        Me.BLookUpEditXnoVykonal.DetailMember = Nothing
        Me.BLookUpEditXnoVykonal.EditValueObject = Nothing
        Me.BLookUpEditXnoVykonal.EnterIndex = 0
        Me.BLookUpEditXnoVykonal.EnterStop = False
        Me.BLookUpEditXnoVykonal.Funkcie = Nothing
        Me.BLookUpEditXnoVykonal.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoVykonal.Location = New System.Drawing.Point(461, 367)
        Me.BLookUpEditXnoVykonal.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVykonal.Name = "BLookUpEditXnoVykonal"
        Me.BLookUpEditXnoVykonal.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVykonal.NoUpAndDown = True
        Me.BLookUpEditXnoVykonal.ParentObject = Nothing
        Me.BLookUpEditXnoVykonal.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoVykonal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoVykonal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoVykonal.Properties.NullText = "-"
        Me.BLookUpEditXnoVykonal.Size = New System.Drawing.Size(144, 20)
        Me.BLookUpEditXnoVykonal.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVykonal.TabIndex = 14
        Me.BLookUpEditXnoVykonal.VypniEditTlacitka = False
        Me.BLookUpEditXnoVykonal.VypniGridTlacitko = False
        Me.BLookUpEditXnoVykonal.VypniNovy = False
        Me.BLookUpEditXnoVykonal.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(77, 367)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(150, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 13
        '
        'BMemoEditPopisUdrzby
        '
        Me.BMemoEditPopisUdrzby.Location = New System.Drawing.Point(77, 191)
        Me.BMemoEditPopisUdrzby.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisUdrzby.MinimumSize = New System.Drawing.Size(0, 25)
        Me.BMemoEditPopisUdrzby.Name = "BMemoEditPopisUdrzby"
        Me.BMemoEditPopisUdrzby.NoUpAndDown = False
        Me.BMemoEditPopisUdrzby.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BMemoEditPopisUdrzby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BMemoEditPopisUdrzby.Size = New System.Drawing.Size(528, 172)
        Me.BMemoEditPopisUdrzby.StyleController = Me.BLayoutControl1
        Me.BMemoEditPopisUdrzby.TabIndex = 12
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterIndex = 0
        Me.BLookUpEditXnoZodpovedny.EnterStop = False
        Me.BLookUpEditXnoZodpovedny.Funkcie = Nothing
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoZodpovedny.Location = New System.Drawing.Point(468, 133)
        Me.BLookUpEditXnoZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = "-"
        Me.BLookUpEditXnoZodpovedny.Size = New System.Drawing.Size(137, 20)
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovedny.TabIndex = 10
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = False
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovedny.VypniNovy = False
        Me.BLookUpEditXnoZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BDateEditTermin
        '
        Me.BDateEditTermin.EditValue = Nothing
        Me.BDateEditTermin.EnterIndex = 0
        Me.BDateEditTermin.EnterStop = False
        Me.BDateEditTermin.HodnotaAutomatickyPamatat = False
        Me.BDateEditTermin.Location = New System.Drawing.Point(77, 133)
        Me.BDateEditTermin.MenuManager = Me.BarManagerEdit
        Me.BDateEditTermin.Name = "BDateEditTermin"
        Me.BDateEditTermin.NoUpAndDown = True
        Me.BDateEditTermin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditTermin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditTermin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditTermin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditTermin.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditTermin.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTermin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTermin.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditTermin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditTermin.Properties.ShowWeekNumbers = True
        Me.BDateEditTermin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditTermin.Size = New System.Drawing.Size(149, 20)
        Me.BDateEditTermin.StyleController = Me.BLayoutControl1
        Me.BDateEditTermin.TabIndex = 9
        '
        'BMemoEditPopisPlanu
        '
        Me.BMemoEditPopisPlanu.Location = New System.Drawing.Point(77, 87)
        Me.BMemoEditPopisPlanu.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisPlanu.MinimumSize = New System.Drawing.Size(0, 25)
        Me.BMemoEditPopisPlanu.Name = "BMemoEditPopisPlanu"
        Me.BMemoEditPopisPlanu.NoUpAndDown = False
        Me.BMemoEditPopisPlanu.Size = New System.Drawing.Size(528, 42)
        Me.BMemoEditPopisPlanu.StyleController = Me.BLayoutControl1
        Me.BMemoEditPopisPlanu.TabIndex = 8
        '
        'BTextEditZadanie
        '
        Me.BTextEditZadanie.EnterIndex = 0
        Me.BTextEditZadanie.EnterStop = False
        Me.BTextEditZadanie.HodnotaAutomatickyPamatat = False
        Me.BTextEditZadanie.Location = New System.Drawing.Point(277, 63)
        Me.BTextEditZadanie.MenuManager = Me.BarManagerEdit
        Me.BTextEditZadanie.Name = "BTextEditZadanie"
        Me.BTextEditZadanie.NoUpAndDown = True
        Me.BTextEditZadanie.ReadOnlyKeepNormalColors = True
        Me.BTextEditZadanie.Size = New System.Drawing.Size(328, 20)
        Me.BTextEditZadanie.StyleController = Me.BLayoutControl1
        Me.BTextEditZadanie.TabIndex = 7
        '
        'BGridLookUpEditPlanZadanie
        '
        Me.BGridLookUpEditPlanZadanie.DetailMember = Nothing
        Me.BGridLookUpEditPlanZadanie.EditValueObject = Nothing
        Me.BGridLookUpEditPlanZadanie.EnterIndex = 0
        Me.BGridLookUpEditPlanZadanie.EnterStop = False
        Me.BGridLookUpEditPlanZadanie.Funkcie = Nothing
        Me.BGridLookUpEditPlanZadanie.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditPlanZadanie.Location = New System.Drawing.Point(77, 63)
        Me.BGridLookUpEditPlanZadanie.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditPlanZadanie.Name = "BGridLookUpEditPlanZadanie"
        Me.BGridLookUpEditPlanZadanie.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditPlanZadanie.NoUpAndDown = False
        Me.BGridLookUpEditPlanZadanie.ParentObject = Nothing
        Me.BGridLookUpEditPlanZadanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditPlanZadanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditPlanZadanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditPlanZadanie.Properties.NullText = "-"
        Me.BGridLookUpEditPlanZadanie.Properties.PopupView = Me.BGridLookUpEdit1View
        Me.BGridLookUpEditPlanZadanie.Size = New System.Drawing.Size(196, 20)
        Me.BGridLookUpEditPlanZadanie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditPlanZadanie.TabIndex = 6
        Me.BGridLookUpEditPlanZadanie.VypniEditTlacitka = False
        Me.BGridLookUpEditPlanZadanie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditPlanZadanie.ZapniPictureButtons = False
        '
        'BGridLookUpEdit1View
        '
        Me.BGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit1View.Name = "BGridLookUpEdit1View"
        Me.BGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditH1
        '
        Me.BTextEditH1.EnterIndex = 0
        Me.BTextEditH1.EnterStop = False
        Me.BTextEditH1.HodnotaAutomatickyPamatat = False
        Me.BTextEditH1.Location = New System.Drawing.Point(77, 336)
        Me.BTextEditH1.Name = "BTextEditH1"
        Me.BTextEditH1.NemenitDisabledColor = False
        Me.BTextEditH1.NezobrazovatKalkulacku = True
        Me.BTextEditH1.NezobrazovatNulu = False
        Me.BTextEditH1.Size = New System.Drawing.Size(528, 20)
        Me.BTextEditH1.StyleController = Me.BLayoutControl1
        Me.BTextEditH1.TabIndex = 127
        Me.BTextEditH1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditTag
        '
        Me.BTextEditTag.EnterIndex = 0
        Me.BTextEditTag.EnterMoveNextControl = True
        Me.BTextEditTag.EnterStop = False
        Me.BTextEditTag.HodnotaAutomatickyPamatat = False
        Me.BTextEditTag.Location = New System.Drawing.Point(77, 360)
        Me.BTextEditTag.Name = "BTextEditTag"
        Me.BTextEditTag.NoUpAndDown = True
        Me.BTextEditTag.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTag.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTag.ReadOnlyKeepNormalColors = True
        Me.BTextEditTag.Size = New System.Drawing.Size(528, 20)
        Me.BTextEditTag.StyleController = Me.BLayoutControl1
        Me.BTextEditTag.TabIndex = 40
        '
        'BSearchLookUpEditOrganizacia
        '
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = 0
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrganizacia.EnterStop = False
        Me.BSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditOrganizacia.LinqIFSource = Nothing
        Me.BSearchLookUpEditOrganizacia.Location = New System.Drawing.Point(77, 367)
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditOrganizacia.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = "-"
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.BSearchLookUpEditLinq1View1
        Me.BSearchLookUpEditOrganizacia.Size = New System.Drawing.Size(528, 20)
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.TabIndex = 16
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View1
        '
        Me.BSearchLookUpEditLinq1View1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View1.Name = "BSearchLookUpEditLinq1View1"
        Me.BSearchLookUpEditLinq1View1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View1.OptionsView.ShowGroupPanel = False
        '
        'BLookUpKat1
        '
        Me.BLookUpKat1.DajLenPrezeranie = False
        Me.BLookUpKat1.EditValueObject = Nothing
        Me.BLookUpKat1.EnterIndex = 0
        Me.BLookUpKat1.EnterMoveNextControl = True
        Me.BLookUpKat1.EnterStop = False
        Me.BLookUpKat1.HodnotaAutomatickyPamatat = False
        Me.BLookUpKat1.Location = New System.Drawing.Point(77, 343)
        Me.BLookUpKat1.Name = "BLookUpKat1"
        Me.BLookUpKat1.NoCriteriaAutoHodnota = False
        Me.BLookUpKat1.NoUpAndDown = True
        Me.BLookUpKat1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKat1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKat1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKat1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpKat1.Properties.NullText = "-"
        Me.BLookUpKat1.Size = New System.Drawing.Size(528, 20)
        Me.BLookUpKat1.StyleController = Me.BLayoutControl1
        Me.BLookUpKat1.TabIndex = 32
        Me.BLookUpKat1.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditStav
        '
        Me.BLookUpEditStav.DajLenPrezeranie = False
        Me.BLookUpEditStav.EditValueObject = Nothing
        Me.BLookUpEditStav.EnterIndex = 0
        Me.BLookUpEditStav.EnterMoveNextControl = True
        Me.BLookUpEditStav.EnterStop = False
        Me.BLookUpEditStav.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditStav.Location = New System.Drawing.Point(77, 367)
        Me.BLookUpEditStav.Name = "BLookUpEditStav"
        Me.BLookUpEditStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditStav.NoUpAndDown = True
        Me.BLookUpEditStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditStav.Properties.NullText = "-"
        Me.BLookUpEditStav.Size = New System.Drawing.Size(528, 20)
        Me.BLookUpEditStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditStav.TabIndex = 108
        Me.BLookUpEditStav.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckedComboBoxDalsiVykon
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 348)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(747, 24)
        Me.BLayoutControlItem2.Text = "Ďalší vykonávatelia"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(92, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItemH1
        '
        Me.LayoutControlItemH1.Control = Me.BTextEditH1
        Me.LayoutControlItemH1.CustomizationFormText = "Hodnota 1"
        Me.LayoutControlItemH1.Location = New System.Drawing.Point(0, 324)
        Me.LayoutControlItemH1.Name = "LayoutControlItemH1"
        Me.LayoutControlItemH1.Size = New System.Drawing.Size(597, 24)
        Me.LayoutControlItemH1.Text = "Hodnota 1"
        Me.LayoutControlItemH1.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlTag
        '
        Me.LayoutControlTag.Control = Me.BTextEditTag
        Me.LayoutControlTag.CustomizationFormText = "Tag"
        Me.LayoutControlTag.Location = New System.Drawing.Point(0, 348)
        Me.LayoutControlTag.Name = "LayoutControlTag"
        Me.LayoutControlTag.Size = New System.Drawing.Size(597, 24)
        Me.LayoutControlTag.Text = "Tag"
        Me.LayoutControlTag.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BLookUpEditStav
        Me.LayoutControlItem18.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem18.CustomizationFormText = "Stav"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 355)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(597, 24)
        Me.LayoutControlItem18.Text = "Stav"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlKat1
        '
        Me.LayoutControlKat1.Control = Me.BLookUpKat1
        Me.LayoutControlKat1.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlKat1.CustomizationFormText = "Kategória1"
        Me.LayoutControlKat1.Location = New System.Drawing.Point(0, 331)
        Me.LayoutControlKat1.MinSize = New System.Drawing.Size(134, 24)
        Me.LayoutControlKat1.Name = "LayoutControlKat1"
        Me.LayoutControlKat1.Size = New System.Drawing.Size(597, 48)
        Me.LayoutControlKat1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlKat1.Text = "Kategória1"
        Me.LayoutControlKat1.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemOrg
        '
        Me.LayoutControlItemOrg.Control = Me.BSearchLookUpEditOrganizacia
        Me.LayoutControlItemOrg.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemOrg.CustomizationFormText = "Organizácia"
        Me.LayoutControlItemOrg.Location = New System.Drawing.Point(0, 355)
        Me.LayoutControlItemOrg.Name = "LayoutControlItemOrg"
        Me.LayoutControlItemOrg.Size = New System.Drawing.Size(597, 24)
        Me.LayoutControlItemOrg.Text = "Organizácia"
        Me.LayoutControlItemOrg.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupZadaniePlanovania, Me.LayoutControlGroupDokoncene, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(617, 399)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupZadaniePlanovania
        '
        Me.LayoutControlGroupZadaniePlanovania.GroupBordersVisible = False
        Me.LayoutControlGroupZadaniePlanovania.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemZadanie, Me.LayoutControlItemTxtZadanie, Me.LayoutControlItemPopisPlan, Me.LayoutControlItemTermin, Me.LayoutControlItem1, Me.LayoutControlItemPC, Me.EmptySpaceItem1, Me.LayoutControlItemZariadenie, Me.SimpleLabelItemUdrzba, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.BLayoutControlItem3})
        Me.LayoutControlGroupZadaniePlanovania.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupZadaniePlanovania.Name = "LayoutControlGroupZadaniePlanovania"
        Me.LayoutControlGroupZadaniePlanovania.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupZadaniePlanovania.Size = New System.Drawing.Size(597, 145)
        Me.LayoutControlGroupZadaniePlanovania.TextVisible = False
        '
        'LayoutControlItemZadanie
        '
        Me.LayoutControlItemZadanie.Control = Me.BGridLookUpEditPlanZadanie
        Me.LayoutControlItemZadanie.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItemZadanie.Name = "LayoutControlItemZadanie"
        Me.LayoutControlItemZadanie.Size = New System.Drawing.Size(265, 24)
        Me.LayoutControlItemZadanie.Text = "Zadanie"
        Me.LayoutControlItemZadanie.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemTxtZadanie
        '
        Me.LayoutControlItemTxtZadanie.Control = Me.BTextEditZadanie
        Me.LayoutControlItemTxtZadanie.Location = New System.Drawing.Point(265, 51)
        Me.LayoutControlItemTxtZadanie.Name = "LayoutControlItemTxtZadanie"
        Me.LayoutControlItemTxtZadanie.Size = New System.Drawing.Size(332, 24)
        Me.LayoutControlItemTxtZadanie.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTxtZadanie.TextVisible = False
        '
        'LayoutControlItemPopisPlan
        '
        Me.LayoutControlItemPopisPlan.Control = Me.BMemoEditPopisPlanu
        Me.LayoutControlItemPopisPlan.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItemPopisPlan.MinSize = New System.Drawing.Size(101, 35)
        Me.LayoutControlItemPopisPlan.Name = "LayoutControlItemPopisPlan"
        Me.LayoutControlItemPopisPlan.Size = New System.Drawing.Size(597, 46)
        Me.LayoutControlItemPopisPlan.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPopisPlan.Text = "Popis plánu"
        Me.LayoutControlItemPopisPlan.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemTermin
        '
        Me.LayoutControlItemTermin.Control = Me.BDateEditTermin
        Me.LayoutControlItemTermin.Location = New System.Drawing.Point(0, 121)
        Me.LayoutControlItemTermin.Name = "LayoutControlItemTermin"
        Me.LayoutControlItemTermin.Size = New System.Drawing.Size(218, 24)
        Me.LayoutControlItemTermin.Text = "Termín"
        Me.LayoutControlItemTermin.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoZodpovedny
        Me.LayoutControlItem1.Location = New System.Drawing.Point(391, 121)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(206, 24)
        Me.LayoutControlItem1.Text = "Zodpovedný"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemPC
        '
        Me.LayoutControlItemPC.Control = Me.BCalcEditPT
        Me.LayoutControlItemPC.Location = New System.Drawing.Point(228, 121)
        Me.LayoutControlItemPC.Name = "LayoutControlItemPC"
        Me.LayoutControlItemPC.Size = New System.Drawing.Size(153, 24)
        Me.LayoutControlItemPC.Text = "Predpoklad. trvanie"
        Me.LayoutControlItemPC.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemPC.TextSize = New System.Drawing.Size(94, 13)
        Me.LayoutControlItemPC.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(528, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(69, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemZariadenie
        '
        Me.LayoutControlItemZariadenie.Control = Me.BSearchLookUpEditZariadenie
        Me.LayoutControlItemZariadenie.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemZariadenie.Name = "LayoutControlItemZariadenie"
        Me.LayoutControlItemZariadenie.Size = New System.Drawing.Size(381, 24)
        Me.LayoutControlItemZariadenie.Text = "Zariadenie"
        Me.LayoutControlItemZariadenie.TextSize = New System.Drawing.Size(60, 13)
        '
        'SimpleLabelItemUdrzba
        '
        Me.SimpleLabelItemUdrzba.AllowHotTrack = False
        Me.SimpleLabelItemUdrzba.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemUdrzba.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemUdrzba.Location = New System.Drawing.Point(0, 34)
        Me.SimpleLabelItemUdrzba.Name = "SimpleLabelItemUdrzba"
        Me.SimpleLabelItemUdrzba.Size = New System.Drawing.Size(597, 17)
        Me.SimpleLabelItemUdrzba.Text = "Zadanie plánovanej údržby"
        Me.SimpleLabelItemUdrzba.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemUdrzba.TextSize = New System.Drawing.Size(153, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(597, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(218, 121)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(381, 121)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupDokoncene
        '
        Me.LayoutControlGroupDokoncene.GroupBordersVisible = False
        Me.LayoutControlGroupDokoncene.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPopisDokon, Me.LayoutControlItemDatum, Me.LayoutControlItemSC, Me.LayoutControlItemVykonal, Me.BLayoutControlItem1, Me.EmptySpaceItem5, Me.EmptySpaceItem6})
        Me.LayoutControlGroupDokoncene.Location = New System.Drawing.Point(0, 155)
        Me.LayoutControlGroupDokoncene.Name = "LayoutControlGroupDokoncene"
        Me.LayoutControlGroupDokoncene.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupDokoncene.Size = New System.Drawing.Size(597, 224)
        Me.LayoutControlGroupDokoncene.TextVisible = False
        '
        'LayoutControlItemPopisDokon
        '
        Me.LayoutControlItemPopisDokon.Control = Me.BMemoEditPopisUdrzby
        Me.LayoutControlItemPopisDokon.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemPopisDokon.MinSize = New System.Drawing.Size(101, 35)
        Me.LayoutControlItemPopisDokon.Name = "LayoutControlItemPopisDokon"
        Me.LayoutControlItemPopisDokon.Size = New System.Drawing.Size(597, 176)
        Me.LayoutControlItemPopisDokon.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPopisDokon.Text = "Popis"
        Me.LayoutControlItemPopisDokon.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemDatum
        '
        Me.LayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.LayoutControlItemDatum.Location = New System.Drawing.Point(0, 200)
        Me.LayoutControlItemDatum.Name = "LayoutControlItemDatum"
        Me.LayoutControlItemDatum.Size = New System.Drawing.Size(219, 24)
        Me.LayoutControlItemDatum.Text = "Dátum"
        Me.LayoutControlItemDatum.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemSC
        '
        Me.LayoutControlItemSC.Control = Me.BCalcEditST
        Me.LayoutControlItemSC.Location = New System.Drawing.Point(229, 200)
        Me.LayoutControlItemSC.Name = "LayoutControlItemSC"
        Me.LayoutControlItemSC.Size = New System.Drawing.Size(145, 24)
        Me.LayoutControlItemSC.Text = "Skutočné trvanie"
        Me.LayoutControlItemSC.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemSC.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItemSC.TextToControlDistance = 5
        '
        'LayoutControlItemVykonal
        '
        Me.LayoutControlItemVykonal.Control = Me.BLookUpEditXnoVykonal
        Me.LayoutControlItemVykonal.Location = New System.Drawing.Point(384, 200)
        Me.LayoutControlItemVykonal.Name = "LayoutControlItemVykonal"
        Me.LayoutControlItemVykonal.Size = New System.Drawing.Size(213, 24)
        Me.LayoutControlItemVykonal.Text = "Vykonal"
        Me.LayoutControlItemVykonal.TextSize = New System.Drawing.Size(60, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditDokoncene
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(597, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(219, 200)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(374, 200)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 145)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(597, 10)
        '
        'BCheckEditNesplnenePrekazka
        '
        Me.BCheckEditNesplnenePrekazka.EnterIndex = 0
        Me.BCheckEditNesplnenePrekazka.EnterStop = False
        Me.BCheckEditNesplnenePrekazka.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNesplnenePrekazka.Location = New System.Drawing.Point(393, 12)
        Me.BCheckEditNesplnenePrekazka.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNesplnenePrekazka.Name = "BCheckEditNesplnenePrekazka"
        Me.BCheckEditNesplnenePrekazka.Properties.Caption = "Nesplnené kvôli prekážke"
        Me.BCheckEditNesplnenePrekazka.Size = New System.Drawing.Size(143, 20)
        Me.BCheckEditNesplnenePrekazka.StyleController = Me.BLayoutControl1
        Me.BCheckEditNesplnenePrekazka.TabIndex = 187
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditNesplnenePrekazka
        Me.BLayoutControlItem3.CustomizationFormText = "Nesplnené kvôli prekážke"
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(381, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(147, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EditPlanovanieUdrzby
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(617, 467)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPlanovanieUdrzby"
        Me.Text = "Plánovanie údržby"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckedComboBoxDalsiVykon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDokoncene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditST.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVykonal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopisUdrzby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTermin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTermin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopisPlanu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZadanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditPlanZadanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditH1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlTag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupZadaniePlanovania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZadanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTxtZadanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopisPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTermin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZariadenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemUdrzba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupDokoncene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopisDokon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVykonal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNesplnenePrekazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BGridLookUpEditPlanZadanie As bGridLookUpEditXno
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemZadanie As bLayoutControlItem
    Friend WithEvents BTextEditZadanie As bTextEdit
    Friend WithEvents LayoutControlItemTxtZadanie As bLayoutControlItem
    Friend WithEvents BMemoEditPopisPlanu As bMemoEdit
    Friend WithEvents LayoutControlItemPopisPlan As bLayoutControlItem
    Friend WithEvents BDateEditTermin As bDateEdit
    Friend WithEvents LayoutControlItemTermin As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoZodpovedny As bLookUpEditXno
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlGroupZadaniePlanovania As bLayoutControlGroup
    Friend WithEvents BCheckEditDokoncene As bCheckEdit
    Friend WithEvents BMemoEditPopisUdrzby As bMemoEdit
    Friend WithEvents LayoutControlItemPopisDokon As bLayoutControlItem
    Friend WithEvents BDateEditDatum As bDateEdit
    Friend WithEvents LayoutControlItemDatum As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoVykonal As bLookUpEditXno
    Friend WithEvents LayoutControlItemVykonal As bLayoutControlItem
    Friend WithEvents BCalcEditST As bCalcEdit
    Friend WithEvents BCalcEditPT As bCalcEdit
    Friend WithEvents LayoutControlItemPC As bLayoutControlItem
    Friend WithEvents LayoutControlItemSC As bLayoutControlItem
    Friend WithEvents LayoutControlGroupDokoncene As bLayoutControlGroup
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BSearchLookUpEditZariadenie As bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemZariadenie As bLayoutControlItem
    Friend WithEvents SimpleLabelItemUdrzba As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BCheckedComboBoxDalsiVykon As bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditH1 As bCalcEdit
    Friend WithEvents LayoutControlItemH1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditTag As bTextEdit
    Friend WithEvents LayoutControlTag As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpEditOrganizacia As bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemOrg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpKat1 As bLookUpEditXpc
    Friend WithEvents LayoutControlKat1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditStav As bLookUpEditXpc
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditNesplnenePrekazka As bCheckEdit
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
End Class

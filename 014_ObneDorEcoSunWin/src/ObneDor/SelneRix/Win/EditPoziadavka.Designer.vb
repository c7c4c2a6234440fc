Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPoziadavka
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPoziadavka))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditZadanie = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpPlanAktivita = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckEditDokoncene = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditZariadenie = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoVykonal = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditST = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BMemoEditPopisDokonc = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditPT = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditTermin = New ObneDor.Fw.Win.bDateEdit()
        Me.BMemoEditPopis = New ObneDor.Fw.Win.bMemoEdit()
        Me.BImageComboBoxEditZadanie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckedComboBoxDalsiVykon = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BTextEditH1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditTag = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKat1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcStavZariadenia = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.layDalsiVykonavatelia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemH1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlTag = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemOrg = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlKat1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemZadanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTermin = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPT = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZodp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZariadenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlGroupDokonc = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPopisDokonc = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemST = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVykonal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditNesplnenePrekazka = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditZadanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpPlanAktivita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDokoncene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVykonal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditST.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopisDokonc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTermin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTermin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZadanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxDalsiVykon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditH1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcStavZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDalsiVykonavatelia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlTag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZadanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTermin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZariadenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupDokonc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopisDokonc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVykonal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNesplnenePrekazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 436)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(707, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNesplnenePrekazka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZadanie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpPlanAktivita)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDokoncene)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVykonal)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditST)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisDokonc)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPT)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTermin)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZadanie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxDalsiVykon)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditH1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTag)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcStavZariadenia)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layDalsiVykonavatelia, Me.LayoutControlItemH1, Me.LayoutControlTag, Me.LayoutControlItemOrg, Me.LayoutControlKat1, Me.LayoutControlItem18, Me.LayoutControlItem16, Me.BLayoutControlItem4})
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(786, 193, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(707, 412)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditZadanie
        '
        Me.BTextEditZadanie.EnterIndex = 0
        Me.BTextEditZadanie.EnterMoveNextControl = True
        Me.BTextEditZadanie.EnterStop = False
        Me.BTextEditZadanie.HodnotaAutomatickyPamatat = False
        Me.BTextEditZadanie.Location = New System.Drawing.Point(77, 87)
        Me.BTextEditZadanie.MenuManager = Me.BarManagerEdit
        Me.BTextEditZadanie.Name = "BTextEditZadanie"
        Me.BTextEditZadanie.NoUpAndDown = True
        Me.BTextEditZadanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditZadanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZadanie.ReadOnlyKeepNormalColors = True
        Me.BTextEditZadanie.Size = New System.Drawing.Size(618, 20)
        Me.BTextEditZadanie.StyleController = Me.BLayoutControl1
        Me.BTextEditZadanie.TabIndex = 87
        '
        'BGridLookUpPlanAktivita
        '
        Me.BGridLookUpPlanAktivita.DetailMember = Nothing
        Me.BGridLookUpPlanAktivita.EditValue = "-"
        Me.BGridLookUpPlanAktivita.EditValueObject = Nothing
        Me.BGridLookUpPlanAktivita.EnterIndex = 0
        Me.BGridLookUpPlanAktivita.EnterMoveNextControl = True
        Me.BGridLookUpPlanAktivita.EnterStop = False
        Me.BGridLookUpPlanAktivita.Funkcie = Nothing
        Me.BGridLookUpPlanAktivita.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpPlanAktivita.Location = New System.Drawing.Point(325, 63)
        Me.BGridLookUpPlanAktivita.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpPlanAktivita.Name = "BGridLookUpPlanAktivita"
        Me.BGridLookUpPlanAktivita.NoCriteriaAutoHodnota = False
        Me.BGridLookUpPlanAktivita.NoUpAndDown = False
        Me.BGridLookUpPlanAktivita.ParentObject = Nothing
        Me.BGridLookUpPlanAktivita.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpPlanAktivita.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpPlanAktivita.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpPlanAktivita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.BGridLookUpPlanAktivita.Properties.ImmediatePopup = True
        Me.BGridLookUpPlanAktivita.Properties.NullText = "-"
        Me.BGridLookUpPlanAktivita.Properties.PopupView = Me.GridView2
        Me.BGridLookUpPlanAktivita.Size = New System.Drawing.Size(135, 20)
        Me.BGridLookUpPlanAktivita.StyleController = Me.BLayoutControl1
        Me.BGridLookUpPlanAktivita.TabIndex = 86
        Me.BGridLookUpPlanAktivita.ToolTip = "Číselník - F3"
        Me.BGridLookUpPlanAktivita.VypniEditTlacitka = False
        Me.BGridLookUpPlanAktivita.VypniTriBodkyTlacitka = False
        Me.BGridLookUpPlanAktivita.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BCheckEditDokoncene
        '
        Me.BCheckEditDokoncene.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BCheckEditDokoncene.AutoSizeInLayoutControl = True
        Me.BCheckEditDokoncene.EnterIndex = 0
        Me.BCheckEditDokoncene.EnterStop = False
        Me.BCheckEditDokoncene.HodnotaAutomatickyPamatat = False
        Me.BCheckEditDokoncene.Location = New System.Drawing.Point(12, 215)
        Me.BCheckEditDokoncene.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDokoncene.Name = "BCheckEditDokoncene"
        Me.BCheckEditDokoncene.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BCheckEditDokoncene.Properties.Appearance.Options.UseFont = True
        Me.BCheckEditDokoncene.Properties.Caption = "Dokončená porucha/požiadavka"
        Me.BCheckEditDokoncene.Size = New System.Drawing.Size(206, 20)
        Me.BCheckEditDokoncene.StyleController = Me.BLayoutControl1
        Me.BCheckEditDokoncene.TabIndex = 0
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
        Me.BSearchLookUpEditZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.BSearchLookUpEditZariadenie.Properties.NullText = "-"
        Me.BSearchLookUpEditZariadenie.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditZariadenie.Size = New System.Drawing.Size(383, 20)
        Me.BSearchLookUpEditZariadenie.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZariadenie.TabIndex = 16
        Me.BSearchLookUpEditZariadenie.View = Nothing
        Me.BSearchLookUpEditZariadenie.VypniEditTlacitka = False
        Me.BSearchLookUpEditZariadenie.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZariadenie.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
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
        Me.BLookUpEditXnoVykonal.Location = New System.Drawing.Point(522, 380)
        Me.BLookUpEditXnoVykonal.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVykonal.Name = "BLookUpEditXnoVykonal"
        Me.BLookUpEditXnoVykonal.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVykonal.NoUpAndDown = True
        Me.BLookUpEditXnoVykonal.ParentObject = Nothing
        Me.BLookUpEditXnoVykonal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.BLookUpEditXnoVykonal.Properties.NullText = "-"
        Me.BLookUpEditXnoVykonal.Size = New System.Drawing.Size(173, 20)
        Me.BLookUpEditXnoVykonal.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVykonal.TabIndex = 15
        Me.BLookUpEditXnoVykonal.VypniEditTlacitka = True
        Me.BLookUpEditXnoVykonal.VypniGridTlacitko = False
        Me.BLookUpEditXnoVykonal.VypniNovy = True
        Me.BLookUpEditXnoVykonal.VypniTriBodkyTlacitka = False
        '
        'BCalcEditST
        '
        Me.BCalcEditST.EnterIndex = 0
        Me.BCalcEditST.EnterStop = False
        Me.BCalcEditST.HodnotaAutomatickyPamatat = False
        Me.BCalcEditST.Location = New System.Drawing.Point(346, 380)
        Me.BCalcEditST.MenuManager = Me.BarManagerEdit
        Me.BCalcEditST.Name = "BCalcEditST"
        Me.BCalcEditST.NemenitDisabledColor = False
        Me.BCalcEditST.NezobrazovatKalkulacku = True
        Me.BCalcEditST.NezobrazovatNulu = False
        Me.BCalcEditST.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditST.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditST.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete], "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditST.Properties.DisplayFormat.FormatString = "{0:0.# \h;0.# \h;0 \h}"
        Me.BCalcEditST.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditST.Properties.NullText = "0"
        Me.BCalcEditST.Properties.Precision = 1
        Me.BCalcEditST.Size = New System.Drawing.Size(97, 20)
        Me.BCalcEditST.StyleController = Me.BLayoutControl1
        Me.BCalcEditST.TabIndex = 14
        Me.BCalcEditST.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(77, 380)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(169, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 13
        '
        'BMemoEditPopisDokonc
        '
        Me.BMemoEditPopisDokonc.Location = New System.Drawing.Point(77, 239)
        Me.BMemoEditPopisDokonc.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisDokonc.MinimumSize = New System.Drawing.Size(0, 40)
        Me.BMemoEditPopisDokonc.Name = "BMemoEditPopisDokonc"
        Me.BMemoEditPopisDokonc.NoUpAndDown = False
        Me.BMemoEditPopisDokonc.Size = New System.Drawing.Size(618, 137)
        Me.BMemoEditPopisDokonc.StyleController = Me.BLayoutControl1
        Me.BMemoEditPopisDokonc.TabIndex = 12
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
        Me.BLookUpEditXnoZodpovedny.Location = New System.Drawing.Point(514, 181)
        Me.BLookUpEditXnoZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = "-"
        Me.BLookUpEditXnoZodpovedny.Size = New System.Drawing.Size(181, 20)
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovedny.TabIndex = 10
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = True
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovedny.VypniNovy = True
        Me.BLookUpEditXnoZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BCalcEditPT
        '
        Me.BCalcEditPT.EnterIndex = 0
        Me.BCalcEditPT.EnterStop = False
        Me.BCalcEditPT.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPT.Location = New System.Drawing.Point(359, 181)
        Me.BCalcEditPT.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPT.Name = "BCalcEditPT"
        Me.BCalcEditPT.NemenitDisabledColor = False
        Me.BCalcEditPT.NezobrazovatKalkulacku = True
        Me.BCalcEditPT.NezobrazovatNulu = False
        Me.BCalcEditPT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditPT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditPT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete], "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BCalcEditPT.Properties.DisplayFormat.FormatString = "{0:0.# \h;0.# \h;0 \h}"
        Me.BCalcEditPT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPT.Properties.NullText = "0"
        Me.BCalcEditPT.Properties.Precision = 1
        Me.BCalcEditPT.Size = New System.Drawing.Size(76, 20)
        Me.BCalcEditPT.StyleController = Me.BLayoutControl1
        Me.BCalcEditPT.TabIndex = 9
        Me.BCalcEditPT.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditTermin
        '
        Me.BDateEditTermin.EditValue = Nothing
        Me.BDateEditTermin.EnterIndex = 0
        Me.BDateEditTermin.EnterStop = False
        Me.BDateEditTermin.HodnotaAutomatickyPamatat = False
        Me.BDateEditTermin.Location = New System.Drawing.Point(77, 181)
        Me.BDateEditTermin.MenuManager = Me.BarManagerEdit
        Me.BDateEditTermin.Name = "BDateEditTermin"
        Me.BDateEditTermin.NoUpAndDown = True
        Me.BDateEditTermin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.BDateEditTermin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.BDateEditTermin.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditTermin.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTermin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTermin.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditTermin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditTermin.Size = New System.Drawing.Size(169, 20)
        Me.BDateEditTermin.StyleController = Me.BLayoutControl1
        Me.BDateEditTermin.TabIndex = 8
        '
        'BMemoEditPopis
        '
        Me.BMemoEditPopis.Location = New System.Drawing.Point(77, 111)
        Me.BMemoEditPopis.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopis.MinimumSize = New System.Drawing.Size(0, 40)
        Me.BMemoEditPopis.Name = "BMemoEditPopis"
        Me.BMemoEditPopis.NoUpAndDown = False
        Me.BMemoEditPopis.Size = New System.Drawing.Size(618, 66)
        Me.BMemoEditPopis.StyleController = Me.BLayoutControl1
        Me.BMemoEditPopis.TabIndex = 7
        '
        'BImageComboBoxEditZadanie
        '
        Me.BImageComboBoxEditZadanie.EnterIndex = 0
        Me.BImageComboBoxEditZadanie.EnterStop = False
        Me.BImageComboBoxEditZadanie.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditZadanie.Location = New System.Drawing.Point(77, 63)
        Me.BImageComboBoxEditZadanie.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditZadanie.Name = "BImageComboBoxEditZadanie"
        Me.BImageComboBoxEditZadanie.NoUpAndDown = True
        Me.BImageComboBoxEditZadanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.BImageComboBoxEditZadanie.Size = New System.Drawing.Size(169, 20)
        Me.BImageComboBoxEditZadanie.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditZadanie.TabIndex = 6
        '
        'BCheckedComboBoxDalsiVykon
        '
        Me.BCheckedComboBoxDalsiVykon.EnterMoveNextControl = True
        Me.BCheckedComboBoxDalsiVykon.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxDalsiVykon.Location = New System.Drawing.Point(318, 212)
        Me.BCheckedComboBoxDalsiVykon.Name = "BCheckedComboBoxDalsiVykon"
        Me.BCheckedComboBoxDalsiVykon.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxDalsiVykon.NoUpAndDown = False
        Me.BCheckedComboBoxDalsiVykon.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxDalsiVykon.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxDalsiVykon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.BCheckedComboBoxDalsiVykon.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxDalsiVykon.Size = New System.Drawing.Size(377, 20)
        Me.BCheckedComboBoxDalsiVykon.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxDalsiVykon.TabIndex = 186
        '
        'BTextEditH1
        '
        Me.BTextEditH1.EnterIndex = 0
        Me.BTextEditH1.EnterStop = False
        Me.BTextEditH1.HodnotaAutomatickyPamatat = False
        Me.BTextEditH1.Location = New System.Drawing.Point(77, 349)
        Me.BTextEditH1.Name = "BTextEditH1"
        Me.BTextEditH1.NemenitDisabledColor = False
        Me.BTextEditH1.NezobrazovatKalkulacku = True
        Me.BTextEditH1.NezobrazovatNulu = False
        Me.BTextEditH1.Size = New System.Drawing.Size(618, 20)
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
        Me.BTextEditTag.Location = New System.Drawing.Point(77, 373)
        Me.BTextEditTag.Name = "BTextEditTag"
        Me.BTextEditTag.NoUpAndDown = True
        Me.BTextEditTag.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTag.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTag.ReadOnlyKeepNormalColors = True
        Me.BTextEditTag.Size = New System.Drawing.Size(618, 20)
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
        Me.BSearchLookUpEditOrganizacia.Location = New System.Drawing.Point(77, 380)
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditOrganizacia.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = "-"
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.BSearchLookUpEditLinq1View1
        Me.BSearchLookUpEditOrganizacia.Size = New System.Drawing.Size(274, 20)
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.TabIndex = 16
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View1
        '
        Me.BSearchLookUpEditLinq1View1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.BSearchLookUpEditLinq1View1.Name = "BSearchLookUpEditLinq1View1"
        Me.BSearchLookUpEditLinq1View1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View1.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditStav
        '
        Me.BLookUpEditStav.DajLenPrezeranie = False
        Me.BLookUpEditStav.EditValueObject = Nothing
        Me.BLookUpEditStav.EnterIndex = 0
        Me.BLookUpEditStav.EnterMoveNextControl = True
        Me.BLookUpEditStav.EnterStop = False
        Me.BLookUpEditStav.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditStav.Location = New System.Drawing.Point(77, 380)
        Me.BLookUpEditStav.Name = "BLookUpEditStav"
        Me.BLookUpEditStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditStav.NoUpAndDown = True
        Me.BLookUpEditStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.BLookUpEditStav.Properties.NullText = "-"
        Me.BLookUpEditStav.Size = New System.Drawing.Size(618, 20)
        Me.BLookUpEditStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditStav.TabIndex = 108
        Me.BLookUpEditStav.VypniTriBodkyTlacitka = False
        '
        'BLookUpKat1
        '
        Me.BLookUpKat1.DajLenPrezeranie = False
        Me.BLookUpKat1.EditValueObject = Nothing
        Me.BLookUpKat1.EnterIndex = 0
        Me.BLookUpKat1.EnterMoveNextControl = True
        Me.BLookUpKat1.EnterStop = False
        Me.BLookUpKat1.HodnotaAutomatickyPamatat = False
        Me.BLookUpKat1.Location = New System.Drawing.Point(77, 380)
        Me.BLookUpKat1.Name = "BLookUpKat1"
        Me.BLookUpKat1.NoCriteriaAutoHodnota = False
        Me.BLookUpKat1.NoUpAndDown = True
        Me.BLookUpKat1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKat1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKat1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKat1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.BLookUpKat1.Properties.NullText = "-"
        Me.BLookUpKat1.Size = New System.Drawing.Size(446, 20)
        Me.BLookUpKat1.StyleController = Me.BLayoutControl1
        Me.BLookUpKat1.TabIndex = 32
        Me.BLookUpKat1.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcStavZariadenia
        '
        Me.BLookUpEditXpcStavZariadenia.DajLenPrezeranie = False
        Me.BLookUpEditXpcStavZariadenia.EditValueObject = Nothing
        Me.BLookUpEditXpcStavZariadenia.EnterIndex = 0
        Me.BLookUpEditXpcStavZariadenia.EnterMoveNextControl = True
        Me.BLookUpEditXpcStavZariadenia.EnterStop = False
        Me.BLookUpEditXpcStavZariadenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcStavZariadenia.Location = New System.Drawing.Point(77, 380)
        Me.BLookUpEditXpcStavZariadenia.Name = "BLookUpEditXpcStavZariadenia"
        Me.BLookUpEditXpcStavZariadenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcStavZariadenia.NoUpAndDown = True
        Me.BLookUpEditXpcStavZariadenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcStavZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcStavZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcStavZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Delete])})
        Me.BLookUpEditXpcStavZariadenia.Properties.NullText = "-"
        Me.BLookUpEditXpcStavZariadenia.Size = New System.Drawing.Size(618, 20)
        Me.BLookUpEditXpcStavZariadenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcStavZariadenia.TabIndex = 38
        Me.BLookUpEditXpcStavZariadenia.VypniTriBodkyTlacitka = False
        '
        'layDalsiVykonavatelia
        '
        Me.layDalsiVykonavatelia.Control = Me.BCheckedComboBoxDalsiVykon
        Me.layDalsiVykonavatelia.CustomizationFormText = "Ďalší vykonávatelia"
        Me.layDalsiVykonavatelia.Location = New System.Drawing.Point(209, 0)
        Me.layDalsiVykonavatelia.Name = "layDalsiVykonavatelia"
        Me.layDalsiVykonavatelia.Size = New System.Drawing.Size(478, 24)
        Me.layDalsiVykonavatelia.Text = "Ďalší vykonávatelia"
        Me.layDalsiVykonavatelia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDalsiVykonavatelia.TextSize = New System.Drawing.Size(92, 13)
        Me.layDalsiVykonavatelia.TextToControlDistance = 5
        '
        'LayoutControlItemH1
        '
        Me.LayoutControlItemH1.Control = Me.BTextEditH1
        Me.LayoutControlItemH1.CustomizationFormText = "Hodnota 1"
        Me.LayoutControlItemH1.Location = New System.Drawing.Point(0, 337)
        Me.LayoutControlItemH1.Name = "LayoutControlItemH1"
        Me.LayoutControlItemH1.Size = New System.Drawing.Size(687, 24)
        Me.LayoutControlItemH1.Text = "Hodnota 1"
        Me.LayoutControlItemH1.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlTag
        '
        Me.LayoutControlTag.Control = Me.BTextEditTag
        Me.LayoutControlTag.CustomizationFormText = "Tag"
        Me.LayoutControlTag.Location = New System.Drawing.Point(0, 361)
        Me.LayoutControlTag.Name = "LayoutControlTag"
        Me.LayoutControlTag.Size = New System.Drawing.Size(687, 24)
        Me.LayoutControlTag.Text = "Tag"
        Me.LayoutControlTag.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItemOrg
        '
        Me.LayoutControlItemOrg.Control = Me.BSearchLookUpEditOrganizacia
        Me.LayoutControlItemOrg.CustomizationFormText = "Organizácia"
        Me.LayoutControlItemOrg.Location = New System.Drawing.Point(0, 191)
        Me.LayoutControlItemOrg.Name = "LayoutControlItemOrg"
        Me.LayoutControlItemOrg.Size = New System.Drawing.Size(343, 24)
        Me.LayoutControlItemOrg.Text = "Organizácia"
        Me.LayoutControlItemOrg.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlKat1
        '
        Me.LayoutControlKat1.Control = Me.BLookUpKat1
        Me.LayoutControlKat1.CustomizationFormText = "Kategória1"
        Me.LayoutControlKat1.Location = New System.Drawing.Point(0, 191)
        Me.LayoutControlKat1.MinSize = New System.Drawing.Size(134, 24)
        Me.LayoutControlKat1.Name = "LayoutControlKat1"
        Me.LayoutControlKat1.Size = New System.Drawing.Size(515, 24)
        Me.LayoutControlKat1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlKat1.Text = "Kategória1"
        Me.LayoutControlKat1.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BLookUpEditStav
        Me.LayoutControlItem18.CustomizationFormText = "Stav"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 191)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(687, 24)
        Me.LayoutControlItem18.Text = "Stav"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditXpcStavZariadenia
        Me.LayoutControlItem16.CustomizationFormText = "Stav zariadenia"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 368)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(687, 24)
        Me.LayoutControlItem16.Text = "Stav zariad."
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.SplitterItem1, Me.LayoutControlGroupDokonc})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(707, 412)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.LayoutControlItemZadanie, Me.LayoutControlItemPopis, Me.LayoutControlItemTermin, Me.LayoutControlItemPT, Me.LayoutControlItemZodp, Me.LayoutControlItemZariadenie, Me.SimpleLabelItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.BLayoutControlItem2, Me.EmptySpaceItem8, Me.BLayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(687, 193)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(452, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(235, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(452, 51)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(235, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemZadanie
        '
        Me.LayoutControlItemZadanie.Control = Me.BImageComboBoxEditZadanie
        Me.LayoutControlItemZadanie.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItemZadanie.Name = "LayoutControlItemZadanie"
        Me.LayoutControlItemZadanie.Size = New System.Drawing.Size(238, 24)
        Me.LayoutControlItemZadanie.Text = "Druh"
        Me.LayoutControlItemZadanie.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemPopis
        '
        Me.LayoutControlItemPopis.Control = Me.BMemoEditPopis
        Me.LayoutControlItemPopis.Location = New System.Drawing.Point(0, 99)
        Me.LayoutControlItemPopis.Name = "LayoutControlItemPopis"
        Me.LayoutControlItemPopis.Size = New System.Drawing.Size(687, 70)
        Me.LayoutControlItemPopis.Text = "Popis"
        Me.LayoutControlItemPopis.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemTermin
        '
        Me.LayoutControlItemTermin.Control = Me.BDateEditTermin
        Me.LayoutControlItemTermin.Location = New System.Drawing.Point(0, 169)
        Me.LayoutControlItemTermin.Name = "LayoutControlItemTermin"
        Me.LayoutControlItemTermin.Size = New System.Drawing.Size(238, 24)
        Me.LayoutControlItemTermin.Text = "Termín"
        Me.LayoutControlItemTermin.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemPT
        '
        Me.LayoutControlItemPT.Control = Me.BCalcEditPT
        Me.LayoutControlItemPT.Location = New System.Drawing.Point(248, 169)
        Me.LayoutControlItemPT.Name = "LayoutControlItemPT"
        Me.LayoutControlItemPT.Size = New System.Drawing.Size(179, 24)
        Me.LayoutControlItemPT.Text = "Predpoklad. trvanie"
        Me.LayoutControlItemPT.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPT.TextSize = New System.Drawing.Size(94, 13)
        Me.LayoutControlItemPT.TextToControlDistance = 5
        '
        'LayoutControlItemZodp
        '
        Me.LayoutControlItemZodp.Control = Me.BLookUpEditXnoZodpovedny
        Me.LayoutControlItemZodp.Location = New System.Drawing.Point(437, 169)
        Me.LayoutControlItemZodp.Name = "LayoutControlItemZodp"
        Me.LayoutControlItemZodp.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItemZodp.Text = "Zodpovedný"
        Me.LayoutControlItemZodp.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemZariadenie
        '
        Me.LayoutControlItemZariadenie.Control = Me.BSearchLookUpEditZariadenie
        Me.LayoutControlItemZariadenie.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemZariadenie.Name = "LayoutControlItemZariadenie"
        Me.LayoutControlItemZariadenie.Size = New System.Drawing.Size(452, 24)
        Me.LayoutControlItemZariadenie.Text = "Zariadenie"
        Me.LayoutControlItemZariadenie.TextSize = New System.Drawing.Size(60, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 34)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(687, 17)
        Me.SimpleLabelItem1.Text = "Porucha/Požiadavka"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(117, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(687, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(238, 169)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(427, 169)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BGridLookUpPlanAktivita
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(248, 51)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(204, 24)
        Me.BLayoutControlItem2.Text = "Typ"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(238, 51)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditZadanie
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 75)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(687, 24)
        Me.BLayoutControlItem3.Text = "Zadanie"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(60, 13)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 193)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(687, 10)
        '
        'LayoutControlGroupDokonc
        '
        Me.LayoutControlGroupDokonc.GroupBordersVisible = False
        Me.LayoutControlGroupDokonc.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPopisDokonc, Me.LayoutControlItemDatum, Me.LayoutControlItemST, Me.LayoutControlItemVykonal, Me.BLayoutControlItem1, Me.EmptySpaceItem6, Me.EmptySpaceItem7})
        Me.LayoutControlGroupDokonc.Location = New System.Drawing.Point(0, 203)
        Me.LayoutControlGroupDokonc.Name = "LayoutControlGroupDokonc"
        Me.LayoutControlGroupDokonc.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupDokonc.Size = New System.Drawing.Size(687, 189)
        Me.LayoutControlGroupDokonc.TextVisible = False
        '
        'LayoutControlItemPopisDokonc
        '
        Me.LayoutControlItemPopisDokonc.Control = Me.BMemoEditPopisDokonc
        Me.LayoutControlItemPopisDokonc.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemPopisDokonc.Name = "LayoutControlItemPopisDokonc"
        Me.LayoutControlItemPopisDokonc.Size = New System.Drawing.Size(687, 141)
        Me.LayoutControlItemPopisDokonc.Text = "Popis"
        Me.LayoutControlItemPopisDokonc.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemDatum
        '
        Me.LayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.LayoutControlItemDatum.Location = New System.Drawing.Point(0, 165)
        Me.LayoutControlItemDatum.Name = "LayoutControlItemDatum"
        Me.LayoutControlItemDatum.Size = New System.Drawing.Size(238, 24)
        Me.LayoutControlItemDatum.Text = "Dátum"
        Me.LayoutControlItemDatum.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemST
        '
        Me.LayoutControlItemST.Control = Me.BCalcEditST
        Me.LayoutControlItemST.Location = New System.Drawing.Point(248, 165)
        Me.LayoutControlItemST.Name = "LayoutControlItemST"
        Me.LayoutControlItemST.Size = New System.Drawing.Size(187, 24)
        Me.LayoutControlItemST.Text = "Skutočné trvanie"
        Me.LayoutControlItemST.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemST.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItemST.TextToControlDistance = 5
        '
        'LayoutControlItemVykonal
        '
        Me.LayoutControlItemVykonal.Control = Me.BLookUpEditXnoVykonal
        Me.LayoutControlItemVykonal.Location = New System.Drawing.Point(445, 165)
        Me.LayoutControlItemVykonal.Name = "LayoutControlItemVykonal"
        Me.LayoutControlItemVykonal.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItemVykonal.Text = "Vykonal"
        Me.LayoutControlItemVykonal.TextSize = New System.Drawing.Size(60, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditDokoncene
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(687, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(238, 165)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(435, 165)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditNesplnenePrekazka
        '
        Me.BCheckEditNesplnenePrekazka.EnterIndex = 0
        Me.BCheckEditNesplnenePrekazka.EnterStop = False
        Me.BCheckEditNesplnenePrekazka.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNesplnenePrekazka.Location = New System.Drawing.Point(464, 12)
        Me.BCheckEditNesplnenePrekazka.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNesplnenePrekazka.Name = "BCheckEditNesplnenePrekazka"
        Me.BCheckEditNesplnenePrekazka.Properties.Caption = "Nesplnené kvôli prekážke"
        Me.BCheckEditNesplnenePrekazka.Size = New System.Drawing.Size(143, 20)
        Me.BCheckEditNesplnenePrekazka.StyleController = Me.BLayoutControl1
        Me.BCheckEditNesplnenePrekazka.TabIndex = 188
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditNesplnenePrekazka
        Me.BLayoutControlItem4.CustomizationFormText = "Nesplnené kvôli prekážke"
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(452, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(147, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'EditPoziadavka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 480)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPoziadavka"
        Me.Text = "Porucha/Požiadavka/Havária"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditZadanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpPlanAktivita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDokoncene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVykonal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditST.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopisDokonc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTermin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTermin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZadanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxDalsiVykon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditH1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStavZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDalsiVykonavatelia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlTag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZadanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTermin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZodp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZariadenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupDokonc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopisDokonc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVykonal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNesplnenePrekazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditZadanie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemZadanie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditPopis As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItemPopis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditTermin As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemTermin As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPT As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemPT As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoZodpovedny As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemZodp As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditPopisDokonc As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BCheckEditDokoncene As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlGroupDokonc As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemPopisDokonc As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditST As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemST As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoVykonal As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemVykonal As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditZariadenie As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemZariadenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BGridLookUpPlanAktivita As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditZadanie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxDalsiVykon As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents layDalsiVykonavatelia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditH1 As bCalcEdit
    Friend WithEvents LayoutControlItemH1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditTag As bTextEdit
    Friend WithEvents LayoutControlTag As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpEditOrganizacia As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemOrg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditStav As bLookUpEditXpc
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpKat1 As bLookUpEditXpc
    Friend WithEvents LayoutControlKat1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditXpcStavZariadenia As bLookUpEditXpc
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditNesplnenePrekazka As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
End Class
End Namespace

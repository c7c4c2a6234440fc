Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditUkolovyListokNortevik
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUkolovyListokNortevik))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditPracovnik = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditZakazka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditArtikel = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditOperacia = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoStredisko = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditCasPrestoje = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNorma = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCasOperacia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKusyOprava = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKusyZle = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKusyOK = New ObneDor.Fw.Win.bCalcEdit()
        Me.BGridLookUpEditOperacia = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BImageComboBoxEditTypZ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BGridLookUpEditZmena = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BDateEdit1 = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCasZmena = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemArtikel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTxtOperacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZakazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditPracovnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditArtikel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOperacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStredisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCasPrestoje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNorma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCasOperacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyOprava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyZle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyOK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditOperacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditZmena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCasZmena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTxtOperacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 408)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(679, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditPracovnik)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditArtikel)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOperacia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStredisko)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCasPrestoje)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNorma)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCasOperacia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusyOprava)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusyZle)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusyOK)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditOperacia)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypZ)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditZmena)
        Me.BLayoutControl1.Controls.Add(Me.BDateEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCasZmena)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(851, 181, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(679, 377)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSearchLookUpEditPracovnik
        '
        Me.BSearchLookUpEditPracovnik.CriteriaIgnorovat = False
        Me.BSearchLookUpEditPracovnik.DajLenPrezeranie = False
        Me.BSearchLookUpEditPracovnik.DetailMember = Nothing
        Me.BSearchLookUpEditPracovnik.EditValueObject = Nothing
        Me.BSearchLookUpEditPracovnik.EnterIndex = 0
        Me.BSearchLookUpEditPracovnik.EnterMoveNextControl = True
        Me.BSearchLookUpEditPracovnik.EnterStop = False
        Me.BSearchLookUpEditPracovnik.Funkcie = Nothing
        Me.BSearchLookUpEditPracovnik.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditPracovnik.LinqIFSource = Nothing
        Me.BSearchLookUpEditPracovnik.Location = New System.Drawing.Point(78, 92)
        Me.BSearchLookUpEditPracovnik.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditPracovnik.Name = "BSearchLookUpEditPracovnik"
        Me.BSearchLookUpEditPracovnik.NoUpAndDown = True
        Me.BSearchLookUpEditPracovnik.OknoZVonka = False
        Me.BSearchLookUpEditPracovnik.ParentObject = Nothing
        Me.BSearchLookUpEditPracovnik.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BSearchLookUpEditPracovnik.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditPracovnik.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditPracovnik.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditPracovnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditPracovnik.Properties.NullText = "-"
        Me.BSearchLookUpEditPracovnik.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditPracovnik.Size = New System.Drawing.Size(210, 20)
        Me.BSearchLookUpEditPracovnik.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditPracovnik.TabIndex = 24
        Me.BSearchLookUpEditPracovnik.View = Nothing
        Me.BSearchLookUpEditPracovnik.VypniEditTlacitka = True
        Me.BSearchLookUpEditPracovnik.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditPracovnik.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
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
        Me.BSearchLookUpEditZakazka.Location = New System.Drawing.Point(431, 184)
        Me.BSearchLookUpEditZakazka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
        Me.BSearchLookUpEditZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditZakazka.OknoZVonka = False
        Me.BSearchLookUpEditZakazka.ParentObject = Nothing
        Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditZakazka.Properties.NullText = "-"
        Me.BSearchLookUpEditZakazka.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditZakazka.Size = New System.Drawing.Size(224, 20)
        Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZakazka.TabIndex = 23
        Me.BSearchLookUpEditZakazka.View = Nothing
        Me.BSearchLookUpEditZakazka.VypniEditTlacitka = False
        Me.BSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZakazka.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditArtikel
        '
        Me.BGridLookUpEditArtikel.DetailMember = Nothing
        Me.BGridLookUpEditArtikel.EditValueObject = Nothing
        Me.BGridLookUpEditArtikel.EnterIndex = 0
        Me.BGridLookUpEditArtikel.EnterStop = False
        Me.BGridLookUpEditArtikel.Funkcie = Nothing
        Me.BGridLookUpEditArtikel.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditArtikel.Location = New System.Drawing.Point(78, 184)
        Me.BGridLookUpEditArtikel.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditArtikel.Name = "BGridLookUpEditArtikel"
        Me.BGridLookUpEditArtikel.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditArtikel.NoUpAndDown = False
        Me.BGridLookUpEditArtikel.ParentObject = Nothing
        Me.BGridLookUpEditArtikel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditArtikel.Properties.NullText = "-"
        Me.BGridLookUpEditArtikel.Properties.PopupView = Me.BGridLookUpEdit1View
        Me.BGridLookUpEditArtikel.Size = New System.Drawing.Size(284, 20)
        Me.BGridLookUpEditArtikel.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditArtikel.TabIndex = 22
        Me.BGridLookUpEditArtikel.VypniEditTlacitka = False
        Me.BGridLookUpEditArtikel.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditArtikel.ZapniPictureButtons = False
        '
        'BGridLookUpEdit1View
        '
        Me.BGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit1View.Name = "BGridLookUpEdit1View"
        Me.BGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditOperacia
        '
        Me.BTextEditOperacia.EditValue = ""
        Me.BTextEditOperacia.Enabled = False
        Me.BTextEditOperacia.EnterIndex = 0
        Me.BTextEditOperacia.EnterStop = False
        Me.BTextEditOperacia.HodnotaAutomatickyPamatat = False
        Me.BTextEditOperacia.Location = New System.Drawing.Point(78, 232)
        Me.BTextEditOperacia.MenuManager = Me.BarManagerEdit
        Me.BTextEditOperacia.Name = "BTextEditOperacia"
        Me.BTextEditOperacia.NoUpAndDown = True
        Me.BTextEditOperacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditOperacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOperacia.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.Black
        Me.BTextEditOperacia.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditOperacia.Properties.ReadOnly = True
        Me.BTextEditOperacia.ReadOnlyKeepNormalColors = True
        Me.BTextEditOperacia.Size = New System.Drawing.Size(284, 20)
        Me.BTextEditOperacia.StyleController = Me.BLayoutControl1
        Me.BTextEditOperacia.TabIndex = 21
        '
        'BLookUpEditXnoStredisko
        '
        Me.BLookUpEditXnoStredisko.DajLenPrezeranie = False
        Me.BLookUpEditXnoStredisko.DetailMember = Nothing
        Me.BLookUpEditXnoStredisko.EditValueObject = Nothing
        Me.BLookUpEditXnoStredisko.EnterIndex = 0
        Me.BLookUpEditXnoStredisko.EnterStop = False
        Me.BLookUpEditXnoStredisko.Funkcie = Nothing
        Me.BLookUpEditXnoStredisko.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXnoStredisko.Location = New System.Drawing.Point(382, 44)
        Me.BLookUpEditXnoStredisko.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoStredisko.Name = "BLookUpEditXnoStredisko"
        Me.BLookUpEditXnoStredisko.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStredisko.NoUpAndDown = True
        Me.BLookUpEditXnoStredisko.ParentObject = Nothing
        Me.BLookUpEditXnoStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoStredisko.Properties.NullText = "-"
        Me.BLookUpEditXnoStredisko.Size = New System.Drawing.Size(273, 20)
        Me.BLookUpEditXnoStredisko.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStredisko.TabIndex = 5
        Me.BLookUpEditXnoStredisko.VypniEditTlacitka = False
        Me.BLookUpEditXnoStredisko.VypniGridTlacitko = False
        Me.BLookUpEditXnoStredisko.VypniNovy = False
        Me.BLookUpEditXnoStredisko.VypniTriBodkyTlacitka = False
        '
        'BTextEditCasPrestoje
        '
        Me.BTextEditCasPrestoje.EnterIndex = 0
        Me.BTextEditCasPrestoje.EnterStop = False
        Me.BTextEditCasPrestoje.HodnotaAutomatickyPamatat = False
        Me.BTextEditCasPrestoje.Location = New System.Drawing.Point(427, 116)
        Me.BTextEditCasPrestoje.MenuManager = Me.BarManagerEdit
        Me.BTextEditCasPrestoje.Name = "BTextEditCasPrestoje"
        Me.BTextEditCasPrestoje.NoUpAndDown = True
        Me.BTextEditCasPrestoje.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditCasPrestoje.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditCasPrestoje.ReadOnlyKeepNormalColors = True
        Me.BTextEditCasPrestoje.Size = New System.Drawing.Size(135, 20)
        Me.BTextEditCasPrestoje.StyleController = Me.BLayoutControl1
        Me.BTextEditCasPrestoje.TabIndex = 20
        '
        'BTextEditNorma
        '
        Me.BTextEditNorma.EditValue = "100"
        Me.BTextEditNorma.EnterIndex = 0
        Me.BTextEditNorma.EnterStop = False
        Me.BTextEditNorma.HodnotaAutomatickyPamatat = False
        Me.BTextEditNorma.Location = New System.Drawing.Point(563, 333)
        Me.BTextEditNorma.MenuManager = Me.BarManagerEdit
        Me.BTextEditNorma.Name = "BTextEditNorma"
        Me.BTextEditNorma.NoUpAndDown = True
        Me.BTextEditNorma.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BTextEditNorma.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.BTextEditNorma.Properties.Appearance.Options.UseFont = True
        Me.BTextEditNorma.Properties.Appearance.Options.UseForeColor = True
        Me.BTextEditNorma.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditNorma.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditNorma.Properties.DisplayFormat.FormatString = "#.0"
        Me.BTextEditNorma.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditNorma.Properties.ReadOnly = True
        Me.BTextEditNorma.ReadOnlyKeepNormalColors = True
        Me.BTextEditNorma.Size = New System.Drawing.Size(70, 20)
        Me.BTextEditNorma.StyleController = Me.BLayoutControl1
        Me.BTextEditNorma.TabIndex = 17
        Me.BTextEditNorma.TabStop = False
        '
        'BCalcEditCasOperacia
        '
        Me.BCalcEditCasOperacia.EnterIndex = 0
        Me.BCalcEditCasOperacia.EnterStop = False
        Me.BCalcEditCasOperacia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCasOperacia.Location = New System.Drawing.Point(78, 280)
        Me.BCalcEditCasOperacia.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCasOperacia.Name = "BCalcEditCasOperacia"
        Me.BCalcEditCasOperacia.NemenitDisabledColor = False
        Me.BCalcEditCasOperacia.NezobrazovatKalkulacku = True
        Me.BCalcEditCasOperacia.NezobrazovatNulu = False
        Me.BCalcEditCasOperacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCasOperacia.Size = New System.Drawing.Size(142, 20)
        Me.BCalcEditCasOperacia.StyleController = Me.BLayoutControl1
        Me.BCalcEditCasOperacia.TabIndex = 15
        Me.BCalcEditCasOperacia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusyOprava
        '
        Me.BCalcEditKusyOprava.EnterIndex = 0
        Me.BCalcEditKusyOprava.EnterStop = False
        Me.BCalcEditKusyOprava.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusyOprava.Location = New System.Drawing.Point(522, 256)
        Me.BCalcEditKusyOprava.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusyOprava.Name = "BCalcEditKusyOprava"
        Me.BCalcEditKusyOprava.NemenitDisabledColor = False
        Me.BCalcEditKusyOprava.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyOprava.NezobrazovatNulu = False
        Me.BCalcEditKusyOprava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKusyOprava.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditKusyOprava.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusyOprava.TabIndex = 14
        Me.BCalcEditKusyOprava.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusyZle
        '
        Me.BCalcEditKusyZle.EnterIndex = 0
        Me.BCalcEditKusyZle.EnterStop = False
        Me.BCalcEditKusyZle.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusyZle.Location = New System.Drawing.Point(285, 256)
        Me.BCalcEditKusyZle.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusyZle.Name = "BCalcEditKusyZle"
        Me.BCalcEditKusyZle.NemenitDisabledColor = False
        Me.BCalcEditKusyZle.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyZle.NezobrazovatNulu = False
        Me.BCalcEditKusyZle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKusyZle.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditKusyZle.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusyZle.TabIndex = 13
        Me.BCalcEditKusyZle.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusyOK
        '
        Me.BCalcEditKusyOK.EnterIndex = 0
        Me.BCalcEditKusyOK.EnterStop = False
        Me.BCalcEditKusyOK.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusyOK.Location = New System.Drawing.Point(78, 256)
        Me.BCalcEditKusyOK.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusyOK.Name = "BCalcEditKusyOK"
        Me.BCalcEditKusyOK.NemenitDisabledColor = False
        Me.BCalcEditKusyOK.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyOK.NezobrazovatNulu = False
        Me.BCalcEditKusyOK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKusyOK.Size = New System.Drawing.Size(142, 20)
        Me.BCalcEditKusyOK.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusyOK.TabIndex = 12
        Me.BCalcEditKusyOK.ZobrazovatNulyZaDesCiarkou = False
        '
        'BGridLookUpEditOperacia
        '
        Me.BGridLookUpEditOperacia.EditValue = "-"
        Me.BGridLookUpEditOperacia.EditValueObject = Nothing
        Me.BGridLookUpEditOperacia.EnterIndex = 0
        Me.BGridLookUpEditOperacia.EnterStop = False
        Me.BGridLookUpEditOperacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditOperacia.Location = New System.Drawing.Point(78, 208)
        Me.BGridLookUpEditOperacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditOperacia.Name = "BGridLookUpEditOperacia"
        Me.BGridLookUpEditOperacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditOperacia.NoUpAndDown = True
        Me.BGridLookUpEditOperacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditOperacia.Properties.NullText = "-"
        Me.BGridLookUpEditOperacia.Size = New System.Drawing.Size(284, 20)
        Me.BGridLookUpEditOperacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditOperacia.TabIndex = 11
        Me.BGridLookUpEditOperacia.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditTypZ
        '
        Me.BImageComboBoxEditTypZ.EnterIndex = 0
        Me.BImageComboBoxEditTypZ.EnterStop = False
        Me.BImageComboBoxEditTypZ.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditTypZ.Location = New System.Drawing.Point(382, 68)
        Me.BImageComboBoxEditTypZ.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTypZ.Name = "BImageComboBoxEditTypZ"
        Me.BImageComboBoxEditTypZ.NoUpAndDown = True
        Me.BImageComboBoxEditTypZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTypZ.Size = New System.Drawing.Size(180, 20)
        Me.BImageComboBoxEditTypZ.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTypZ.TabIndex = 7
        '
        'BGridLookUpEditZmena
        '
        Me.BGridLookUpEditZmena.EditValueObject = Nothing
        Me.BGridLookUpEditZmena.EnterIndex = 0
        Me.BGridLookUpEditZmena.EnterStop = False
        Me.BGridLookUpEditZmena.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditZmena.Location = New System.Drawing.Point(78, 68)
        Me.BGridLookUpEditZmena.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditZmena.Name = "BGridLookUpEditZmena"
        Me.BGridLookUpEditZmena.NoCriteriaAutoHodnota = True
        Me.BGridLookUpEditZmena.NoUpAndDown = True
        Me.BGridLookUpEditZmena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditZmena.Properties.NullText = "-"
        Me.BGridLookUpEditZmena.Size = New System.Drawing.Size(210, 20)
        Me.BGridLookUpEditZmena.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditZmena.TabIndex = 6
        Me.BGridLookUpEditZmena.VypniTriBodkyTlacitka = False
        '
        'BDateEdit1
        '
        Me.BDateEdit1.EditValue = Nothing
        Me.BDateEdit1.EnterIndex = 0
        Me.BDateEdit1.EnterStop = False
        Me.BDateEdit1.HodnotaAutomatickyPamatat = True
        Me.BDateEdit1.Location = New System.Drawing.Point(78, 44)
        Me.BDateEdit1.MenuManager = Me.BarManagerEdit
        Me.BDateEdit1.Name = "BDateEdit1"
        Me.BDateEdit1.NoUpAndDown = True
        Me.BDateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit1.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEdit1.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEdit1.Size = New System.Drawing.Size(119, 20)
        Me.BDateEdit1.StyleController = Me.BLayoutControl1
        Me.BDateEdit1.TabIndex = 4
        '
        'BTextEditCasZmena
        '
        Me.BTextEditCasZmena.EnterIndex = 0
        Me.BTextEditCasZmena.EnterStop = False
        Me.BTextEditCasZmena.HodnotaAutomatickyPamatat = True
        Me.BTextEditCasZmena.Location = New System.Drawing.Point(427, 92)
        Me.BTextEditCasZmena.Name = "BTextEditCasZmena"
        Me.BTextEditCasZmena.NoUpAndDown = True
        Me.BTextEditCasZmena.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditCasZmena.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditCasZmena.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditCasZmena.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditCasZmena.Properties.Mask.EditMask = """d"""
        Me.BTextEditCasZmena.ReadOnlyKeepNormalColors = True
        Me.BTextEditCasZmena.Size = New System.Drawing.Size(135, 20)
        Me.BTextEditCasZmena.StyleController = Me.BLayoutControl1
        Me.BTextEditCasZmena.TabIndex = 19
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(679, 377)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItem3, Me.LayoutControlItem15, Me.LayoutControlItem6, Me.LayoutControlItemPrac, Me.SimpleLabelItem1, Me.EmptySpaceItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 10, 10, 10)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(659, 140)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        Me.LayoutControlGroup2.Text = "Pracovník"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEdit1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem1.Text = "Dátum"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(61, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(189, 20)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(91, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoStredisko
        Me.LayoutControlItem2.Location = New System.Drawing.Point(304, 20)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(343, 24)
        Me.LayoutControlItem2.Text = "Stredisko"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BImageComboBoxEditTypZ
        Me.LayoutControlItem4.Location = New System.Drawing.Point(304, 44)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem4.Text = "Typ zmeny"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(61, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(554, 44)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(93, 72)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BGridLookUpEditZmena
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(280, 24)
        Me.LayoutControlItem3.Text = "Zmena"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditCasZmena
        Me.LayoutControlItem15.CustomizationFormText = "Čas za zmenu"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(304, 68)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem15.Text = "Čas za smenu (v min.)"
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditCasPrestoje
        Me.LayoutControlItem6.Location = New System.Drawing.Point(304, 92)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem6.Text = "Prestoje - čas (v min.)"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItemPrac
        '
        Me.LayoutControlItemPrac.Control = Me.BSearchLookUpEditPracovnik
        Me.LayoutControlItemPrac.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItemPrac.Name = "LayoutControlItemPrac"
        Me.LayoutControlItemPrac.Size = New System.Drawing.Size(280, 48)
        Me.LayoutControlItemPrac.Text = "Pracovník"
        Me.LayoutControlItemPrac.TextSize = New System.Drawing.Size(61, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(647, 20)
        Me.SimpleLabelItem1.Text = "Pracovník"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(57, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(280, 20)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(24, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(24, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(24, 96)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.LayoutControlItem12, Me.EmptySpaceItem4, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem9, Me.LayoutControlItem8, Me.EmptySpaceItem3, Me.LayoutControlItem13, Me.LayoutControlItemArtikel, Me.LayoutControlItemTxtOperacia, Me.LayoutControlItemZakazka, Me.SimpleLabelItem2, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem10})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 10, 10, 10)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(659, 217)
        Me.LayoutControlGroup3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        Me.LayoutControlGroup3.Text = "Výkon"
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(625, 169)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(22, 24)
        Me.EmptySpaceItem5.Text = "%"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(61, 0)
        Me.EmptySpaceItem5.TextVisible = True
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(222, 169)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(252, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditCasOperacia
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(212, 77)
        Me.LayoutControlItem12.Text = "Čas (v min.)"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(61, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(222, 116)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(425, 53)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditKusyZle
        Me.LayoutControlItem10.Location = New System.Drawing.Point(222, 92)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(206, 24)
        Me.LayoutControlItem10.Text = "Kusy - zlé"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(46, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCalcEditKusyOprava
        Me.LayoutControlItem11.Location = New System.Drawing.Point(438, 92)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(209, 24)
        Me.LayoutControlItem11.Text = "Kusy - oprava"
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditKusyOK
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(212, 24)
        Me.LayoutControlItem9.Text = "Kusy - dobré"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BGridLookUpEditOperacia
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(354, 24)
        Me.LayoutControlItem8.Text = "Operácia"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(61, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(375, 44)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(272, 48)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.Control = Me.BTextEditNorma
        Me.LayoutControlItem13.Location = New System.Drawing.Point(474, 169)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(151, 24)
        Me.LayoutControlItem13.Text = "Plnenie normy:"
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItemArtikel
        '
        Me.LayoutControlItemArtikel.Control = Me.BGridLookUpEditArtikel
        Me.LayoutControlItemArtikel.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItemArtikel.Name = "LayoutControlItemArtikel"
        Me.LayoutControlItemArtikel.Size = New System.Drawing.Size(354, 24)
        Me.LayoutControlItemArtikel.Text = "Výrobok"
        Me.LayoutControlItemArtikel.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItemTxtOperacia
        '
        Me.LayoutControlItemTxtOperacia.AppearanceItemCaption.ForeColor = System.Drawing.Color.Black
        Me.LayoutControlItemTxtOperacia.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItemTxtOperacia.Control = Me.BTextEditOperacia
        Me.LayoutControlItemTxtOperacia.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItemTxtOperacia.Name = "LayoutControlItemTxtOperacia"
        Me.LayoutControlItemTxtOperacia.Size = New System.Drawing.Size(354, 24)
        Me.LayoutControlItemTxtOperacia.Text = "Operácia"
        Me.LayoutControlItemTxtOperacia.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItemZakazka
        '
        Me.LayoutControlItemZakazka.Control = Me.BSearchLookUpEditZakazka
        Me.LayoutControlItemZakazka.Location = New System.Drawing.Point(375, 20)
        Me.LayoutControlItemZakazka.Name = "LayoutControlItemZakazka"
        Me.LayoutControlItemZakazka.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItemZakazka.Text = "Zákazka"
        Me.LayoutControlItemZakazka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemZakazka.TextSize = New System.Drawing.Size(39, 13)
        Me.LayoutControlItemZakazka.TextToControlDistance = 5
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(647, 20)
        Me.SimpleLabelItem2.Text = "Výkon"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(35, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(354, 20)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(21, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(21, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(21, 72)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(212, 92)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 101)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(428, 92)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditUkolovyListokNortevik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(679, 452)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditUkolovyListokNortevik"
        Me.Text = "Úkolový lístok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditPracovnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditArtikel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOperacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStredisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCasPrestoje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNorma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCasOperacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyOprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyZle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyOK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditOperacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditZmena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCasZmena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTxtOperacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLookUpEditXnoStredisko As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BImageComboBoxEditTypZ As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BGridLookUpEditZmena As ObneDor.Fw.Win.bGridLookUpEdit = New ObneDor.Fw.Win.bGridLookUpEdit()
    Friend WithEvents BDateEdit1 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditCasOperacia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditKusyOprava As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditKusyZle As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditKusyOK As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BGridLookUpEditOperacia As ObneDor.Fw.Win.bGridLookUpEdit
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditNorma As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCasZmena As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCasPrestoje As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditOperacia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemTxtOperacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditArtikel As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemArtikel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditZakazka As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemZakazka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditPracovnik As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPrac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem

End Class
End Namespace

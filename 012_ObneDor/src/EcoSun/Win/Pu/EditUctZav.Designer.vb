Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditUctZav
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUctZav))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditSchvalenaDna = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZostavenaDna = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditRiadkyPoHS = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZamknuty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckedComboBoxEditHS = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLookUpEditDefinicia = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditObdOd = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditObdDo = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BImageComboBoxStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxUctJednotka = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditDorovnatRozdiely = New ObneDor.Fw.Win.bCheckEdit()
        Me.ButtonEditCestaNaUlozenieXML = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpEditObdOdMin = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditObdDoMin = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemObdobieOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObdobieOd1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayCestanaUlozenieDanPrehladov = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemZostavenaDna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSchvalenaDna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemObdobieOdMin = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObdobieDoMin = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BDateEditSchvalenaDna.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditSchvalenaDna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZostavenaDna.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZostavenaDna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRiadkyPoHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZamknuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDefinicia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxUctJednotka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDorovnatRozdiely.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditCestaNaUlozenieXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdOdMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdDoMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobieOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobieOd1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayCestanaUlozenieDanPrehladov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZostavenaDna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSchvalenaDna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobieOdMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobieDoMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BDateEditSchvalenaDna)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZostavenaDna)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRiadkyPoHS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZamknuty)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDefinicia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxTyp)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdOd)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdDo)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxStav)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxUctJednotka)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDorovnatRozdiely)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditCestaNaUlozenieXML)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdOdMin)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdDoMin)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(533, 304, 426, 486)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BDateEditSchvalenaDna
        '
        resources.ApplyResources(Me.BDateEditSchvalenaDna, "BDateEditSchvalenaDna")
        Me.BDateEditSchvalenaDna.EnterIndex = 0
        Me.BDateEditSchvalenaDna.EnterStop = False
        Me.BDateEditSchvalenaDna.HodnotaAutomatickyPamatat = False
        Me.BDateEditSchvalenaDna.MenuManager = Me.BarManagerEdit
        Me.BDateEditSchvalenaDna.Name = "BDateEditSchvalenaDna"
        Me.BDateEditSchvalenaDna.NoUpAndDown = True
        Me.BDateEditSchvalenaDna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditSchvalenaDna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditSchvalenaDna.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditSchvalenaDna.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditSchvalenaDna.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditSchvalenaDna.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditSchvalenaDna.StyleController = Me.BLayoutControl1
        '
        'BDateEditZostavenaDna
        '
        resources.ApplyResources(Me.BDateEditZostavenaDna, "BDateEditZostavenaDna")
        Me.BDateEditZostavenaDna.EnterIndex = 0
        Me.BDateEditZostavenaDna.EnterStop = False
        Me.BDateEditZostavenaDna.HodnotaAutomatickyPamatat = False
        Me.BDateEditZostavenaDna.MenuManager = Me.BarManagerEdit
        Me.BDateEditZostavenaDna.Name = "BDateEditZostavenaDna"
        Me.BDateEditZostavenaDna.NoUpAndDown = True
        Me.BDateEditZostavenaDna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZostavenaDna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZostavenaDna.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZostavenaDna.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZostavenaDna.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZostavenaDna.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZostavenaDna.StyleController = Me.BLayoutControl1
        '
        'BCheckEditRiadkyPoHS
        '
        Me.BCheckEditRiadkyPoHS.EnterIndex = 0
        Me.BCheckEditRiadkyPoHS.EnterStop = False
        Me.BCheckEditRiadkyPoHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRiadkyPoHS, "BCheckEditRiadkyPoHS")
        Me.BCheckEditRiadkyPoHS.MenuManager = Me.BarManagerEdit
        Me.BCheckEditRiadkyPoHS.Name = "BCheckEditRiadkyPoHS"
        Me.BCheckEditRiadkyPoHS.Properties.Caption = resources.GetString("BCheckEditRiadkyPoHS.Properties.Caption")
        Me.BCheckEditRiadkyPoHS.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZamknuty
        '
        Me.BCheckEditZamknuty.EnterIndex = 0
        Me.BCheckEditZamknuty.EnterStop = False
        Me.BCheckEditZamknuty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZamknuty, "BCheckEditZamknuty")
        Me.BCheckEditZamknuty.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZamknuty.Name = "BCheckEditZamknuty"
        Me.BCheckEditZamknuty.Properties.Caption = resources.GetString("BCheckEditZamknuty.Properties.Caption")
        Me.BCheckEditZamknuty.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditHS
        '
        Me.BCheckedComboBoxEditHS.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditHS, "BCheckedComboBoxEditHS")
        Me.BCheckedComboBoxEditHS.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditHS.Name = "BCheckedComboBoxEditHS"
        Me.BCheckedComboBoxEditHS.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditHS.NoUpAndDown = False
        Me.BCheckedComboBoxEditHS.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditHS.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditHS.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditDefinicia
        '
        Me.BLookUpEditDefinicia.DajLenPrezeranie = False
        Me.BLookUpEditDefinicia.EditValueObject = Nothing
        Me.BLookUpEditDefinicia.EnterIndex = 0
        Me.BLookUpEditDefinicia.EnterMoveNextControl = True
        Me.BLookUpEditDefinicia.EnterStop = False
        Me.BLookUpEditDefinicia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDefinicia, "BLookUpEditDefinicia")
        Me.BLookUpEditDefinicia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDefinicia.Name = "BLookUpEditDefinicia"
        Me.BLookUpEditDefinicia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDefinicia.NoUpAndDown = True
        CType(Me.BLookUpEditDefinicia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDefinicia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDefinicia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDefinicia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDefinicia.Properties.NullText = resources.GetString("BLookUpEditDefinicia.Properties.NullText")
        Me.BLookUpEditDefinicia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDefinicia.VypniTriBodkyTlacitka = False
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxTyp
        '
        Me.BImageComboBoxTyp.EnterIndex = 0
        Me.BImageComboBoxTyp.EnterMoveNextControl = True
        Me.BImageComboBoxTyp.EnterStop = False
        Me.BImageComboBoxTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxTyp, "BImageComboBoxTyp")
        Me.BImageComboBoxTyp.Name = "BImageComboBoxTyp"
        Me.BImageComboBoxTyp.NoUpAndDown = True
        CType(Me.BImageComboBoxTyp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxTyp.Properties.NullText = resources.GetString("BImageComboBoxTyp.Properties.NullText")
        Me.BImageComboBoxTyp.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditObdOd
        '
        Me.BLookUpEditObdOd.DajLenPrezeranie = False
        Me.BLookUpEditObdOd.EditValueObject = Nothing
        Me.BLookUpEditObdOd.EnterIndex = 0
        Me.BLookUpEditObdOd.EnterStop = False
        Me.BLookUpEditObdOd.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditObdOd, "BLookUpEditObdOd")
        Me.BLookUpEditObdOd.Name = "BLookUpEditObdOd"
        Me.BLookUpEditObdOd.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdOd.NoUpAndDown = True
        Me.BLookUpEditObdOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditObdOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditObdOd.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObdOd.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditObdDo
        '
        Me.BLookUpEditObdDo.DajLenPrezeranie = False
        Me.BLookUpEditObdDo.EditValueObject = Nothing
        Me.BLookUpEditObdDo.EnterIndex = 0
        Me.BLookUpEditObdDo.EnterStop = False
        Me.BLookUpEditObdDo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditObdDo, "BLookUpEditObdDo")
        Me.BLookUpEditObdDo.Name = "BLookUpEditObdDo"
        Me.BLookUpEditObdDo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdDo.NoUpAndDown = True
        Me.BLookUpEditObdDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditObdDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditObdDo.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObdDo.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxStav
        '
        Me.BImageComboBoxStav.EnterIndex = 0
        Me.BImageComboBoxStav.EnterMoveNextControl = True
        Me.BImageComboBoxStav.EnterStop = False
        Me.BImageComboBoxStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxStav, "BImageComboBoxStav")
        Me.BImageComboBoxStav.Name = "BImageComboBoxStav"
        Me.BImageComboBoxStav.NoUpAndDown = True
        CType(Me.BImageComboBoxStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxStav.Properties.NullText = resources.GetString("BImageComboBoxStav.Properties.NullText")
        Me.BImageComboBoxStav.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxUctJednotka
        '
        Me.BImageComboBoxUctJednotka.EnterIndex = 0
        Me.BImageComboBoxUctJednotka.EnterMoveNextControl = True
        Me.BImageComboBoxUctJednotka.EnterStop = False
        Me.BImageComboBoxUctJednotka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxUctJednotka, "BImageComboBoxUctJednotka")
        Me.BImageComboBoxUctJednotka.Name = "BImageComboBoxUctJednotka"
        Me.BImageComboBoxUctJednotka.NoUpAndDown = True
        CType(Me.BImageComboBoxUctJednotka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxUctJednotka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxUctJednotka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxUctJednotka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxUctJednotka.Properties.NullText = resources.GetString("BImageComboBoxUctJednotka.Properties.NullText")
        Me.BImageComboBoxUctJednotka.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDorovnatRozdiely
        '
        Me.BCheckEditDorovnatRozdiely.EnterIndex = 0
        Me.BCheckEditDorovnatRozdiely.EnterStop = False
        Me.BCheckEditDorovnatRozdiely.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDorovnatRozdiely, "BCheckEditDorovnatRozdiely")
        Me.BCheckEditDorovnatRozdiely.Name = "BCheckEditDorovnatRozdiely"
        Me.BCheckEditDorovnatRozdiely.Properties.Caption = resources.GetString("BCheckEditDorovnatRozdiely.Properties.Caption")
        Me.BCheckEditDorovnatRozdiely.StyleController = Me.BLayoutControl1
        '
        'ButtonEditCestaNaUlozenieXML
        '
        Me.ButtonEditCestaNaUlozenieXML.EnterIndex = 0
        Me.ButtonEditCestaNaUlozenieXML.EnterStop = False
        Me.ButtonEditCestaNaUlozenieXML.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.ButtonEditCestaNaUlozenieXML, "ButtonEditCestaNaUlozenieXML")
        Me.ButtonEditCestaNaUlozenieXML.Name = "ButtonEditCestaNaUlozenieXML"
        Me.ButtonEditCestaNaUlozenieXML.NoUpAndDown = True
        Me.ButtonEditCestaNaUlozenieXML.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ButtonEditCestaNaUlozenieXML.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ButtonEditCestaNaUlozenieXML.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditObdOdMin
        '
        Me.BLookUpEditObdOdMin.DajLenPrezeranie = False
        Me.BLookUpEditObdOdMin.EditValueObject = Nothing
        Me.BLookUpEditObdOdMin.EnterIndex = 0
        Me.BLookUpEditObdOdMin.EnterStop = False
        Me.BLookUpEditObdOdMin.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditObdOdMin, "BLookUpEditObdOdMin")
        Me.BLookUpEditObdOdMin.Name = "BLookUpEditObdOdMin"
        Me.BLookUpEditObdOdMin.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdOdMin.NoUpAndDown = True
        Me.BLookUpEditObdOdMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditObdOdMin.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditObdOdMin.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObdOdMin.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditObdDoMin
        '
        Me.BLookUpEditObdDoMin.DajLenPrezeranie = False
        Me.BLookUpEditObdDoMin.EditValueObject = Nothing
        Me.BLookUpEditObdDoMin.EnterIndex = 0
        Me.BLookUpEditObdDoMin.EnterStop = False
        Me.BLookUpEditObdDoMin.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditObdDoMin, "BLookUpEditObdDoMin")
        Me.BLookUpEditObdDoMin.Name = "BLookUpEditObdDoMin"
        Me.BLookUpEditObdDoMin.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdDoMin.NoUpAndDown = True
        Me.BLookUpEditObdDoMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditObdDoMin.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditObdDoMin.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObdDoMin.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem10, Me.EmptySpaceItem1, Me.LayoutControlItemObdobieOd, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItemObdobieOd1, Me.EmptySpaceItem3, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.EmptySpaceItem2, Me.SimpleLabelItem1, Me.LayCestanaUlozenieDanPrehladov, Me.EmptySpaceItem6, Me.BLayoutControlItem1, Me.EmptySpaceItem7, Me.BLayoutControlItemZostavenaDna, Me.BLayoutControlItemSchvalenaDna, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3, Me.BEmptySpaceItem4, Me.LayoutControlItemObdobieOdMin, Me.LayoutControlItemObdobieDoMin, Me.BEmptySpaceItem1, Me.BEmptySpaceItem5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(491, 374)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditDefinicia
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(471, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BImageComboBoxTyp
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(125, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(259, 168)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(212, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemObdobieOd
        '
        Me.LayoutControlItemObdobieOd.Control = Me.BLookUpEditObdOd
        resources.ApplyResources(Me.LayoutControlItemObdobieOd, "LayoutControlItemObdobieOd")
        Me.LayoutControlItemObdobieOd.Location = New System.Drawing.Point(135, 24)
        Me.LayoutControlItemObdobieOd.Name = "LayoutControlItemObdobieOd"
        Me.LayoutControlItemObdobieOd.Size = New System.Drawing.Size(130, 24)
        Me.LayoutControlItemObdobieOd.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BImageComboBoxStav
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(125, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(471, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BImageComboBoxUctJednotka
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(135, 72)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(262, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckedComboBoxEditHS
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(471, 24)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItemObdobieOd1
        '
        Me.LayoutControlItemObdobieOd1.Control = Me.BLookUpEditObdDo
        resources.ApplyResources(Me.LayoutControlItemObdobieOd1, "LayoutControlItemObdobieOd1")
        Me.LayoutControlItemObdobieOd1.Location = New System.Drawing.Point(275, 24)
        Me.LayoutControlItemObdobieOd1.Name = "LayoutControlItemObdobieOd1"
        Me.LayoutControlItemObdobieOd1.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItemObdobieOd1.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(397, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(74, 72)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditDorovnatRozdiely
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(259, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditZamknuty
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 220)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(471, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(125, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 192)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(471, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayCestanaUlozenieDanPrehladov
        '
        Me.LayCestanaUlozenieDanPrehladov.Control = Me.ButtonEditCestaNaUlozenieXML
        resources.ApplyResources(Me.LayCestanaUlozenieDanPrehladov, "LayCestanaUlozenieDanPrehladov")
        Me.LayCestanaUlozenieDanPrehladov.Location = New System.Drawing.Point(0, 254)
        Me.LayCestanaUlozenieDanPrehladov.Name = "LayCestanaUlozenieDanPrehladov"
        Me.LayCestanaUlozenieDanPrehladov.Size = New System.Drawing.Size(471, 24)
        Me.LayCestanaUlozenieDanPrehladov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayCestanaUlozenieDanPrehladov.TextSize = New System.Drawing.Size(284, 13)
        Me.LayCestanaUlozenieDanPrehladov.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 244)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(471, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditRiadkyPoHS
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(24, 120)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(447, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 23)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 23)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(24, 24)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemZostavenaDna
        '
        Me.BLayoutControlItemZostavenaDna.Control = Me.BDateEditZostavenaDna
        Me.BLayoutControlItemZostavenaDna.Location = New System.Drawing.Point(0, 288)
        Me.BLayoutControlItemZostavenaDna.Name = "BLayoutControlItemZostavenaDna"
        Me.BLayoutControlItemZostavenaDna.Size = New System.Drawing.Size(136, 24)
        resources.ApplyResources(Me.BLayoutControlItemZostavenaDna, "BLayoutControlItemZostavenaDna")
        Me.BLayoutControlItemZostavenaDna.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemZostavenaDna.TextSize = New System.Drawing.Size(72, 13)
        Me.BLayoutControlItemZostavenaDna.TextToControlDistance = 5
        '
        'BLayoutControlItemSchvalenaDna
        '
        Me.BLayoutControlItemSchvalenaDna.Control = Me.BDateEditSchvalenaDna
        Me.BLayoutControlItemSchvalenaDna.Location = New System.Drawing.Point(0, 312)
        Me.BLayoutControlItemSchvalenaDna.Name = "BLayoutControlItemSchvalenaDna"
        Me.BLayoutControlItemSchvalenaDna.Size = New System.Drawing.Size(136, 24)
        resources.ApplyResources(Me.BLayoutControlItemSchvalenaDna, "BLayoutControlItemSchvalenaDna")
        Me.BLayoutControlItemSchvalenaDna.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemSchvalenaDna.TextSize = New System.Drawing.Size(70, 13)
        Me.BLayoutControlItemSchvalenaDna.TextToControlDistance = 7
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 278)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(471, 10)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(136, 288)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(335, 48)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(0, 336)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(471, 18)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemObdobieOdMin
        '
        Me.LayoutControlItemObdobieOdMin.Control = Me.BLookUpEditObdOdMin
        resources.ApplyResources(Me.LayoutControlItemObdobieOdMin, "LayoutControlItemObdobieOdMin")
        Me.LayoutControlItemObdobieOdMin.Location = New System.Drawing.Point(135, 48)
        Me.LayoutControlItemObdobieOdMin.Name = "LayoutControlItemObdobieOdMin"
        Me.LayoutControlItemObdobieOdMin.Size = New System.Drawing.Size(130, 24)
        Me.LayoutControlItemObdobieOdMin.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItemObdobieDoMin
        '
        Me.LayoutControlItemObdobieDoMin.Control = Me.BLookUpEditObdDoMin
        resources.ApplyResources(Me.LayoutControlItemObdobieDoMin, "LayoutControlItemObdobieDoMin")
        Me.LayoutControlItemObdobieDoMin.Location = New System.Drawing.Point(275, 48)
        Me.LayoutControlItemObdobieDoMin.Name = "LayoutControlItemObdobieDoMin"
        Me.LayoutControlItemObdobieDoMin.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItemObdobieDoMin.TextSize = New System.Drawing.Size(62, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(265, 24)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 48)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 48)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(125, 24)
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditUctZav
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditUctZav"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BDateEditSchvalenaDna.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditSchvalenaDna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZostavenaDna.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZostavenaDna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRiadkyPoHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZamknuty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDefinicia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxUctJednotka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDorovnatRozdiely.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditCestaNaUlozenieXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdOdMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdDoMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobieOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobieOd1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCestanaUlozenieDanPrehladov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZostavenaDna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSchvalenaDna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobieOdMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobieDoMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BLookUpEditDefinicia As Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents BImageComboBoxTyp As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditObdOd As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemObdobieOd As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditObdDo As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemObdobieOd1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxStav As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxUctJednotka As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditHS As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZamknuty As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditDorovnatRozdiely As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents ButtonEditCestaNaUlozenieXML As Fw.Win.bButtonEdit
    Friend WithEvents LayCestanaUlozenieDanPrehladov As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditRiadkyPoHS As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BDateEditSchvalenaDna As Fw.Win.bDateEdit
    Friend WithEvents BDateEditZostavenaDna As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemZostavenaDna As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemSchvalenaDna As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditObdOdMin As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemObdobieOdMin As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditObdDoMin As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemObdobieDoMin As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As Fw.Win.bEmptySpaceItem
End Class
End Namespace

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditStatZdravotPostih
      Inherits ObneDor.Fw.Win._frmEditDetail

    'Form reusuje metódu Dispose pre čistenie zoznamu komponentov.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje ju Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: nasledujúca procedúra je vyžadovaná Windows Form Designerom
    'Môže sa modifikovať pomocou Windows Form Designera.  
    'Neupravovajte ju pomocou editora zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditStatZdravotPostih))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditMieraPoklesu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditInvaliditaDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditInvaliditaOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPracPomerDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPracPomerOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BSearchLookUpEditXnoISCO08 = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditIdentifikator = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditTypIdentifikatora = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSearchLookUpEditXnoZamestnanec = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditMieraPoklesu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditInvaliditaDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditInvaliditaDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditInvaliditaOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditInvaliditaOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPracPomerDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPracPomerDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPracPomerOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPracPomerOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoISCO08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIdentifikator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypIdentifikatora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 203)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(517, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMieraPoklesu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditInvaliditaDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditInvaliditaOd)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPracPomerDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPracPomerOd)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoISCO08)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditIdentifikator)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypIdentifikatora)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoZamestnanec)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(790, 30, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(517, 179)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditMieraPoklesu
        '
        Me.BCalcEditMieraPoklesu.EnterIndex = 0
        Me.BCalcEditMieraPoklesu.EnterStop = False
        Me.BCalcEditMieraPoklesu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMieraPoklesu.Location = New System.Drawing.Point(111, 132)
        Me.BCalcEditMieraPoklesu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMieraPoklesu.Name = "BCalcEditMieraPoklesu"
        Me.BCalcEditMieraPoklesu.NemenitDisabledColor = False
        Me.BCalcEditMieraPoklesu.NezobrazovatKalkulacku = True
        Me.BCalcEditMieraPoklesu.NezobrazovatNulu = False
        Me.BCalcEditMieraPoklesu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMieraPoklesu.Size = New System.Drawing.Size(145, 20)
        Me.BCalcEditMieraPoklesu.StyleController = Me.BLayoutControl1
        Me.BCalcEditMieraPoklesu.TabIndex = 12
        Me.BCalcEditMieraPoklesu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditInvaliditaDo
        '
        Me.BDateEditInvaliditaDo.EditValue = Nothing
        Me.BDateEditInvaliditaDo.EnterIndex = 0
        Me.BDateEditInvaliditaDo.EnterStop = False
        Me.BDateEditInvaliditaDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditInvaliditaDo.Location = New System.Drawing.Point(359, 108)
        Me.BDateEditInvaliditaDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditInvaliditaDo.Name = "BDateEditInvaliditaDo"
        Me.BDateEditInvaliditaDo.NoUpAndDown = True
        Me.BDateEditInvaliditaDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditInvaliditaDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditInvaliditaDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditInvaliditaDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditInvaliditaDo.Size = New System.Drawing.Size(146, 20)
        Me.BDateEditInvaliditaDo.StyleController = Me.BLayoutControl1
        Me.BDateEditInvaliditaDo.TabIndex = 11
        '
        'BDateEditInvaliditaOd
        '
        Me.BDateEditInvaliditaOd.EditValue = Nothing
        Me.BDateEditInvaliditaOd.EnterIndex = 0
        Me.BDateEditInvaliditaOd.EnterStop = False
        Me.BDateEditInvaliditaOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditInvaliditaOd.Location = New System.Drawing.Point(111, 108)
        Me.BDateEditInvaliditaOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditInvaliditaOd.Name = "BDateEditInvaliditaOd"
        Me.BDateEditInvaliditaOd.NoUpAndDown = True
        Me.BDateEditInvaliditaOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditInvaliditaOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditInvaliditaOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditInvaliditaOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditInvaliditaOd.Size = New System.Drawing.Size(145, 20)
        Me.BDateEditInvaliditaOd.StyleController = Me.BLayoutControl1
        Me.BDateEditInvaliditaOd.TabIndex = 10
        '
        'BDateEditPracPomerDo
        '
        Me.BDateEditPracPomerDo.EditValue = Nothing
        Me.BDateEditPracPomerDo.EnterIndex = 0
        Me.BDateEditPracPomerDo.EnterStop = False
        Me.BDateEditPracPomerDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditPracPomerDo.Location = New System.Drawing.Point(359, 84)
        Me.BDateEditPracPomerDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditPracPomerDo.Name = "BDateEditPracPomerDo"
        Me.BDateEditPracPomerDo.NoUpAndDown = True
        Me.BDateEditPracPomerDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPracPomerDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPracPomerDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPracPomerDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPracPomerDo.Size = New System.Drawing.Size(146, 20)
        Me.BDateEditPracPomerDo.StyleController = Me.BLayoutControl1
        Me.BDateEditPracPomerDo.TabIndex = 9
        '
        'BDateEditPracPomerOd
        '
        Me.BDateEditPracPomerOd.EditValue = Nothing
        Me.BDateEditPracPomerOd.EnterIndex = 0
        Me.BDateEditPracPomerOd.EnterStop = False
        Me.BDateEditPracPomerOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditPracPomerOd.Location = New System.Drawing.Point(111, 84)
        Me.BDateEditPracPomerOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditPracPomerOd.Name = "BDateEditPracPomerOd"
        Me.BDateEditPracPomerOd.NoUpAndDown = True
        Me.BDateEditPracPomerOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPracPomerOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPracPomerOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPracPomerOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPracPomerOd.Size = New System.Drawing.Size(145, 20)
        Me.BDateEditPracPomerOd.StyleController = Me.BLayoutControl1
        Me.BDateEditPracPomerOd.TabIndex = 8
        '
        'BSearchLookUpEditXnoISCO08
        '
        Me.BSearchLookUpEditXnoISCO08.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoISCO08.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoISCO08.DetailMember = Nothing
        Me.BSearchLookUpEditXnoISCO08.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoISCO08.EnterIndex = 0
        Me.BSearchLookUpEditXnoISCO08.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoISCO08.EnterStop = False
        Me.BSearchLookUpEditXnoISCO08.Funkcie = Nothing
        Me.BSearchLookUpEditXnoISCO08.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoISCO08.Location = New System.Drawing.Point(111, 60)
        Me.BSearchLookUpEditXnoISCO08.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoISCO08.Name = "BSearchLookUpEditXnoISCO08"
        Me.BSearchLookUpEditXnoISCO08.NoUpAndDown = True
        Me.BSearchLookUpEditXnoISCO08.OknoZVonka = False
        Me.BSearchLookUpEditXnoISCO08.ParentObject = Nothing
        Me.BSearchLookUpEditXnoISCO08.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoISCO08.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoISCO08.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoISCO08.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoISCO08.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoISCO08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoISCO08.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoISCO08.Properties.PopupView = Me.BSearchLookUpEditXno2View
        Me.BSearchLookUpEditXnoISCO08.Size = New System.Drawing.Size(394, 20)
        Me.BSearchLookUpEditXnoISCO08.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoISCO08.TabIndex = 7
        Me.BSearchLookUpEditXnoISCO08.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoISCO08.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoISCO08.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno2View
        '
        Me.BSearchLookUpEditXno2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno2View.Name = "BSearchLookUpEditXno2View"
        Me.BSearchLookUpEditXno2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno2View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditIdentifikator
        '
        Me.BTextEditIdentifikator.EnterIndex = 0
        Me.BTextEditIdentifikator.EnterStop = False
        Me.BTextEditIdentifikator.HodnotaAutomatickyPamatat = False
        Me.BTextEditIdentifikator.Location = New System.Drawing.Point(359, 36)
        Me.BTextEditIdentifikator.MenuManager = Me.BarManagerEdit
        Me.BTextEditIdentifikator.Name = "BTextEditIdentifikator"
        Me.BTextEditIdentifikator.NoUpAndDown = True
        Me.BTextEditIdentifikator.ReadOnlyKeepNormalColors = True
        Me.BTextEditIdentifikator.Size = New System.Drawing.Size(146, 20)
        Me.BTextEditIdentifikator.StyleController = Me.BLayoutControl1
        Me.BTextEditIdentifikator.TabIndex = 6
        '
        'BImageComboBoxEditTypIdentifikatora
        '
        Me.BImageComboBoxEditTypIdentifikatora.EnterIndex = 0
        Me.BImageComboBoxEditTypIdentifikatora.EnterStop = False
        Me.BImageComboBoxEditTypIdentifikatora.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTypIdentifikatora.Location = New System.Drawing.Point(111, 36)
        Me.BImageComboBoxEditTypIdentifikatora.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTypIdentifikatora.Name = "BImageComboBoxEditTypIdentifikatora"
        Me.BImageComboBoxEditTypIdentifikatora.NoUpAndDown = True
        Me.BImageComboBoxEditTypIdentifikatora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTypIdentifikatora.Size = New System.Drawing.Size(145, 20)
        Me.BImageComboBoxEditTypIdentifikatora.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTypIdentifikatora.TabIndex = 5
        '
        'BSearchLookUpEditXnoZamestnanec
        '
        Me.BSearchLookUpEditXnoZamestnanec.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoZamestnanec.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoZamestnanec.DetailMember = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.EnterIndex = 0
        Me.BSearchLookUpEditXnoZamestnanec.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoZamestnanec.EnterStop = False
        Me.BSearchLookUpEditXnoZamestnanec.Funkcie = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoZamestnanec.Location = New System.Drawing.Point(111, 12)
        Me.BSearchLookUpEditXnoZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoZamestnanec.Name = "BSearchLookUpEditXnoZamestnanec"
        Me.BSearchLookUpEditXnoZamestnanec.NoUpAndDown = True
        Me.BSearchLookUpEditXnoZamestnanec.OknoZVonka = False
        Me.BSearchLookUpEditXnoZamestnanec.ParentObject = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoZamestnanec.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoZamestnanec.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoZamestnanec.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoZamestnanec.Size = New System.Drawing.Size(394, 20)
        Me.BSearchLookUpEditXnoZamestnanec.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoZamestnanec.TabIndex = 4
        Me.BSearchLookUpEditXnoZamestnanec.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoZamestnanec.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoZamestnanec.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.EmptySpaceItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(517, 179)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSearchLookUpEditXnoZamestnanec
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(497, 24)
        Me.BLayoutControlItem1.Text = "Zamestnanec"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(497, 15)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BImageComboBoxEditTypIdentifikatora
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(248, 24)
        Me.BLayoutControlItem2.Text = "Typ identifikátora"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditIdentifikator
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(248, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(249, 24)
        Me.BLayoutControlItem3.Text = "Identifikátor"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSearchLookUpEditXnoISCO08
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(497, 24)
        Me.BLayoutControlItem4.Text = "Kód SK ISCO-08"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BDateEditPracPomerOd
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(248, 24)
        Me.BLayoutControlItem5.Text = "Začiatok PP"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BDateEditPracPomerDo
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(248, 72)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(249, 24)
        Me.BLayoutControlItem6.Text = "Koniec PP"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BDateEditInvaliditaOd
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(248, 24)
        Me.BLayoutControlItem7.Text = "Invalidita OD"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BDateEditInvaliditaDo
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(248, 96)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(249, 24)
        Me.BLayoutControlItem8.Text = "Invalidita DO"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCalcEditMieraPoklesu
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(248, 24)
        Me.BLayoutControlItem9.Text = "Miera poklesu (%)"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(248, 120)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(249, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditStatZdravotPostih
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(517, 247)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditStatZdravotPostih"
        Me.Text = "Zamestnanec so zdravotným postihnutím"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditMieraPoklesu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditInvaliditaDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditInvaliditaDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditInvaliditaOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditInvaliditaOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPracPomerDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPracPomerDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPracPomerOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPracPomerOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoISCO08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIdentifikator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypIdentifikatora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSearchLookUpEditXnoZamestnanec As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BDateEditInvaliditaDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditInvaliditaOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditPracPomerDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditPracPomerOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BSearchLookUpEditXnoISCO08 As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditIdentifikator As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BImageComboBoxEditTypIdentifikatora As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMieraPoklesu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace

Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditTrasaZah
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTrasaZah))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoPrichodMesto = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoOdchodMesto = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditKmSpolu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKmMesto = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcPrichodStat = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.bDateEditPrichodCas = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXpcOdchodStat = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditPrichodHranica = New ObneDor.Fw.Win.bCheckEdit()
        Me.bDateEditOdchodCas = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXpcVozidlo = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcSposobDopravy = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditOdchodHranica = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrichodMesto = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoPrichodMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoOdchodMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKmSpolu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKmMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcPrichodStat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditPrichodCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditPrichodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcOdchodStat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrichodHranica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditOdchodCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditOdchodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSposobDopravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOdchodHranica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrichodMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPrichodMesto)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoOdchodMesto)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKmSpolu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKmMesto)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcPrichodStat)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditPrichodCas)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcOdchodStat)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrichodHranica)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditOdchodCas)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcVozidlo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSposobDopravy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOdchodHranica)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(670, 171, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpEditXnoPrichodMesto
        '
        Me.BLookUpEditXnoPrichodMesto.DajLenPrezeranie = False
        Me.BLookUpEditXnoPrichodMesto.DetailMember = Nothing
        Me.BLookUpEditXnoPrichodMesto.EditValueObject = Nothing
        Me.BLookUpEditXnoPrichodMesto.EnterIndex = 0
        Me.BLookUpEditXnoPrichodMesto.EnterMoveNextControl = True
        Me.BLookUpEditXnoPrichodMesto.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoPrichodMesto.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoPrichodMesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPrichodMesto, "BLookUpEditXnoPrichodMesto")
        Me.BLookUpEditXnoPrichodMesto.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPrichodMesto.Name = "BLookUpEditXnoPrichodMesto"
        Me.BLookUpEditXnoPrichodMesto.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPrichodMesto.NoUpAndDown = True
        Me.BLookUpEditXnoPrichodMesto.ParentObject = Nothing
        Me.BLookUpEditXnoPrichodMesto.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPrichodMesto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoPrichodMesto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPrichodMesto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrichodMesto.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPrichodMesto.Properties.NullText = resources.GetString("BLookUpEditXnoPrichodMesto.Properties.NullText")
        Me.BLookUpEditXnoPrichodMesto.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPrichodMesto.VypniEditTlacitka = False
        Me.BLookUpEditXnoPrichodMesto.VypniGridTlacitko = False
        Me.BLookUpEditXnoPrichodMesto.VypniNovy = False
        Me.BLookUpEditXnoPrichodMesto.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoOdchodMesto
        '
        Me.BLookUpEditXnoOdchodMesto.DajLenPrezeranie = False
        Me.BLookUpEditXnoOdchodMesto.DetailMember = Nothing
        Me.BLookUpEditXnoOdchodMesto.EditValueObject = Nothing
        Me.BLookUpEditXnoOdchodMesto.EnterIndex = 0
        Me.BLookUpEditXnoOdchodMesto.EnterMoveNextControl = True
        Me.BLookUpEditXnoOdchodMesto.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoOdchodMesto.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoOdchodMesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoOdchodMesto, "BLookUpEditXnoOdchodMesto")
        Me.BLookUpEditXnoOdchodMesto.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoOdchodMesto.Name = "BLookUpEditXnoOdchodMesto"
        Me.BLookUpEditXnoOdchodMesto.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoOdchodMesto.NoUpAndDown = True
        Me.BLookUpEditXnoOdchodMesto.ParentObject = Nothing
        Me.BLookUpEditXnoOdchodMesto.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoOdchodMesto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoOdchodMesto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoOdchodMesto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoOdchodMesto.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoOdchodMesto.Properties.NullText = resources.GetString("BLookUpEditXnoOdchodMesto.Properties.NullText")
        Me.BLookUpEditXnoOdchodMesto.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoOdchodMesto.VypniEditTlacitka = False
        Me.BLookUpEditXnoOdchodMesto.VypniGridTlacitko = False
        Me.BLookUpEditXnoOdchodMesto.VypniNovy = False
        Me.BLookUpEditXnoOdchodMesto.VypniTriBodkyTlacitka = False
        '
        'BTextEditKmSpolu
        '
        Me.BTextEditKmSpolu.EnterIndex = 0
        Me.BTextEditKmSpolu.EnterMoveNextControl = True
        Me.BTextEditKmSpolu.EnterStop = False
        Me.BTextEditKmSpolu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKmSpolu, "BTextEditKmSpolu")
        Me.BTextEditKmSpolu.MenuManager = Me.BarManagerEdit
        Me.BTextEditKmSpolu.Name = "BTextEditKmSpolu"
        Me.BTextEditKmSpolu.NoUpAndDown = True
        Me.BTextEditKmSpolu.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditKmSpolu.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditKmSpolu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKmSpolu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKmSpolu.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditKmSpolu.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditKmSpolu.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditKmSpolu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditKmSpolu.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditKmSpolu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditKmSpolu.Properties.Mask.EditMask = resources.GetString("BTextEditKmSpolu.Properties.Mask.EditMask")
        Me.BTextEditKmSpolu.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditKmSpolu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditKmSpolu.ReadOnlyKeepNormalColors = True
        Me.BTextEditKmSpolu.StyleController = Me.BLayoutControl1
        '
        'BTextEditKmMesto
        '
        Me.BTextEditKmMesto.EnterIndex = 0
        Me.BTextEditKmMesto.EnterMoveNextControl = True
        Me.BTextEditKmMesto.EnterStop = False
        Me.BTextEditKmMesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKmMesto, "BTextEditKmMesto")
        Me.BTextEditKmMesto.MenuManager = Me.BarManagerEdit
        Me.BTextEditKmMesto.Name = "BTextEditKmMesto"
        Me.BTextEditKmMesto.NoUpAndDown = True
        Me.BTextEditKmMesto.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditKmMesto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditKmMesto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKmMesto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKmMesto.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditKmMesto.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditKmMesto.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditKmMesto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditKmMesto.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditKmMesto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditKmMesto.Properties.Mask.EditMask = resources.GetString("BTextEditKmMesto.Properties.Mask.EditMask")
        Me.BTextEditKmMesto.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditKmMesto.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditKmMesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditKmMesto.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcPrichodStat
        '
        Me.BLookUpEditXpcPrichodStat.DajLenPrezeranie = False
        Me.BLookUpEditXpcPrichodStat.EditValueObject = Nothing
        Me.BLookUpEditXpcPrichodStat.EnterIndex = 0
        Me.BLookUpEditXpcPrichodStat.EnterMoveNextControl = True
        Me.BLookUpEditXpcPrichodStat.EnterStop = False
        Me.BLookUpEditXpcPrichodStat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcPrichodStat, "BLookUpEditXpcPrichodStat")
        Me.BLookUpEditXpcPrichodStat.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcPrichodStat.Name = "BLookUpEditXpcPrichodStat"
        Me.BLookUpEditXpcPrichodStat.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPrichodStat.NoUpAndDown = True
        Me.BLookUpEditXpcPrichodStat.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcPrichodStat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcPrichodStat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcPrichodStat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcPrichodStat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcPrichodStat.Properties.NullText = resources.GetString("BLookUpEditXpcPrichodStat.Properties.NullText")
        Me.BLookUpEditXpcPrichodStat.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPrichodStat.VypniTriBodkyTlacitka = False
        '
        'bDateEditPrichodCas
        '
        resources.ApplyResources(Me.bDateEditPrichodCas, "bDateEditPrichodCas")
        Me.bDateEditPrichodCas.EnterIndex = 0
        Me.bDateEditPrichodCas.EnterMoveNextControl = True
        Me.bDateEditPrichodCas.EnterStop = False
        Me.bDateEditPrichodCas.HodnotaAutomatickyPamatat = False
        Me.bDateEditPrichodCas.MenuManager = Me.BarManagerEdit
        Me.bDateEditPrichodCas.Name = "bDateEditPrichodCas"
        Me.bDateEditPrichodCas.NoUpAndDown = True
        Me.bDateEditPrichodCas.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditPrichodCas.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditPrichodCas.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditPrichodCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditPrichodCas.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditPrichodCas.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditPrichodCas.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditPrichodCas.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.bDateEditPrichodCas.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditPrichodCas.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.bDateEditPrichodCas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditPrichodCas.Properties.Mask.EditMask = resources.GetString("bDateEditPrichodCas.Properties.Mask.EditMask")
        Me.bDateEditPrichodCas.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditPrichodCas.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditPrichodCas.Properties.ShowWeekNumbers = True
        Me.bDateEditPrichodCas.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditPrichodCas.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcOdchodStat
        '
        Me.BLookUpEditXpcOdchodStat.DajLenPrezeranie = False
        Me.BLookUpEditXpcOdchodStat.EditValueObject = Nothing
        Me.BLookUpEditXpcOdchodStat.EnterIndex = 0
        Me.BLookUpEditXpcOdchodStat.EnterMoveNextControl = True
        Me.BLookUpEditXpcOdchodStat.EnterStop = False
        Me.BLookUpEditXpcOdchodStat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcOdchodStat, "BLookUpEditXpcOdchodStat")
        Me.BLookUpEditXpcOdchodStat.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcOdchodStat.Name = "BLookUpEditXpcOdchodStat"
        Me.BLookUpEditXpcOdchodStat.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcOdchodStat.NoUpAndDown = True
        Me.BLookUpEditXpcOdchodStat.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcOdchodStat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcOdchodStat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcOdchodStat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcOdchodStat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcOdchodStat.Properties.NullText = resources.GetString("BLookUpEditXpcOdchodStat.Properties.NullText")
        Me.BLookUpEditXpcOdchodStat.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcOdchodStat.VypniTriBodkyTlacitka = False
        '
        'BCheckEditPrichodHranica
        '
        Me.BCheckEditPrichodHranica.EnterIndex = 0
        Me.BCheckEditPrichodHranica.EnterMoveNextControl = True
        Me.BCheckEditPrichodHranica.EnterStop = False
        Me.BCheckEditPrichodHranica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrichodHranica, "BCheckEditPrichodHranica")
        Me.BCheckEditPrichodHranica.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPrichodHranica.Name = "BCheckEditPrichodHranica"
        Me.BCheckEditPrichodHranica.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPrichodHranica.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPrichodHranica.Properties.Caption = resources.GetString("BCheckEditPrichodHranica.Properties.Caption")
        Me.BCheckEditPrichodHranica.StyleController = Me.BLayoutControl1
        '
        'bDateEditOdchodCas
        '
        resources.ApplyResources(Me.bDateEditOdchodCas, "bDateEditOdchodCas")
        Me.bDateEditOdchodCas.EnterIndex = 0
        Me.bDateEditOdchodCas.EnterMoveNextControl = True
        Me.bDateEditOdchodCas.EnterStop = False
        Me.bDateEditOdchodCas.HodnotaAutomatickyPamatat = False
        Me.bDateEditOdchodCas.MenuManager = Me.BarManagerEdit
        Me.bDateEditOdchodCas.Name = "bDateEditOdchodCas"
        Me.bDateEditOdchodCas.NoUpAndDown = True
        Me.bDateEditOdchodCas.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditOdchodCas.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditOdchodCas.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditOdchodCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditOdchodCas.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditOdchodCas.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditOdchodCas.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditOdchodCas.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.bDateEditOdchodCas.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditOdchodCas.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.bDateEditOdchodCas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditOdchodCas.Properties.Mask.EditMask = resources.GetString("bDateEditOdchodCas.Properties.Mask.EditMask")
        Me.bDateEditOdchodCas.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditOdchodCas.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditOdchodCas.Properties.ShowWeekNumbers = True
        Me.bDateEditOdchodCas.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditOdchodCas.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcVozidlo
        '
        Me.BLookUpEditXpcVozidlo.DajLenPrezeranie = False
        Me.BLookUpEditXpcVozidlo.EditValueObject = Nothing
        Me.BLookUpEditXpcVozidlo.EnterIndex = 0
        Me.BLookUpEditXpcVozidlo.EnterMoveNextControl = True
        Me.BLookUpEditXpcVozidlo.EnterStop = False
        Me.BLookUpEditXpcVozidlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcVozidlo, "BLookUpEditXpcVozidlo")
        Me.BLookUpEditXpcVozidlo.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcVozidlo.Name = "BLookUpEditXpcVozidlo"
        Me.BLookUpEditXpcVozidlo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcVozidlo.NoUpAndDown = True
        Me.BLookUpEditXpcVozidlo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcVozidlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcVozidlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcVozidlo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcVozidlo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcVozidlo.Properties.NullText = resources.GetString("BLookUpEditXpcVozidlo.Properties.NullText")
        Me.BLookUpEditXpcVozidlo.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcVozidlo.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcSposobDopravy
        '
        Me.BLookUpEditXpcSposobDopravy.DajLenPrezeranie = False
        Me.BLookUpEditXpcSposobDopravy.EditValueObject = Nothing
        Me.BLookUpEditXpcSposobDopravy.EnterIndex = 0
        Me.BLookUpEditXpcSposobDopravy.EnterMoveNextControl = True
        Me.BLookUpEditXpcSposobDopravy.EnterStop = False
        Me.BLookUpEditXpcSposobDopravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcSposobDopravy, "BLookUpEditXpcSposobDopravy")
        Me.BLookUpEditXpcSposobDopravy.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcSposobDopravy.Name = "BLookUpEditXpcSposobDopravy"
        Me.BLookUpEditXpcSposobDopravy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSposobDopravy.NoUpAndDown = True
        Me.BLookUpEditXpcSposobDopravy.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcSposobDopravy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcSposobDopravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcSposobDopravy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcSposobDopravy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcSposobDopravy.Properties.NullText = resources.GetString("BLookUpEditXpcSposobDopravy.Properties.NullText")
        Me.BLookUpEditXpcSposobDopravy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSposobDopravy.VypniTriBodkyTlacitka = False
        '
        'BCheckEditOdchodHranica
        '
        Me.BCheckEditOdchodHranica.EnterIndex = 0
        Me.BCheckEditOdchodHranica.EnterMoveNextControl = True
        Me.BCheckEditOdchodHranica.EnterStop = False
        Me.BCheckEditOdchodHranica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOdchodHranica, "BCheckEditOdchodHranica")
        Me.BCheckEditOdchodHranica.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOdchodHranica.Name = "BCheckEditOdchodHranica"
        Me.BCheckEditOdchodHranica.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditOdchodHranica.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditOdchodHranica.Properties.Caption = resources.GetString("BCheckEditOdchodHranica.Properties.Caption")
        Me.BCheckEditOdchodHranica.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem7, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem13, Me.LayoutControlItemPrichodMesto, Me.LayoutControlItem6, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(610, 258)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXpcSposobDopravy
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(282, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXpcVozidlo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(282, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(328, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.bDateEditOdchodCas
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(282, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 177)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(610, 81)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.bDateEditPrichodCas
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 94)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(282, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditPrichodHranica
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(282, 94)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(328, 24)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXpcPrichodStat
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(282, 118)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(328, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditKmMesto
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 153)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(283, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditKmSpolu
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(283, 153)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(327, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(610, 10)
        '
        'EmptySpaceItem3
        '
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 82)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(610, 12)
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 142)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 11)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 11)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(610, 11)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpEditXnoOdchodMesto
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(282, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItemPrichodMesto
        '
        Me.LayoutControlItemPrichodMesto.Control = Me.BLookUpEditXnoPrichodMesto
        resources.ApplyResources(Me.LayoutControlItemPrichodMesto, "LayoutControlItemPrichodMesto")
        Me.LayoutControlItemPrichodMesto.Location = New System.Drawing.Point(0, 118)
        Me.LayoutControlItemPrichodMesto.Name = "LayoutControlItemPrichodMesto"
        Me.LayoutControlItemPrichodMesto.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemPrichodMesto.Size = New System.Drawing.Size(282, 24)
        Me.LayoutControlItemPrichodMesto.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditOdchodHranica
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(282, 34)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(328, 24)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXpcOdchodStat
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(282, 58)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(328, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(78, 13)
        '
        'EditTrasaZah
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditTrasaZah"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoPrichodMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoOdchodMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKmSpolu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKmMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcPrichodStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditPrichodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditPrichodCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcOdchodStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrichodHranica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditOdchodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditOdchodCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSposobDopravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOdchodHranica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrichodMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXpcSposobDopravy As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcVozidlo As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bDateEditOdchodCas As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditOdchodHranica As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditXpcOdchodStat As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcPrichodStat As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents bDateEditPrichodCas As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCheckEditPrichodHranica As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKmSpolu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKmMesto As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoPrichodMesto As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoOdchodMesto As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPrichodMesto As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

Namespace SelneRix.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditOssVykaz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOssVykaz))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BRadioGroupStav = New Fw.Win.bRadioGroup()
        Me.BCalcEditMesKvart = New Fw.Win.bCalcEdit()
        Me.BCheckEditUzavrety = New Fw.Win.bCheckEdit()
        Me.BDateEditDo = New Fw.Win.bDateEdit()
        Me.BDateEditOd = New Fw.Win.bDateEdit()
        Me.BTextEditCislo = New Fw.Win.bTextEdit()
        Me.BImageComboBoxTyp = New Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditRok = New Fw.Win.bCalcEdit()
        Me.BTextEditCestaNaXML = New Fw.Win.bButtonEdit()
        Me.BImageComboBoxEditVerzia = New Fw.Win.bImageComboBoxEdit()
        Me.BDateEditDatumVyhlasenia = New Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMesKvart = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New Fw.Win.bEmptySpaceItem()
        Me.layDatumVyhlasenia = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayCestaNaXML = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BRadioGroupStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMesKvart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUzavrety.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCestaNaXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditVerzia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyhlasenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyhlasenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMesKvart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumVyhlasenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayCestaNaXML, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BarManagerEdit
        '
        Me.BarManagerEdit.MaxItemId = 5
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
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupStav)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMesKvart)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUzavrety)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxTyp)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCestaNaXML)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditVerzia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVyhlasenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(631, 455, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BRadioGroupStav
        '
        resources.ApplyResources(Me.BRadioGroupStav, "BRadioGroupStav")
        Me.BRadioGroupStav.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupStav.Name = "BRadioGroupStav"
        Me.BRadioGroupStav.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupStav.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupStav.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupStav.Properties.Columns = 1
        Me.BRadioGroupStav.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.BRadioGroupStav.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupStav.Properties.Items"), resources.GetString("BRadioGroupStav.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupStav.Properties.Items2"), resources.GetString("BRadioGroupStav.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupStav.Properties.Items4"), resources.GetString("BRadioGroupStav.Properties.Items5"))})
        Me.BRadioGroupStav.StyleController = Me.BLayoutControl1
        '
        'BCalcEditMesKvart
        '
        Me.BCalcEditMesKvart.EnterIndex = 0
        Me.BCalcEditMesKvart.EnterStop = False
        Me.BCalcEditMesKvart.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMesKvart, "BCalcEditMesKvart")
        Me.BCalcEditMesKvart.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMesKvart.Name = "BCalcEditMesKvart"
        Me.BCalcEditMesKvart.NemenitDisabledColor = False
        Me.BCalcEditMesKvart.NezobrazovatKalkulacku = True
        Me.BCalcEditMesKvart.NezobrazovatNulu = False
        Me.BCalcEditMesKvart.StyleController = Me.BLayoutControl1
        Me.BCalcEditMesKvart.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditUzavrety
        '
        Me.BCheckEditUzavrety.AutoSizeInLayoutControl = True
        Me.BCheckEditUzavrety.EnterIndex = 0
        Me.BCheckEditUzavrety.EnterStop = False
        Me.BCheckEditUzavrety.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUzavrety, "BCheckEditUzavrety")
        Me.BCheckEditUzavrety.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUzavrety.Name = "BCheckEditUzavrety"
        Me.BCheckEditUzavrety.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.BCheckEditUzavrety.Properties.Caption = resources.GetString("BCheckEditUzavrety.Properties.Caption")
        Me.BCheckEditUzavrety.StyleController = Me.BLayoutControl1
        '
        'BDateEditDo
        '
        resources.ApplyResources(Me.BDateEditDo, "BDateEditDo")
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterMoveNextControl = True
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDo.Properties.Mask.EditMask = resources.GetString("BDateEditDo.Properties.Mask.EditMask")
        Me.BDateEditDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDo.Properties.ReadOnly = True
        Me.BDateEditDo.Properties.ShowWeekNumbers = True
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        '
        'BDateEditOd
        '
        resources.ApplyResources(Me.BDateEditOd, "BDateEditOd")
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterMoveNextControl = True
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOd.Properties.Mask.EditMask = resources.GetString("BDateEditOd.Properties.Mask.EditMask")
        Me.BDateEditOd.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditOd.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditOd.Properties.ReadOnly = True
        Me.BDateEditOd.Properties.ShowWeekNumbers = True
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterMoveNextControl = True
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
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
        Me.BImageComboBoxTyp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxTyp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxTyp.Properties.NullText = resources.GetString("BImageComboBoxTyp.Properties.NullText")
        Me.BImageComboBoxTyp.StyleController = Me.BLayoutControl1
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterIndex = 0
        Me.BCalcEditRok.EnterStop = False
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRok, "BCalcEditRok")
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NemenitDisabledColor = False
        Me.BCalcEditRok.NezobrazovatKalkulacku = True
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.Properties.ReadOnly = True
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCestaNaXML
        '
        Me.BTextEditCestaNaXML.EnterIndex = 0
        Me.BTextEditCestaNaXML.EnterMoveNextControl = True
        Me.BTextEditCestaNaXML.EnterStop = False
        Me.BTextEditCestaNaXML.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditCestaNaXML, "BTextEditCestaNaXML")
        Me.BTextEditCestaNaXML.Name = "BTextEditCestaNaXML"
        Me.BTextEditCestaNaXML.NoUpAndDown = True
        Me.BTextEditCestaNaXML.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCestaNaXML.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCestaNaXML.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditCestaNaXML.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditCestaNaXML.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditVerzia
        '
        Me.BImageComboBoxEditVerzia.EnterIndex = 0
        Me.BImageComboBoxEditVerzia.EnterMoveNextControl = True
        Me.BImageComboBoxEditVerzia.EnterStop = False
        Me.BImageComboBoxEditVerzia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditVerzia, "BImageComboBoxEditVerzia")
        Me.BImageComboBoxEditVerzia.Name = "BImageComboBoxEditVerzia"
        Me.BImageComboBoxEditVerzia.NoUpAndDown = True
        Me.BImageComboBoxEditVerzia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxEditVerzia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxEditVerzia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxEditVerzia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditVerzia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditVerzia.Properties.NullText = resources.GetString("BImageComboBoxEditVerzia.Properties.NullText")
        Me.BImageComboBoxEditVerzia.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumVyhlasenia
        '
        resources.ApplyResources(Me.BDateEditDatumVyhlasenia, "BDateEditDatumVyhlasenia")
        Me.BDateEditDatumVyhlasenia.EnterIndex = 0
        Me.BDateEditDatumVyhlasenia.EnterMoveNextControl = True
        Me.BDateEditDatumVyhlasenia.EnterStop = False
        Me.BDateEditDatumVyhlasenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyhlasenia.Name = "BDateEditDatumVyhlasenia"
        Me.BDateEditDatumVyhlasenia.NoUpAndDown = True
        Me.BDateEditDatumVyhlasenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVyhlasenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyhlasenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyhlasenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVyhlasenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVyhlasenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVyhlasenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVyhlasenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumVyhlasenia.Properties.Mask.EditMask")
        Me.BDateEditDatumVyhlasenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumVyhlasenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumVyhlasenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVyhlasenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyhlasenia.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem10, Me.LayoutControlItemMesKvart, Me.LayoutControlItem15, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem9, Me.LayoutControlItem4, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.layDatumVyhlasenia, Me.EmptySpaceItem1, Me.SimpleLabelItem1, Me.LayCestaNaXML, Me.EmptySpaceItem6, Me.LayoutControlItem2, Me.EmptySpaceItem7})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(471, 332)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditDo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(165, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(159, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(32, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BImageComboBoxTyp
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Enabled = False
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(155, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(32, 13)
        '
        'LayoutControlItemMesKvart
        '
        Me.LayoutControlItemMesKvart.Control = Me.BCalcEditMesKvart
        Me.LayoutControlItemMesKvart.Location = New System.Drawing.Point(165, 24)
        Me.LayoutControlItemMesKvart.Name = "LayoutControlItemMesKvart"
        Me.LayoutControlItemMesKvart.Size = New System.Drawing.Size(159, 24)
        resources.ApplyResources(Me.LayoutControlItemMesKvart, "LayoutControlItemMesKvart")
        Me.LayoutControlItemMesKvart.TextSize = New System.Drawing.Size(32, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(334, 24)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(117, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(32, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(334, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(117, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(324, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(127, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(451, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(32, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxEditVerzia
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(324, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(32, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditUzavrety
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(451, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BRadioGroupStav
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 148)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 81)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(60, 81)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(241, 81)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 282)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(451, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(241, 148)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(210, 81)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'layDatumVyhlasenia
        '
        Me.layDatumVyhlasenia.Control = Me.BDateEditDatumVyhlasenia
        resources.ApplyResources(Me.layDatumVyhlasenia, "layDatumVyhlasenia")
        Me.layDatumVyhlasenia.Location = New System.Drawing.Point(0, 229)
        Me.layDatumVyhlasenia.Name = "layDatumVyhlasenia"
        Me.layDatumVyhlasenia.Size = New System.Drawing.Size(241, 29)
        Me.layDatumVyhlasenia.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 5)
        Me.layDatumVyhlasenia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDatumVyhlasenia.TextSize = New System.Drawing.Size(85, 13)
        Me.layDatumVyhlasenia.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(241, 229)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(210, 29)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 96)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(451, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayCestaNaXML
        '
        Me.LayCestaNaXML.Control = Me.BTextEditCestaNaXML
        resources.ApplyResources(Me.LayCestaNaXML, "LayCestaNaXML")
        Me.LayCestaNaXML.Location = New System.Drawing.Point(0, 258)
        Me.LayCestaNaXML.Name = "LayCestaNaXML"
        Me.LayCestaNaXML.Size = New System.Drawing.Size(451, 24)
        Me.LayCestaNaXML.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayCestaNaXML.TextSize = New System.Drawing.Size(85, 13)
        Me.LayCestaNaXML.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(155, 24)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditOd
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(155, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(32, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(324, 24)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditOssVykaz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditOssVykaz"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BRadioGroupStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMesKvart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUzavrety.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCestaNaXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditVerzia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyhlasenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyhlasenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMesKvart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumVyhlasenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCestaNaXML, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCislo As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDo As Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditUzavrety As Fw.Win.bCheckEdit
    Friend WithEvents BImageComboBoxTyp As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMesKvart As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemMesKvart As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRok As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupStav As Fw.Win.bRadioGroup
    Friend WithEvents BTextEditCestaNaXML As Fw.Win.bButtonEdit
    Friend WithEvents LayCestaNaXML As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditVerzia As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumVyhlasenia As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents layDatumVyhlasenia As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem

End Class
End Namespace

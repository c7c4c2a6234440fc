Imports DevExpress.Utils
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditNedostatok
    Inherits _frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditNedostatok))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BMemoEditPopisNedostatku = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLookUpEditNedostatokZadal = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BGridLookUpEditXnoDruhNedostatku = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditTerminOdstranenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BRadioGroupTerminOdstranenia = New ObneDor.Fw.Win.bRadioGroup()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumOdstranenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditNedostatokOdstraneny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BMemoEditTextNedostatku = New ObneDor.Fw.Win.bMemoEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupOdstraneny = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LCItemDatumOdstranenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemRennolor = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItemRennolor = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LCItemPopisNedostatku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BMemoEditPopisNedostatku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditNedostatokZadal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoDruhNedostatku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminOdstranenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminOdstranenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupTerminOdstranenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOdstranenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOdstranenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNedostatokOdstraneny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditTextNedostatku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupOdstraneny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCItemDatumOdstranenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRennolor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemRennolor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCItemPopisNedostatku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisNedostatku)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditNedostatokZadal)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoDruhNedostatku)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTerminOdstranenia)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupTerminOdstranenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOdstranenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNedostatokOdstraneny)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditTextNedostatku)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(903, 126, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BMemoEditPopisNedostatku
        '
        resources.ApplyResources(Me.BMemoEditPopisNedostatku, "BMemoEditPopisNedostatku")
        Me.BMemoEditPopisNedostatku.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisNedostatku.Name = "BMemoEditPopisNedostatku"
        Me.BMemoEditPopisNedostatku.NoUpAndDown = False
        Me.BMemoEditPopisNedostatku.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditNedostatokZadal
        '
        Me.BLookUpEditNedostatokZadal.DajLenPrezeranie = False
        Me.BLookUpEditNedostatokZadal.EditValueObject = Nothing
        Me.BLookUpEditNedostatokZadal.EnterIndex = 0
        Me.BLookUpEditNedostatokZadal.EnterStop = False
        Me.BLookUpEditNedostatokZadal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditNedostatokZadal, "BLookUpEditNedostatokZadal")
        Me.BLookUpEditNedostatokZadal.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditNedostatokZadal.Name = "BLookUpEditNedostatokZadal"
        Me.BLookUpEditNedostatokZadal.NoCriteriaAutoHodnota = False
        Me.BLookUpEditNedostatokZadal.NoUpAndDown = True
        Me.BLookUpEditNedostatokZadal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNedostatokZadal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditNedostatokZadal.StyleController = Me.BLayoutControl1
        Me.BLookUpEditNedostatokZadal.VypniTriBodkyTlacitka = False
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoDruhNedostatku
        '
        Me.BGridLookUpEditXnoDruhNedostatku.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoDruhNedostatku, "BGridLookUpEditXnoDruhNedostatku")
        Me.BGridLookUpEditXnoDruhNedostatku.EditValueObject = Nothing
        Me.BGridLookUpEditXnoDruhNedostatku.EnterIndex = 0
        Me.BGridLookUpEditXnoDruhNedostatku.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoDruhNedostatku.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoDruhNedostatku.Funkcie = LookUpEditFunkcie1
        Me.BGridLookUpEditXnoDruhNedostatku.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoDruhNedostatku.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoDruhNedostatku.Name = "BGridLookUpEditXnoDruhNedostatku"
        Me.BGridLookUpEditXnoDruhNedostatku.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoDruhNedostatku.NoUpAndDown = False
        Me.BGridLookUpEditXnoDruhNedostatku.ParentObject = Nothing
        Me.BGridLookUpEditXnoDruhNedostatku.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoDruhNedostatku.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoDruhNedostatku.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoDruhNedostatku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoDruhNedostatku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoDruhNedostatku.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoDruhNedostatku.Properties.NullText = resources.GetString("BGridLookUpEditXnoDruhNedostatku.Properties.NullText")
        Me.BGridLookUpEditXnoDruhNedostatku.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditXnoDruhNedostatku.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoDruhNedostatku.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoDruhNedostatku.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoDruhNedostatku.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BDateEditTerminOdstranenia
        '
        resources.ApplyResources(Me.BDateEditTerminOdstranenia, "BDateEditTerminOdstranenia")
        Me.BDateEditTerminOdstranenia.EnterIndex = 0
        Me.BDateEditTerminOdstranenia.EnterMoveNextControl = True
        Me.BDateEditTerminOdstranenia.EnterStop = False
        Me.BDateEditTerminOdstranenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditTerminOdstranenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditTerminOdstranenia.Name = "BDateEditTerminOdstranenia"
        Me.BDateEditTerminOdstranenia.NoUpAndDown = True
        Me.BDateEditTerminOdstranenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditTerminOdstranenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditTerminOdstranenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditTerminOdstranenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditTerminOdstranenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditTerminOdstranenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditTerminOdstranenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditTerminOdstranenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditTerminOdstranenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTerminOdstranenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTerminOdstranenia.Properties.Mask.EditMask = resources.GetString("BDateEditTerminOdstranenia.Properties.Mask.EditMask")
        Me.BDateEditTerminOdstranenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditTerminOdstranenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditTerminOdstranenia.Properties.ShowWeekNumbers = True
        Me.BDateEditTerminOdstranenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditTerminOdstranenia.StyleController = Me.BLayoutControl1
        '
        'BRadioGroupTerminOdstranenia
        '
        Me.BRadioGroupTerminOdstranenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupTerminOdstranenia, "BRadioGroupTerminOdstranenia")
        Me.BRadioGroupTerminOdstranenia.MenuManager = Me.BarManagerEdit
        Me.BRadioGroupTerminOdstranenia.Name = "BRadioGroupTerminOdstranenia"
        Me.BRadioGroupTerminOdstranenia.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupTerminOdstranenia.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupTerminOdstranenia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupTerminOdstranenia.Properties.Columns = 2
        Me.BRadioGroupTerminOdstranenia.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupTerminOdstranenia.Properties.Items"), resources.GetString("BRadioGroupTerminOdstranenia.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupTerminOdstranenia.Properties.Items2"), resources.GetString("BRadioGroupTerminOdstranenia.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupTerminOdstranenia.Properties.Items4"), resources.GetString("BRadioGroupTerminOdstranenia.Properties.Items5"))})
        Me.BRadioGroupTerminOdstranenia.StyleController = Me.BLayoutControl1
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterMoveNextControl = True
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumOdstranenia
        '
        resources.ApplyResources(Me.BDateEditDatumOdstranenia, "BDateEditDatumOdstranenia")
        Me.BDateEditDatumOdstranenia.EnterIndex = 0
        Me.BDateEditDatumOdstranenia.EnterMoveNextControl = True
        Me.BDateEditDatumOdstranenia.EnterStop = False
        Me.BDateEditDatumOdstranenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumOdstranenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumOdstranenia.Name = "BDateEditDatumOdstranenia"
        Me.BDateEditDatumOdstranenia.NoUpAndDown = True
        Me.BDateEditDatumOdstranenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumOdstranenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumOdstranenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumOdstranenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumOdstranenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumOdstranenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumOdstranenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumOdstranenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumOdstranenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumOdstranenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumOdstranenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumOdstranenia.Properties.Mask.EditMask")
        Me.BDateEditDatumOdstranenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumOdstranenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumOdstranenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumOdstranenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumOdstranenia.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNedostatokOdstraneny
        '
        Me.BCheckEditNedostatokOdstraneny.EnterIndex = 0
        Me.BCheckEditNedostatokOdstraneny.EnterMoveNextControl = True
        Me.BCheckEditNedostatokOdstraneny.EnterStop = False
        Me.BCheckEditNedostatokOdstraneny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNedostatokOdstraneny, "BCheckEditNedostatokOdstraneny")
        Me.BCheckEditNedostatokOdstraneny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNedostatokOdstraneny.Name = "BCheckEditNedostatokOdstraneny"
        Me.BCheckEditNedostatokOdstraneny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNedostatokOdstraneny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNedostatokOdstraneny.Properties.Caption = resources.GetString("BCheckEditNedostatokOdstraneny.Properties.Caption")
        Me.BCheckEditNedostatokOdstraneny.StyleController = Me.BLayoutControl1
        '
        'BMemoEditTextNedostatku
        '
        resources.ApplyResources(Me.BMemoEditTextNedostatku, "BMemoEditTextNedostatku")
        Me.BMemoEditTextNedostatku.MenuManager = Me.BarManagerEdit
        Me.BMemoEditTextNedostatku.Name = "BMemoEditTextNedostatku"
        Me.BMemoEditTextNedostatku.NoUpAndDown = False
        Me.BMemoEditTextNedostatku.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupOdstraneny, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(584, 395)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupOdstraneny
        '
        resources.ApplyResources(Me.LayoutControlGroupOdstraneny, "LayoutControlGroupOdstraneny")
        Me.LayoutControlGroupOdstraneny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCItemDatumOdstranenia, Me.LayoutControlItem4, Me.LayoutControlItemRennolor, Me.EmptySpaceItemRennolor})
        Me.LayoutControlGroupOdstraneny.Location = New System.Drawing.Point(0, 327)
        Me.LayoutControlGroupOdstraneny.Name = "LayoutControlGroupOdstraneny"
        Me.LayoutControlGroupOdstraneny.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupOdstraneny.Size = New System.Drawing.Size(584, 68)
        Me.LayoutControlGroupOdstraneny.TextVisible = False
        '
        'LCItemDatumOdstranenia
        '
        Me.LCItemDatumOdstranenia.Control = Me.BDateEditDatumOdstranenia
        resources.ApplyResources(Me.LCItemDatumOdstranenia, "LCItemDatumOdstranenia")
        Me.LCItemDatumOdstranenia.Location = New System.Drawing.Point(288, 0)
        Me.LCItemDatumOdstranenia.Name = "LCItemDatumOdstranenia"
        Me.LCItemDatumOdstranenia.Size = New System.Drawing.Size(290, 30)
        Me.LCItemDatumOdstranenia.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditNedostatokOdstraneny
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(288, 30)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItemRennolor
        '
        Me.LayoutControlItemRennolor.Control = Me.BSimpleButton1
        Me.LayoutControlItemRennolor.Location = New System.Drawing.Point(289, 30)
        Me.LayoutControlItemRennolor.Name = "LayoutControlItemRennolor"
        Me.LayoutControlItemRennolor.Size = New System.Drawing.Size(289, 32)
        Me.LayoutControlItemRennolor.TextVisible = False
        '
        'EmptySpaceItemRennolor
        '
        Me.EmptySpaceItemRennolor.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItemRennolor.Name = "EmptySpaceItemRennolor"
        Me.EmptySpaceItemRennolor.Size = New System.Drawing.Size(289, 32)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.warning
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCItemPopisNedostatku, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(584, 327)
        '
        'LCItemPopisNedostatku
        '
        Me.LCItemPopisNedostatku.Control = Me.BMemoEditTextNedostatku
        resources.ApplyResources(Me.LCItemPopisNedostatku, "LCItemPopisNedostatku")
        Me.LCItemPopisNedostatku.Location = New System.Drawing.Point(0, 30)
        Me.LCItemPopisNedostatku.Name = "LCItemPopisNedostatku"
        Me.LCItemPopisNedostatku.Size = New System.Drawing.Size(578, 90)
        Me.LCItemPopisNedostatku.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BRadioGroupTerminOdstranenia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 234)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(417, 66)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditTerminOdstranenia
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(417, 234)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(161, 66)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BGridLookUpEditXnoDruhNedostatku
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(167, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(411, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(92, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditNedostatokZadal
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(289, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(92, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BMemoEditPopisNedostatku
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(578, 84)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(92, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(289, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(289, 30)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditTerminOdstranenia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(291, 225)
        Me.LayoutControlItem3.Name = "LCItemTerminOdstranenia"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(291, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItemPrevadzka
        '
        Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoDruhNedostatku
        resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
        Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(340, 0)
        Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
        Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(340, 30)
        Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(92, 13)
        '
        'EditNedostatok
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditNedostatok.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditNedostatok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BMemoEditPopisNedostatku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditNedostatokZadal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoDruhNedostatku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminOdstranenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminOdstranenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupTerminOdstranenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOdstranenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOdstranenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNedostatokOdstraneny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditTextNedostatku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupOdstraneny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCItemDatumOdstranenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRennolor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemRennolor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCItemPopisNedostatku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BMemoEditTextNedostatku As bMemoEdit
    Friend WithEvents LCItemPopisNedostatku As bLayoutControlItem
    Friend WithEvents BDateEditDatumOdstranenia As bDateEdit
    Friend WithEvents BCheckEditNedostatokOdstraneny As bCheckEdit
    Friend WithEvents LayoutControlGroupOdstraneny As bLayoutControlGroup
    Friend WithEvents LCItemDatumOdstranenia As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents BTextEditCislo As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents BDateEditTerminOdstranenia As bDateEdit
    Friend WithEvents BRadioGroupTerminOdstranenia As bRadioGroup
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoDruhNedostatku As bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlItemPrevadzka As bLayoutControlItem
    Friend WithEvents BSimpleButton1 As bSimpleButton
    Friend WithEvents LayoutControlItemRennolor As bLayoutControlItem
    Friend WithEvents EmptySpaceItemRennolor As bEmptySpaceItem
    Friend WithEvents BLookUpEditNedostatokZadal As bLookUpEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BMemoEditPopisNedostatku As bMemoEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace

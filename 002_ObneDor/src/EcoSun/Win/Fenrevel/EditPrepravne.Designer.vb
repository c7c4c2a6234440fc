Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPrepravne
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPrepravne))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditCisloCMR = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloDokladuOpreprave = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazovPrepravcu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditOdkialKam = New ObneDor.Fw.Win.bTextEdit()
        Me.BRadioGroupPrepravuObjednal = New ObneDor.Fw.Win.bRadioGroup()
        Me.cmdTlacimTlacakom = New ObneDor.Fw.Win.bSimpleButton()
        Me.BRadioGroup1 = New ObneDor.Fw.Win.bRadioGroup()
        Me.BTextEditExtCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDatPrevz = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditMiestoPrev = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSpzPrev = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVodicPrev = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCOPVodica = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemCOPVodica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroup2 = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemMiesto = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemRadioButt2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemPrepravuObjednal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemOdkialKam = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNazovPrepravcu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCisloDokladuOpreprave = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCisloCMR = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator4 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BEmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditSarzaKrystal = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemSarzaKrystal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumVyroby = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItemDatumVyroby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditTitrac = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemTitrac = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditCisloCMR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloDokladuOpreprave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazovPrepravcu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOdkialKam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupPrepravuObjednal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDatPrevz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDatPrevz.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMiestoPrev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSpzPrev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVodicPrev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCOPVodica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCOPVodica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroup2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMiesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRadioButt2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrepravuObjednal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdkialKam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazovPrepravcu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCisloDokladuOpreprave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCisloCMR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSarzaKrystal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSarzaKrystal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatumVyroby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTitrac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTitrac, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTitrac)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVyroby)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSarzaKrystal)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloCMR)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloDokladuOpreprave)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovPrepravcu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOdkialKam)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupPrepravuObjednal)
        Me.BLayoutControl1.Controls.Add(Me.cmdTlacimTlacakom)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroup1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditExtCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDatPrevz)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMiestoPrev)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSpzPrev)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVodicPrev)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCOPVodica)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroup2)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.BLayoutControlItemTitrac, Me.BLayoutControlItemDatumVyroby, Me.BLayoutControlItemSarzaKrystal})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1132, 416, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditCisloCMR
        '
        Me.BTextEditCisloCMR.EnterIndex = 0
        Me.BTextEditCisloCMR.EnterStop = False
        Me.BTextEditCisloCMR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloCMR, "BTextEditCisloCMR")
        Me.BTextEditCisloCMR.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloCMR.Name = "BTextEditCisloCMR"
        Me.BTextEditCisloCMR.NoUpAndDown = True
        Me.BTextEditCisloCMR.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloCMR.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloDokladuOpreprave
        '
        Me.BTextEditCisloDokladuOpreprave.EnterIndex = 0
        Me.BTextEditCisloDokladuOpreprave.EnterStop = False
        Me.BTextEditCisloDokladuOpreprave.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloDokladuOpreprave, "BTextEditCisloDokladuOpreprave")
        Me.BTextEditCisloDokladuOpreprave.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloDokladuOpreprave.Name = "BTextEditCisloDokladuOpreprave"
        Me.BTextEditCisloDokladuOpreprave.NoUpAndDown = True
        Me.BTextEditCisloDokladuOpreprave.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloDokladuOpreprave.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazovPrepravcu
        '
        Me.BTextEditNazovPrepravcu.EnterIndex = 0
        Me.BTextEditNazovPrepravcu.EnterStop = False
        Me.BTextEditNazovPrepravcu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazovPrepravcu, "BTextEditNazovPrepravcu")
        Me.BTextEditNazovPrepravcu.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazovPrepravcu.Name = "BTextEditNazovPrepravcu"
        Me.BTextEditNazovPrepravcu.NoUpAndDown = True
        Me.BTextEditNazovPrepravcu.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovPrepravcu.StyleController = Me.BLayoutControl1
        '
        'BTextEditOdkialKam
        '
        Me.BTextEditOdkialKam.EnterIndex = 0
        Me.BTextEditOdkialKam.EnterStop = False
        Me.BTextEditOdkialKam.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOdkialKam, "BTextEditOdkialKam")
        Me.BTextEditOdkialKam.MenuManager = Me.BarManagerEdit
        Me.BTextEditOdkialKam.Name = "BTextEditOdkialKam"
        Me.BTextEditOdkialKam.NoUpAndDown = True
        Me.BTextEditOdkialKam.ReadOnlyKeepNormalColors = True
        Me.BTextEditOdkialKam.StyleController = Me.BLayoutControl1
        '
        'BRadioGroupPrepravuObjednal
        '
        Me.BRadioGroupPrepravuObjednal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupPrepravuObjednal, "BRadioGroupPrepravuObjednal")
        Me.BRadioGroupPrepravuObjednal.MenuManager = Me.BarManagerEdit
        Me.BRadioGroupPrepravuObjednal.Name = "BRadioGroupPrepravuObjednal"
        Me.BRadioGroupPrepravuObjednal.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupPrepravuObjednal.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupPrepravuObjednal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupPrepravuObjednal.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupPrepravuObjednal.Properties.Items"), resources.GetString("BRadioGroupPrepravuObjednal.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupPrepravuObjednal.Properties.Items2"), resources.GetString("BRadioGroupPrepravuObjednal.Properties.Items3"))})
        Me.BRadioGroupPrepravuObjednal.StyleController = Me.BLayoutControl1
        '
        'cmdTlacimTlacakom
        '
        resources.ApplyResources(Me.cmdTlacimTlacakom, "cmdTlacimTlacakom")
        Me.cmdTlacimTlacakom.EnterIndex = 0
        Me.cmdTlacimTlacakom.EnterMoveNextControl = False
        Me.cmdTlacimTlacakom.EnterStop = False
        Me.cmdTlacimTlacakom.ImageOptions.Image = CType(resources.GetObject("cmdTlacimTlacakom.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdTlacimTlacakom.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdTlacimTlacakom.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdTlacimTlacakom.Name = "cmdTlacimTlacakom"
        Me.cmdTlacimTlacakom.PaintDisabledAsEnabled = False
        Me.cmdTlacimTlacakom.StyleController = Me.BLayoutControl1
        '
        'BRadioGroup1
        '
        Me.BRadioGroup1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroup1, "BRadioGroup1")
        Me.BRadioGroup1.MenuManager = Me.BarManagerEdit
        Me.BRadioGroup1.Name = "BRadioGroup1"
        Me.BRadioGroup1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroup1.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroup1.Properties.Columns = 2
        Me.BRadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroup1.Properties.Items"), resources.GetString("BRadioGroup1.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroup1.Properties.Items2"), resources.GetString("BRadioGroup1.Properties.Items3"))})
        Me.BRadioGroup1.StyleController = Me.BLayoutControl1
        '
        'BTextEditExtCislo
        '
        Me.BTextEditExtCislo.EnterIndex = 0
        Me.BTextEditExtCislo.EnterMoveNextControl = True
        Me.BTextEditExtCislo.EnterStop = False
        Me.BTextEditExtCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditExtCislo, "BTextEditExtCislo")
        Me.BTextEditExtCislo.Name = "BTextEditExtCislo"
        Me.BTextEditExtCislo.NoUpAndDown = True
        Me.BTextEditExtCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditExtCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditExtCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditExtCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditDatPrevz
        '
        resources.ApplyResources(Me.BTextEditDatPrevz, "BTextEditDatPrevz")
        Me.BTextEditDatPrevz.EnterIndex = 0
        Me.BTextEditDatPrevz.EnterMoveNextControl = True
        Me.BTextEditDatPrevz.EnterStop = False
        Me.BTextEditDatPrevz.HodnotaAutomatickyPamatat = False
        Me.BTextEditDatPrevz.MenuManager = Me.BarManagerEdit
        Me.BTextEditDatPrevz.Name = "BTextEditDatPrevz"
        Me.BTextEditDatPrevz.NoUpAndDown = True
        Me.BTextEditDatPrevz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDatPrevz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDatPrevz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditDatPrevz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditDatPrevz.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditDatPrevz.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditDatPrevz.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BTextEditDatPrevz.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BTextEditDatPrevz.StyleController = Me.BLayoutControl1
        '
        'BTextEditMiestoPrev
        '
        Me.BTextEditMiestoPrev.EnterIndex = 0
        Me.BTextEditMiestoPrev.EnterMoveNextControl = True
        Me.BTextEditMiestoPrev.EnterStop = False
        Me.BTextEditMiestoPrev.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMiestoPrev, "BTextEditMiestoPrev")
        Me.BTextEditMiestoPrev.MenuManager = Me.BarManagerEdit
        Me.BTextEditMiestoPrev.Name = "BTextEditMiestoPrev"
        Me.BTextEditMiestoPrev.NoUpAndDown = True
        Me.BTextEditMiestoPrev.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMiestoPrev.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMiestoPrev.ReadOnlyKeepNormalColors = True
        Me.BTextEditMiestoPrev.StyleController = Me.BLayoutControl1
        '
        'BTextEditSpzPrev
        '
        Me.BTextEditSpzPrev.EnterIndex = 0
        Me.BTextEditSpzPrev.EnterMoveNextControl = True
        Me.BTextEditSpzPrev.EnterStop = False
        Me.BTextEditSpzPrev.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSpzPrev, "BTextEditSpzPrev")
        Me.BTextEditSpzPrev.Name = "BTextEditSpzPrev"
        Me.BTextEditSpzPrev.NoUpAndDown = True
        Me.BTextEditSpzPrev.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSpzPrev.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSpzPrev.ReadOnlyKeepNormalColors = True
        Me.BTextEditSpzPrev.StyleController = Me.BLayoutControl1
        '
        'BTextEditVodicPrev
        '
        Me.BTextEditVodicPrev.EnterIndex = 0
        Me.BTextEditVodicPrev.EnterMoveNextControl = True
        Me.BTextEditVodicPrev.EnterStop = False
        Me.BTextEditVodicPrev.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVodicPrev, "BTextEditVodicPrev")
        Me.BTextEditVodicPrev.Name = "BTextEditVodicPrev"
        Me.BTextEditVodicPrev.NoUpAndDown = True
        Me.BTextEditVodicPrev.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVodicPrev.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVodicPrev.ReadOnlyKeepNormalColors = True
        Me.BTextEditVodicPrev.StyleController = Me.BLayoutControl1
        '
        'BTextEditCOPVodica
        '
        Me.BTextEditCOPVodica.EnterIndex = 0
        Me.BTextEditCOPVodica.EnterMoveNextControl = True
        Me.BTextEditCOPVodica.EnterStop = False
        Me.BTextEditCOPVodica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCOPVodica, "BTextEditCOPVodica")
        Me.BTextEditCOPVodica.Name = "BTextEditCOPVodica"
        Me.BTextEditCOPVodica.NoUpAndDown = True
        Me.BTextEditCOPVodica.Properties.MaxLength = 100
        Me.BTextEditCOPVodica.ReadOnlyKeepNormalColors = True
        Me.BTextEditCOPVodica.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemCOPVodica
        '
        Me.BLayoutControlItemCOPVodica.Control = Me.BTextEditCOPVodica
        resources.ApplyResources(Me.BLayoutControlItemCOPVodica, "BLayoutControlItemCOPVodica")
        Me.BLayoutControlItemCOPVodica.Location = New System.Drawing.Point(290, 240)
        Me.BLayoutControlItemCOPVodica.Name = "BLayoutControlItemCOPVodica"
        Me.BLayoutControlItemCOPVodica.Size = New System.Drawing.Size(250, 24)
        Me.BLayoutControlItemCOPVodica.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemCOPVodica.TextSize = New System.Drawing.Size(65, 13)
        Me.BLayoutControlItemCOPVodica.TextToControlDistance = 5
        Me.BLayoutControlItemCOPVodica.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BRadioGroup2
        '
        Me.BRadioGroup2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroup2, "BRadioGroup2")
        Me.BRadioGroup2.Name = "BRadioGroup2"
        Me.BRadioGroup2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroup2.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroup2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroup2.Properties.Columns = 2
        Me.BRadioGroup2.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroup2.Properties.Items"), resources.GetString("BRadioGroup2.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroup2.Properties.Items2"), resources.GetString("BRadioGroup2.Properties.Items3"))})
        Me.BRadioGroup2.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(234, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemMiesto, Me.LayoutControlItemDatum, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.BLayoutControlItemCOPVodica, Me.EmptySpaceItem2, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3, Me.SimpleSeparator1, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.SimpleLabelItem3, Me.SimpleLabelItem4, Me.BLayoutControlItemRadioButt2, Me.EmptySpaceItem3, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.SimpleSeparator2, Me.SimpleLabelItem6, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.SimpleLabelItem5, Me.EmptySpaceItem10, Me.SimpleSeparator3, Me.BEmptySpaceItem6, Me.BLayoutControlItem2, Me.BEmptySpaceItem5, Me.BEmptySpaceItem4, Me.BLayoutControlItemPrepravuObjednal, Me.BEmptySpaceItem7, Me.BLayoutControlItemOdkialKam, Me.BLayoutControlItemNazovPrepravcu, Me.BLayoutControlItemCisloDokladuOpreprave, Me.BLayoutControlItemCisloCMR, Me.BEmptySpaceItem8, Me.SimpleSeparator4, Me.BEmptySpaceItem9, Me.BEmptySpaceItem10})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(670, 497)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemMiesto
        '
        Me.LayoutControlItemMiesto.Control = Me.BTextEditMiestoPrev
        resources.ApplyResources(Me.LayoutControlItemMiesto, "LayoutControlItemMiesto")
        Me.LayoutControlItemMiesto.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItemMiesto.Name = "LayoutControlItemMiesto"
        Me.LayoutControlItemMiesto.Size = New System.Drawing.Size(650, 24)
        Me.LayoutControlItemMiesto.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItemDatum
        '
        Me.LayoutControlItemDatum.Control = Me.BTextEditDatPrevz
        resources.ApplyResources(Me.LayoutControlItemDatum, "LayoutControlItemDatum")
        Me.LayoutControlItemDatum.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItemDatum.Name = "LayoutControlItemDatum"
        Me.LayoutControlItemDatum.Size = New System.Drawing.Size(290, 24)
        Me.LayoutControlItemDatum.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditSpzPrev
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(290, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditVodicPrev
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(290, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(290, 192)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(360, 24)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(540, 240)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(110, 24)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(290, 216)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(360, 24)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 452)
        Me.BEmptySpaceItem3.MinSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(650, 24)
        Me.BEmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 152)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(650, 1)
        '
        'SimpleLabelItem1
        '
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(226, 17)
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(216, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 17)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(127, 25)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(114, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControlItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BLayoutControlItem1.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLayoutControlItem1.Control = Me.BRadioGroup1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(127, 17)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(0, 25)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(54, 25)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(163, 25)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.BLayoutControlItem1.TextToControlDistance = 0
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(325, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(325, 17)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 53)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(171, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(163, 13)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 70)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(127, 25)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(108, 13)
        '
        'BLayoutControlItemRadioButt2
        '
        Me.BLayoutControlItemRadioButt2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControlItemRadioButt2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BLayoutControlItemRadioButt2.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLayoutControlItemRadioButt2.Control = Me.BRadioGroup2
        resources.ApplyResources(Me.BLayoutControlItemRadioButt2, "BLayoutControlItemRadioButt2")
        Me.BLayoutControlItemRadioButt2.Location = New System.Drawing.Point(127, 70)
        Me.BLayoutControlItemRadioButt2.MaxSize = New System.Drawing.Size(0, 25)
        Me.BLayoutControlItemRadioButt2.MinSize = New System.Drawing.Size(54, 25)
        Me.BLayoutControlItemRadioButt2.Name = "BLayoutControlItemRadioButt2"
        Me.BLayoutControlItemRadioButt2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 2)
        Me.BLayoutControlItemRadioButt2.Size = New System.Drawing.Size(163, 25)
        Me.BLayoutControlItemRadioButt2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemRadioButt2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemRadioButt2.TextToControlDistance = 0
        Me.BLayoutControlItemRadioButt2.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(283, 53)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(367, 17)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(226, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(99, 17)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(171, 53)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(112, 17)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 52)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(650, 1)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(290, 17)
        Me.SimpleLabelItem6.MaxSize = New System.Drawing.Size(0, 25)
        Me.SimpleLabelItem6.MinSize = New System.Drawing.Size(198, 25)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(360, 25)
        Me.SimpleLabelItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.SimpleLabelItem6, "SimpleLabelItem6")
        Me.SimpleLabelItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(196, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 42)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(650, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(434, 70)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 25)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 25)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(216, 25)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(290, 70)
        Me.SimpleLabelItem5.MaxSize = New System.Drawing.Size(0, 25)
        Me.SimpleLabelItem5.MinSize = New System.Drawing.Size(134, 25)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(144, 25)
        Me.SimpleLabelItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(132, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 153)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 15)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 15)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(650, 15)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.Location = New System.Drawing.Point(0, 476)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(650, 1)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(0, 360)
        Me.BEmptySpaceItem6.MinSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(650, 42)
        Me.BEmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.cmdTlacimTlacakom
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(283, 402)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(88, 50)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(88, 50)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(88, 50)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 402)
        Me.BEmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 50)
        Me.BEmptySpaceItem5.MinSize = New System.Drawing.Size(104, 50)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(283, 50)
        Me.BEmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(371, 402)
        Me.BEmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 50)
        Me.BEmptySpaceItem4.MinSize = New System.Drawing.Size(10, 50)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(279, 50)
        Me.BEmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemPrepravuObjednal
        '
        Me.BLayoutControlItemPrepravuObjednal.Control = Me.BRadioGroupPrepravuObjednal
        resources.ApplyResources(Me.BLayoutControlItemPrepravuObjednal, "BLayoutControlItemPrepravuObjednal")
        Me.BLayoutControlItemPrepravuObjednal.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItemPrepravuObjednal.Name = "BLayoutControlItemPrepravuObjednal"
        Me.BLayoutControlItemPrepravuObjednal.Size = New System.Drawing.Size(290, 36)
        Me.BLayoutControlItemPrepravuObjednal.TextSize = New System.Drawing.Size(122, 13)
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(290, 116)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(360, 36)
        '
        'BLayoutControlItemOdkialKam
        '
        Me.BLayoutControlItemOdkialKam.Control = Me.BTextEditOdkialKam
        Me.BLayoutControlItemOdkialKam.Location = New System.Drawing.Point(0, 264)
        Me.BLayoutControlItemOdkialKam.Name = "BLayoutControlItemOdkialKam"
        Me.BLayoutControlItemOdkialKam.Size = New System.Drawing.Size(650, 24)
        resources.ApplyResources(Me.BLayoutControlItemOdkialKam, "BLayoutControlItemOdkialKam")
        Me.BLayoutControlItemOdkialKam.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItemNazovPrepravcu
        '
        Me.BLayoutControlItemNazovPrepravcu.Control = Me.BTextEditNazovPrepravcu
        Me.BLayoutControlItemNazovPrepravcu.Location = New System.Drawing.Point(0, 288)
        Me.BLayoutControlItemNazovPrepravcu.Name = "BLayoutControlItemNazovPrepravcu"
        Me.BLayoutControlItemNazovPrepravcu.Size = New System.Drawing.Size(650, 24)
        resources.ApplyResources(Me.BLayoutControlItemNazovPrepravcu, "BLayoutControlItemNazovPrepravcu")
        Me.BLayoutControlItemNazovPrepravcu.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItemCisloDokladuOpreprave
        '
        Me.BLayoutControlItemCisloDokladuOpreprave.Control = Me.BTextEditCisloDokladuOpreprave
        Me.BLayoutControlItemCisloDokladuOpreprave.Location = New System.Drawing.Point(0, 312)
        Me.BLayoutControlItemCisloDokladuOpreprave.Name = "BLayoutControlItemCisloDokladuOpreprave"
        Me.BLayoutControlItemCisloDokladuOpreprave.Size = New System.Drawing.Size(650, 24)
        resources.ApplyResources(Me.BLayoutControlItemCisloDokladuOpreprave, "BLayoutControlItemCisloDokladuOpreprave")
        Me.BLayoutControlItemCisloDokladuOpreprave.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItemCisloCMR
        '
        Me.BLayoutControlItemCisloCMR.Control = Me.BTextEditCisloCMR
        Me.BLayoutControlItemCisloCMR.Location = New System.Drawing.Point(0, 336)
        Me.BLayoutControlItemCisloCMR.Name = "BLayoutControlItemCisloCMR"
        Me.BLayoutControlItemCisloCMR.Size = New System.Drawing.Size(290, 24)
        resources.ApplyResources(Me.BLayoutControlItemCisloCMR, "BLayoutControlItemCisloCMR")
        Me.BLayoutControlItemCisloCMR.TextSize = New System.Drawing.Size(122, 13)
        '
        'BEmptySpaceItem8
        '
        Me.BEmptySpaceItem8.Location = New System.Drawing.Point(290, 336)
        Me.BEmptySpaceItem8.Name = "BEmptySpaceItem8"
        Me.BEmptySpaceItem8.Size = New System.Drawing.Size(360, 24)
        '
        'SimpleSeparator4
        '
        Me.SimpleSeparator4.Location = New System.Drawing.Point(0, 105)
        Me.SimpleSeparator4.Name = "SimpleSeparator4"
        Me.SimpleSeparator4.Size = New System.Drawing.Size(650, 1)
        '
        'BEmptySpaceItem9
        '
        Me.BEmptySpaceItem9.Location = New System.Drawing.Point(0, 95)
        Me.BEmptySpaceItem9.Name = "BEmptySpaceItem9"
        Me.BEmptySpaceItem9.Size = New System.Drawing.Size(650, 10)
        '
        'BEmptySpaceItem10
        '
        Me.BEmptySpaceItem10.Location = New System.Drawing.Point(0, 106)
        Me.BEmptySpaceItem10.Name = "BEmptySpaceItem10"
        Me.BEmptySpaceItem10.Size = New System.Drawing.Size(650, 10)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'BTextEditSarzaKrystal
        '
        Me.BTextEditSarzaKrystal.EnterIndex = 0
        Me.BTextEditSarzaKrystal.EnterStop = False
        Me.BTextEditSarzaKrystal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSarzaKrystal, "BTextEditSarzaKrystal")
        Me.BTextEditSarzaKrystal.MenuManager = Me.BarManagerEdit
        Me.BTextEditSarzaKrystal.Name = "BTextEditSarzaKrystal"
        Me.BTextEditSarzaKrystal.NoUpAndDown = True
        Me.BTextEditSarzaKrystal.ReadOnlyKeepNormalColors = True
        Me.BTextEditSarzaKrystal.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemSarzaKrystal
        '
        Me.BLayoutControlItemSarzaKrystal.Control = Me.BTextEditSarzaKrystal
        Me.BLayoutControlItemSarzaKrystal.Location = New System.Drawing.Point(0, 360)
        Me.BLayoutControlItemSarzaKrystal.Name = "BLayoutControlItemSarzaKrystal"
        Me.BLayoutControlItemSarzaKrystal.Size = New System.Drawing.Size(633, 24)
        resources.ApplyResources(Me.BLayoutControlItemSarzaKrystal, "BLayoutControlItemSarzaKrystal")
        Me.BLayoutControlItemSarzaKrystal.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItemSarzaKrystal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BDateEditDatumVyroby
        '
        resources.ApplyResources(Me.BDateEditDatumVyroby, "BDateEditDatumVyroby")
        Me.BDateEditDatumVyroby.EnterIndex = 0
        Me.BDateEditDatumVyroby.EnterStop = False
        Me.BDateEditDatumVyroby.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyroby.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumVyroby.Name = "BDateEditDatumVyroby"
        Me.BDateEditDatumVyroby.NoUpAndDown = True
        Me.BDateEditDatumVyroby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit1.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyroby.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditDatumVyroby.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyroby.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemDatumVyroby
        '
        Me.BLayoutControlItemDatumVyroby.Control = Me.BDateEditDatumVyroby
        Me.BLayoutControlItemDatumVyroby.Location = New System.Drawing.Point(0, 384)
        Me.BLayoutControlItemDatumVyroby.Name = "BLayoutControlItemDatumVyroby"
        Me.BLayoutControlItemDatumVyroby.Size = New System.Drawing.Size(633, 24)
        resources.ApplyResources(Me.BLayoutControlItemDatumVyroby, "BLayoutControlItemDatumVyroby")
        Me.BLayoutControlItemDatumVyroby.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItemDatumVyroby.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BCalcEditTitrac
        '
        Me.BCalcEditTitrac.EnterIndex = 0
        Me.BCalcEditTitrac.EnterStop = False
        Me.BCalcEditTitrac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditTitrac, "BCalcEditTitrac")
        Me.BCalcEditTitrac.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTitrac.Name = "BCalcEditTitrac"
        Me.BCalcEditTitrac.NemenitDisabledColor = False
        Me.BCalcEditTitrac.NezobrazovatKalkulacku = True
        Me.BCalcEditTitrac.NezobrazovatNulu = False
        Me.BCalcEditTitrac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditTitrac.StyleController = Me.BLayoutControl1
        Me.BCalcEditTitrac.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemTitrac
        '
        Me.BLayoutControlItemTitrac.Control = Me.BCalcEditTitrac
        Me.BLayoutControlItemTitrac.Location = New System.Drawing.Point(0, 408)
        Me.BLayoutControlItemTitrac.Name = "BLayoutControlItemTitrac"
        Me.BLayoutControlItemTitrac.Size = New System.Drawing.Size(633, 24)
        resources.ApplyResources(Me.BLayoutControlItemTitrac, "BLayoutControlItemTitrac")
        Me.BLayoutControlItemTitrac.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItemTitrac.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EditPrepravne
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditPrepravne.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditPrepravne"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditCisloCMR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloDokladuOpreprave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazovPrepravcu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOdkialKam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupPrepravuObjednal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDatPrevz.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDatPrevz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMiestoPrev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpzPrev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVodicPrev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCOPVodica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCOPVodica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroup2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMiesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRadioButt2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrepravuObjednal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdkialKam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazovPrepravcu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCisloDokladuOpreprave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCisloCMR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSarzaKrystal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSarzaKrystal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatumVyroby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTitrac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTitrac, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditDatPrevz As bDateEdit
    Friend WithEvents BTextEditMiestoPrev As bTextEdit
    Friend WithEvents LayoutControlItemMiesto As bLayoutControlItem
    Friend WithEvents LayoutControlItemDatum As bLayoutControlItem
    Friend WithEvents BTextEditExtCislo As bTextEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BTextEditSpzPrev As bTextEdit
    Friend WithEvents BTextEditVodicPrev As bTextEdit
    Friend WithEvents BTextEditCOPVodica As bTextEdit
    Friend WithEvents BLayoutControlItemCOPVodica As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BRadioGroup1 As bRadioGroup
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BRadioGroup2 As bRadioGroup
    Friend WithEvents BLayoutControlItemRadioButt2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BEmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem6 As bEmptySpaceItem
    Public WithEvents cmdTlacimTlacakom As bSimpleButton
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents BRadioGroupPrepravuObjednal As bRadioGroup
    Friend WithEvents BLayoutControlItemPrepravuObjednal As bLayoutControlItem
    Friend WithEvents BTextEditCisloCMR As bTextEdit
    Friend WithEvents BTextEditCisloDokladuOpreprave As bTextEdit
    Friend WithEvents BTextEditNazovPrepravcu As bTextEdit
    Friend WithEvents BTextEditOdkialKam As bTextEdit
    Friend WithEvents BEmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents BLayoutControlItemOdkialKam As bLayoutControlItem
    Friend WithEvents BLayoutControlItemNazovPrepravcu As bLayoutControlItem
    Friend WithEvents BLayoutControlItemCisloDokladuOpreprave As bLayoutControlItem
    Friend WithEvents BLayoutControlItemCisloCMR As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem8 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem9 As bEmptySpaceItem
    Friend WithEvents SimpleSeparator4 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BEmptySpaceItem10 As bEmptySpaceItem
    Friend WithEvents BCalcEditTitrac As bCalcEdit
    Friend WithEvents BDateEditDatumVyroby As bDateEdit
    Friend WithEvents BTextEditSarzaKrystal As bTextEdit
    Friend WithEvents BLayoutControlItemSarzaKrystal As bLayoutControlItem
    Friend WithEvents BLayoutControlItemDatumVyroby As bLayoutControlItem
    Friend WithEvents BLayoutControlItemTitrac As bLayoutControlItem
End Class
End Namespace

Imports ObneDor.Fw.Win
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Namespace EcoSun.Win.Esc
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class EditVozidlo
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
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVozidlo))
            Dim LookUpEditFunkcie6 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
            Dim LookUpEditFunkcie4 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
            Dim LookUpEditFunkcie5 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
            Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
            Me.BLookUpEditXnoHS = New ObneDor.Fw.Win.bLookUpEditXno()
            Me.BLookUpEditXnoDruhPaliva = New ObneDor.Fw.Win.bLookUpEditXno()
            Me.BLookUpEditXnoDruhVozidla = New ObneDor.Fw.Win.bLookUpEditXno()
            Me.bDateEditStavKDatumu = New ObneDor.Fw.Win.bDateEdit()
            Me.BTextEditStavNadrze = New ObneDor.Fw.Win.bCalcEdit()
            Me.BTextEditStavTachometra = New ObneDor.Fw.Win.bCalcEdit()
            Me.BCheckEditPocitatNahrady = New ObneDor.Fw.Win.bCheckEdit()
            Me.BTextEditRozmerPneu = New ObneDor.Fw.Win.bTextEdit()
            Me.BTextEditRozmerDisku = New ObneDor.Fw.Win.bTextEdit()
            Me.BTextEditDruhMotorOlej = New ObneDor.Fw.Win.bTextEdit()
            Me.BTextEditObjemMotorovyOlej = New ObneDor.Fw.Win.bCalcEdit()
            Me.BTextEditObjemNadrze = New ObneDor.Fw.Win.bCalcEdit()
            Me.BTextEditVIN = New ObneDor.Fw.Win.bTextEdit()
            Me.BTextEditObjemMotora = New ObneDor.Fw.Win.bCalcEdit()
            Me.BTextEditSpotrebaMesto = New ObneDor.Fw.Win.bCalcEdit()
            Me.BTextEditPriemernaSpotreba = New ObneDor.Fw.Win.bCalcEdit()
            Me.BTextEditNazovVozidla = New ObneDor.Fw.Win.bTextEdit()
            Me.BTextEditSpz = New ObneDor.Fw.Win.bTextEdit()
            Me.BCheckEditSluzobneVozidlo = New ObneDor.Fw.Win.bCheckEdit()
            Me.BTextEditUzitkovaHmotnost = New ObneDor.Fw.Win.bCalcEdit()
            Me.BTextEditUloznyObjem = New ObneDor.Fw.Win.bCalcEdit()
            Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.LayoutControlItemSPZ = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.LayoutControlItemObjMotora = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemDisky = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemPneu = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemTachometer = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemNadrzDatum = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemDruh = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemNosnost = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemVIN = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemPalivo = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemObjemNadrze = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemHS = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemSpotrebaPr = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.LayoutControlItemSpotrebaMesto = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemObjOleja = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemDruhOleja = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemNadrz = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemUloznyObj = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemSluzobne = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemNahrady = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
            CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.BLayoutControl1.SuspendLayout()
            CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLookUpEditXnoDruhPaliva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BLookUpEditXnoDruhVozidla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.bDateEditStavKDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.bDateEditStavKDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditStavNadrze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditStavTachometra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckEditPocitatNahrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditRozmerPneu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditRozmerDisku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditDruhMotorOlej.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditObjemMotorovyOlej.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditObjemNadrze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditVIN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditObjemMotora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditSpotrebaMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditPriemernaSpotreba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditNazovVozidla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditSpz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BCheckEditSluzobneVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditUzitkovaHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BTextEditUloznyObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemSPZ, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemObjMotora, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemDisky, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemPneu, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemTachometer, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemNadrzDatum, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemDruh, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemNosnost, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemVIN, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemPalivo, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemObjemNadrze, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemSpotrebaPr, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemSpotrebaMesto, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemObjOleja, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemDruhOleja, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemNadrz, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemUloznyObj, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemSluzobne, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemNahrady, System.ComponentModel.ISupportInitialize).BeginInit()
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
            Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
            Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
            Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
            '
            'BarButtonItemUloz
            '
            Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
            '
            'BLayoutControl1
            '
            Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoHS)
            Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPaliva)
            Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhVozidla)
            Me.BLayoutControl1.Controls.Add(Me.bDateEditStavKDatumu)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditStavNadrze)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditStavTachometra)
            Me.BLayoutControl1.Controls.Add(Me.BCheckEditPocitatNahrady)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditRozmerPneu)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditRozmerDisku)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditDruhMotorOlej)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditObjemMotorovyOlej)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditObjemNadrze)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditVIN)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditObjemMotora)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditSpotrebaMesto)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditPriemernaSpotreba)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovVozidla)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditSpz)
            Me.BLayoutControl1.Controls.Add(Me.BCheckEditSluzobneVozidlo)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditUzitkovaHmotnost)
            Me.BLayoutControl1.Controls.Add(Me.BTextEditUloznyObjem)
            resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
            Me.BLayoutControl1.Name = "BLayoutControl1"
            Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(890, 212, 250, 350)
            Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
            Me.BLayoutControl1.OptionsView.UseSkinIndents = False
            Me.BLayoutControl1.Root = Me.LayoutControlGroup1
            '
            'BLookUpEditXnoHS
            '
            Me.BLookUpEditXnoHS.DajLenPrezeranie = False
            Me.BLookUpEditXnoHS.DetailMember = Nothing
            Me.BLookUpEditXnoHS.EditValueObject = Nothing
            Me.BLookUpEditXnoHS.EnterIndex = 0
            Me.BLookUpEditXnoHS.EnterMoveNextControl = True
            Me.BLookUpEditXnoHS.EnterStop = False
            LookUpEditFunkcie6.LookUpEdit = Nothing
            Me.BLookUpEditXnoHS.Funkcie = LookUpEditFunkcie6
            Me.BLookUpEditXnoHS.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BLookUpEditXnoHS, "BLookUpEditXnoHS")
            Me.BLookUpEditXnoHS.MenuManager = Me.BarManagerEdit
            Me.BLookUpEditXnoHS.Name = "BLookUpEditXnoHS"
            Me.BLookUpEditXnoHS.NoCriteriaAutoHodnota = False
            Me.BLookUpEditXnoHS.NoUpAndDown = True
            Me.BLookUpEditXnoHS.ParentObject = Nothing
            Me.BLookUpEditXnoHS.Properties.AllowNullInput = CType(resources.GetObject("BLookUpEditXnoHS.Properties.AllowNullInput"), DevExpress.Utils.DefaultBoolean)
            Me.BLookUpEditXnoHS.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoHS.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BLookUpEditXnoHS.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BLookUpEditXnoHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditXnoHS.Properties.NullText = resources.GetString("BLookUpEditXnoHS.Properties.NullText")
            Me.BLookUpEditXnoHS.StyleController = Me.BLayoutControl1
            Me.BLookUpEditXnoHS.VypniEditTlacitka = True
            Me.BLookUpEditXnoHS.VypniGridTlacitko = False
            Me.BLookUpEditXnoHS.VypniNovy = False
            Me.BLookUpEditXnoHS.VypniTriBodkyTlacitka = False
            '
            'BLookUpEditXnoDruhPaliva
            '
            Me.BLookUpEditXnoDruhPaliva.DajLenPrezeranie = False
            Me.BLookUpEditXnoDruhPaliva.DetailMember = Nothing
            Me.BLookUpEditXnoDruhPaliva.EditValueObject = Nothing
            Me.BLookUpEditXnoDruhPaliva.EnterIndex = 0
            Me.BLookUpEditXnoDruhPaliva.EnterMoveNextControl = True
            Me.BLookUpEditXnoDruhPaliva.EnterStop = False
            LookUpEditFunkcie4.LookUpEdit = Nothing
            Me.BLookUpEditXnoDruhPaliva.Funkcie = LookUpEditFunkcie4
            Me.BLookUpEditXnoDruhPaliva.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BLookUpEditXnoDruhPaliva, "BLookUpEditXnoDruhPaliva")
            Me.BLookUpEditXnoDruhPaliva.MenuManager = Me.BarManagerEdit
            Me.BLookUpEditXnoDruhPaliva.Name = "BLookUpEditXnoDruhPaliva"
            Me.BLookUpEditXnoDruhPaliva.NoCriteriaAutoHodnota = False
            Me.BLookUpEditXnoDruhPaliva.NoUpAndDown = True
            Me.BLookUpEditXnoDruhPaliva.ParentObject = Nothing
            Me.BLookUpEditXnoDruhPaliva.Properties.AllowNullInput = CType(resources.GetObject("BLookUpEditXnoDruhPaliva.Properties.AllowNullInput"), DevExpress.Utils.DefaultBoolean)
            Me.BLookUpEditXnoDruhPaliva.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhPaliva.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BLookUpEditXnoDruhPaliva.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BLookUpEditXnoDruhPaliva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhPaliva.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditXnoDruhPaliva.Properties.NullText = resources.GetString("BLookUpEditXnoDruhPaliva.Properties.NullText")
            Me.BLookUpEditXnoDruhPaliva.StyleController = Me.BLayoutControl1
            Me.BLookUpEditXnoDruhPaliva.VypniEditTlacitka = True
            Me.BLookUpEditXnoDruhPaliva.VypniGridTlacitko = False
            Me.BLookUpEditXnoDruhPaliva.VypniNovy = False
            Me.BLookUpEditXnoDruhPaliva.VypniTriBodkyTlacitka = False
            '
            'BLookUpEditXnoDruhVozidla
            '
            Me.BLookUpEditXnoDruhVozidla.DajLenPrezeranie = False
            Me.BLookUpEditXnoDruhVozidla.DetailMember = Nothing
            Me.BLookUpEditXnoDruhVozidla.EditValueObject = Nothing
            Me.BLookUpEditXnoDruhVozidla.EnterIndex = 0
            Me.BLookUpEditXnoDruhVozidla.EnterMoveNextControl = True
            Me.BLookUpEditXnoDruhVozidla.EnterStop = False
            LookUpEditFunkcie5.LookUpEdit = Nothing
            Me.BLookUpEditXnoDruhVozidla.Funkcie = LookUpEditFunkcie5
            Me.BLookUpEditXnoDruhVozidla.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BLookUpEditXnoDruhVozidla, "BLookUpEditXnoDruhVozidla")
            Me.BLookUpEditXnoDruhVozidla.MenuManager = Me.BarManagerEdit
            Me.BLookUpEditXnoDruhVozidla.Name = "BLookUpEditXnoDruhVozidla"
            Me.BLookUpEditXnoDruhVozidla.NoCriteriaAutoHodnota = False
            Me.BLookUpEditXnoDruhVozidla.NoUpAndDown = True
            Me.BLookUpEditXnoDruhVozidla.ParentObject = Nothing
            Me.BLookUpEditXnoDruhVozidla.Properties.AllowNullInput = CType(resources.GetObject("BLookUpEditXnoDruhVozidla.Properties.AllowNullInput"), DevExpress.Utils.DefaultBoolean)
            Me.BLookUpEditXnoDruhVozidla.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhVozidla.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BLookUpEditXnoDruhVozidla.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BLookUpEditXnoDruhVozidla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhVozidla.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditXnoDruhVozidla.Properties.NullText = resources.GetString("BLookUpEditXnoDruhVozidla.Properties.NullText")
            Me.BLookUpEditXnoDruhVozidla.StyleController = Me.BLayoutControl1
            Me.BLookUpEditXnoDruhVozidla.VypniEditTlacitka = True
            Me.BLookUpEditXnoDruhVozidla.VypniGridTlacitko = False
            Me.BLookUpEditXnoDruhVozidla.VypniNovy = False
            Me.BLookUpEditXnoDruhVozidla.VypniTriBodkyTlacitka = False
            '
            'bDateEditStavKDatumu
            '
            resources.ApplyResources(Me.bDateEditStavKDatumu, "bDateEditStavKDatumu")
            Me.bDateEditStavKDatumu.EnterIndex = 0
            Me.bDateEditStavKDatumu.EnterMoveNextControl = True
            Me.bDateEditStavKDatumu.EnterStop = False
            Me.bDateEditStavKDatumu.HodnotaAutomatickyPamatat = False
            Me.bDateEditStavKDatumu.MenuManager = Me.BarManagerEdit
            Me.bDateEditStavKDatumu.Name = "bDateEditStavKDatumu"
            Me.bDateEditStavKDatumu.NoUpAndDown = True
            Me.bDateEditStavKDatumu.Properties.AllowNullInput = CType(resources.GetObject("bDateEditStavKDatumu.Properties.AllowNullInput"), DevExpress.Utils.DefaultBoolean)
            Me.bDateEditStavKDatumu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("bDateEditStavKDatumu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.bDateEditStavKDatumu.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.bDateEditStavKDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditStavKDatumu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.bDateEditStavKDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
            Me.bDateEditStavKDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.[Classic]
            Me.bDateEditStavKDatumu.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
            Me.bDateEditStavKDatumu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Me.bDateEditStavKDatumu.Properties.Mask.EditMask = resources.GetString("bDateEditStavKDatumu.Properties.Mask.EditMask")
            Me.bDateEditStavKDatumu.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditStavKDatumu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
            Me.bDateEditStavKDatumu.Properties.ShowWeekNumbers = True
            Me.bDateEditStavKDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
            Me.bDateEditStavKDatumu.StyleController = Me.BLayoutControl1
            '
            'BTextEditStavNadrze
            '
            Me.BTextEditStavNadrze.EnterIndex = 0
            Me.BTextEditStavNadrze.EnterMoveNextControl = True
            Me.BTextEditStavNadrze.EnterStop = False
            Me.BTextEditStavNadrze.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditStavNadrze, "BTextEditStavNadrze")
            Me.BTextEditStavNadrze.MenuManager = Me.BarManagerEdit
            Me.BTextEditStavNadrze.Name = "BTextEditStavNadrze"
            Me.BTextEditStavNadrze.NemenitDisabledColor = False
            Me.BTextEditStavNadrze.NezobrazovatKalkulacku = True
            Me.BTextEditStavNadrze.NezobrazovatNulu = False
            Me.BTextEditStavNadrze.Properties.Appearance.Options.UseTextOptions = True
            Me.BTextEditStavNadrze.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditStavNadrze.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditStavNadrze.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditStavNadrze.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditStavNadrze.Properties.AppearanceDisabled.Options.UseTextOptions = True
            Me.BTextEditStavNadrze.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditStavNadrze.Properties.Mask.EditMask = resources.GetString("BTextEditStavNadrze.Properties.Mask.EditMask")
            Me.BTextEditStavNadrze.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditStavNadrze.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
            Me.BTextEditStavNadrze.StyleController = Me.BLayoutControl1
            Me.BTextEditStavNadrze.ZobrazovatNulyZaDesCiarkou = False
            '
            'BTextEditStavTachometra
            '
            Me.BTextEditStavTachometra.EnterIndex = 0
            Me.BTextEditStavTachometra.EnterMoveNextControl = True
            Me.BTextEditStavTachometra.EnterStop = False
            Me.BTextEditStavTachometra.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditStavTachometra, "BTextEditStavTachometra")
            Me.BTextEditStavTachometra.MenuManager = Me.BarManagerEdit
            Me.BTextEditStavTachometra.Name = "BTextEditStavTachometra"
            Me.BTextEditStavTachometra.NemenitDisabledColor = False
            Me.BTextEditStavTachometra.NezobrazovatKalkulacku = True
            Me.BTextEditStavTachometra.NezobrazovatNulu = False
            Me.BTextEditStavTachometra.Properties.Appearance.Options.UseTextOptions = True
            Me.BTextEditStavTachometra.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditStavTachometra.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditStavTachometra.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditStavTachometra.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditStavTachometra.Properties.AppearanceDisabled.Options.UseTextOptions = True
            Me.BTextEditStavTachometra.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditStavTachometra.Properties.Mask.EditMask = resources.GetString("BTextEditStavTachometra.Properties.Mask.EditMask")
            Me.BTextEditStavTachometra.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditStavTachometra.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
            Me.BTextEditStavTachometra.StyleController = Me.BLayoutControl1
            Me.BTextEditStavTachometra.ZobrazovatNulyZaDesCiarkou = False
            '
            'BCheckEditPocitatNahrady
            '
            Me.BCheckEditPocitatNahrady.EnterIndex = 0
            Me.BCheckEditPocitatNahrady.EnterMoveNextControl = True
            Me.BCheckEditPocitatNahrady.EnterStop = False
            Me.BCheckEditPocitatNahrady.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEditPocitatNahrady, "BCheckEditPocitatNahrady")
            Me.BCheckEditPocitatNahrady.MenuManager = Me.BarManagerEdit
            Me.BCheckEditPocitatNahrady.Name = "BCheckEditPocitatNahrady"
            Me.BCheckEditPocitatNahrady.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditPocitatNahrady.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BCheckEditPocitatNahrady.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BCheckEditPocitatNahrady.Properties.Caption = resources.GetString("BCheckEditPocitatNahrady.Properties.Caption")
            Me.BCheckEditPocitatNahrady.StyleController = Me.BLayoutControl1
            '
            'BTextEditRozmerPneu
            '
            Me.BTextEditRozmerPneu.EnterIndex = 0
            Me.BTextEditRozmerPneu.EnterMoveNextControl = True
            Me.BTextEditRozmerPneu.EnterStop = False
            Me.BTextEditRozmerPneu.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditRozmerPneu, "BTextEditRozmerPneu")
            Me.BTextEditRozmerPneu.MenuManager = Me.BarManagerEdit
            Me.BTextEditRozmerPneu.Name = "BTextEditRozmerPneu"
            Me.BTextEditRozmerPneu.NoUpAndDown = True
            Me.BTextEditRozmerPneu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRozmerPneu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditRozmerPneu.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditRozmerPneu.ReadOnlyKeepNormalColors = True
            Me.BTextEditRozmerPneu.StyleController = Me.BLayoutControl1
            '
            'BTextEditRozmerDisku
            '
            Me.BTextEditRozmerDisku.EnterIndex = 0
            Me.BTextEditRozmerDisku.EnterMoveNextControl = True
            Me.BTextEditRozmerDisku.EnterStop = False
            Me.BTextEditRozmerDisku.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditRozmerDisku, "BTextEditRozmerDisku")
            Me.BTextEditRozmerDisku.MenuManager = Me.BarManagerEdit
            Me.BTextEditRozmerDisku.Name = "BTextEditRozmerDisku"
            Me.BTextEditRozmerDisku.NoUpAndDown = True
            Me.BTextEditRozmerDisku.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRozmerDisku.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditRozmerDisku.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditRozmerDisku.ReadOnlyKeepNormalColors = True
            Me.BTextEditRozmerDisku.StyleController = Me.BLayoutControl1
            '
            'BTextEditDruhMotorOlej
            '
            Me.BTextEditDruhMotorOlej.EnterIndex = 0
            Me.BTextEditDruhMotorOlej.EnterMoveNextControl = True
            Me.BTextEditDruhMotorOlej.EnterStop = False
            Me.BTextEditDruhMotorOlej.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditDruhMotorOlej, "BTextEditDruhMotorOlej")
            Me.BTextEditDruhMotorOlej.MenuManager = Me.BarManagerEdit
            Me.BTextEditDruhMotorOlej.Name = "BTextEditDruhMotorOlej"
            Me.BTextEditDruhMotorOlej.NoUpAndDown = True
            Me.BTextEditDruhMotorOlej.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDruhMotorOlej.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditDruhMotorOlej.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditDruhMotorOlej.ReadOnlyKeepNormalColors = True
            Me.BTextEditDruhMotorOlej.StyleController = Me.BLayoutControl1
            '
            'BTextEditObjemMotorovyOlej
            '
            Me.BTextEditObjemMotorovyOlej.EnterIndex = 0
            Me.BTextEditObjemMotorovyOlej.EnterMoveNextControl = True
            Me.BTextEditObjemMotorovyOlej.EnterStop = False
            Me.BTextEditObjemMotorovyOlej.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditObjemMotorovyOlej, "BTextEditObjemMotorovyOlej")
            Me.BTextEditObjemMotorovyOlej.MenuManager = Me.BarManagerEdit
            Me.BTextEditObjemMotorovyOlej.Name = "BTextEditObjemMotorovyOlej"
            Me.BTextEditObjemMotorovyOlej.NemenitDisabledColor = False
            Me.BTextEditObjemMotorovyOlej.NezobrazovatKalkulacku = True
            Me.BTextEditObjemMotorovyOlej.NezobrazovatNulu = False
            Me.BTextEditObjemMotorovyOlej.Properties.Appearance.Options.UseTextOptions = True
            Me.BTextEditObjemMotorovyOlej.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditObjemMotorovyOlej.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditObjemMotorovyOlej.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditObjemMotorovyOlej.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditObjemMotorovyOlej.Properties.AppearanceDisabled.Options.UseTextOptions = True
            Me.BTextEditObjemMotorovyOlej.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditObjemMotorovyOlej.Properties.Mask.EditMask = resources.GetString("BTextEditObjemMotorovyOlej.Properties.Mask.EditMask")
            Me.BTextEditObjemMotorovyOlej.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditObjemMotorovyOlej.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
            Me.BTextEditObjemMotorovyOlej.StyleController = Me.BLayoutControl1
            Me.BTextEditObjemMotorovyOlej.ZobrazovatNulyZaDesCiarkou = False
            '
            'BTextEditObjemNadrze
            '
            Me.BTextEditObjemNadrze.EnterIndex = 0
            Me.BTextEditObjemNadrze.EnterMoveNextControl = True
            Me.BTextEditObjemNadrze.EnterStop = False
            Me.BTextEditObjemNadrze.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditObjemNadrze, "BTextEditObjemNadrze")
            Me.BTextEditObjemNadrze.MenuManager = Me.BarManagerEdit
            Me.BTextEditObjemNadrze.Name = "BTextEditObjemNadrze"
            Me.BTextEditObjemNadrze.NemenitDisabledColor = False
            Me.BTextEditObjemNadrze.NezobrazovatKalkulacku = True
            Me.BTextEditObjemNadrze.NezobrazovatNulu = False
            Me.BTextEditObjemNadrze.Properties.Appearance.Options.UseTextOptions = True
            Me.BTextEditObjemNadrze.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditObjemNadrze.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditObjemNadrze.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditObjemNadrze.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditObjemNadrze.Properties.AppearanceDisabled.Options.UseTextOptions = True
            Me.BTextEditObjemNadrze.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditObjemNadrze.Properties.Mask.EditMask = resources.GetString("BTextEditObjemNadrze.Properties.Mask.EditMask")
            Me.BTextEditObjemNadrze.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditObjemNadrze.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
            Me.BTextEditObjemNadrze.StyleController = Me.BLayoutControl1
            Me.BTextEditObjemNadrze.ZobrazovatNulyZaDesCiarkou = False
            '
            'BTextEditVIN
            '
            Me.BTextEditVIN.EnterIndex = 0
            Me.BTextEditVIN.EnterMoveNextControl = True
            Me.BTextEditVIN.EnterStop = False
            Me.BTextEditVIN.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditVIN, "BTextEditVIN")
            Me.BTextEditVIN.MenuManager = Me.BarManagerEdit
            Me.BTextEditVIN.Name = "BTextEditVIN"
            Me.BTextEditVIN.NoUpAndDown = True
            Me.BTextEditVIN.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVIN.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditVIN.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditVIN.ReadOnlyKeepNormalColors = True
            Me.BTextEditVIN.StyleController = Me.BLayoutControl1
            '
            'BTextEditObjemMotora
            '
            Me.BTextEditObjemMotora.EnterIndex = 0
            Me.BTextEditObjemMotora.EnterMoveNextControl = True
            Me.BTextEditObjemMotora.EnterStop = False
            Me.BTextEditObjemMotora.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditObjemMotora, "BTextEditObjemMotora")
            Me.BTextEditObjemMotora.MenuManager = Me.BarManagerEdit
            Me.BTextEditObjemMotora.Name = "BTextEditObjemMotora"
            Me.BTextEditObjemMotora.NemenitDisabledColor = False
            Me.BTextEditObjemMotora.NezobrazovatKalkulacku = True
            Me.BTextEditObjemMotora.NezobrazovatNulu = False
            Me.BTextEditObjemMotora.Properties.Appearance.Options.UseTextOptions = True
            Me.BTextEditObjemMotora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditObjemMotora.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditObjemMotora.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditObjemMotora.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditObjemMotora.Properties.AppearanceDisabled.Options.UseTextOptions = True
            Me.BTextEditObjemMotora.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditObjemMotora.Properties.Mask.EditMask = resources.GetString("BTextEditObjemMotora.Properties.Mask.EditMask")
            Me.BTextEditObjemMotora.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditObjemMotora.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
            Me.BTextEditObjemMotora.StyleController = Me.BLayoutControl1
            Me.BTextEditObjemMotora.ZobrazovatNulyZaDesCiarkou = False
            '
            'BTextEditSpotrebaMesto
            '
            Me.BTextEditSpotrebaMesto.EnterIndex = 0
            Me.BTextEditSpotrebaMesto.EnterMoveNextControl = True
            Me.BTextEditSpotrebaMesto.EnterStop = False
            Me.BTextEditSpotrebaMesto.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditSpotrebaMesto, "BTextEditSpotrebaMesto")
            Me.BTextEditSpotrebaMesto.MenuManager = Me.BarManagerEdit
            Me.BTextEditSpotrebaMesto.Name = "BTextEditSpotrebaMesto"
            Me.BTextEditSpotrebaMesto.NemenitDisabledColor = False
            Me.BTextEditSpotrebaMesto.NezobrazovatKalkulacku = True
            Me.BTextEditSpotrebaMesto.NezobrazovatNulu = False
            Me.BTextEditSpotrebaMesto.Properties.Appearance.Options.UseTextOptions = True
            Me.BTextEditSpotrebaMesto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditSpotrebaMesto.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSpotrebaMesto.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditSpotrebaMesto.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditSpotrebaMesto.Properties.AppearanceDisabled.Options.UseTextOptions = True
            Me.BTextEditSpotrebaMesto.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditSpotrebaMesto.Properties.Mask.EditMask = resources.GetString("BTextEditSpotrebaMesto.Properties.Mask.EditMask")
            Me.BTextEditSpotrebaMesto.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditSpotrebaMesto.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
            Me.BTextEditSpotrebaMesto.StyleController = Me.BLayoutControl1
            Me.BTextEditSpotrebaMesto.ZobrazovatNulyZaDesCiarkou = False
            '
            'BTextEditPriemernaSpotreba
            '
            Me.BTextEditPriemernaSpotreba.EnterIndex = 0
            Me.BTextEditPriemernaSpotreba.EnterMoveNextControl = True
            Me.BTextEditPriemernaSpotreba.EnterStop = False
            Me.BTextEditPriemernaSpotreba.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditPriemernaSpotreba, "BTextEditPriemernaSpotreba")
            Me.BTextEditPriemernaSpotreba.MenuManager = Me.BarManagerEdit
            Me.BTextEditPriemernaSpotreba.Name = "BTextEditPriemernaSpotreba"
            Me.BTextEditPriemernaSpotreba.NemenitDisabledColor = False
            Me.BTextEditPriemernaSpotreba.NezobrazovatKalkulacku = True
            Me.BTextEditPriemernaSpotreba.NezobrazovatNulu = False
            Me.BTextEditPriemernaSpotreba.Properties.Appearance.Options.UseTextOptions = True
            Me.BTextEditPriemernaSpotreba.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditPriemernaSpotreba.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPriemernaSpotreba.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditPriemernaSpotreba.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditPriemernaSpotreba.Properties.AppearanceDisabled.Options.UseTextOptions = True
            Me.BTextEditPriemernaSpotreba.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditPriemernaSpotreba.Properties.Mask.EditMask = resources.GetString("BTextEditPriemernaSpotreba.Properties.Mask.EditMask")
            Me.BTextEditPriemernaSpotreba.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPriemernaSpotreba.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
            Me.BTextEditPriemernaSpotreba.StyleController = Me.BLayoutControl1
            Me.BTextEditPriemernaSpotreba.ZobrazovatNulyZaDesCiarkou = False
            '
            'BTextEditNazovVozidla
            '
            Me.BTextEditNazovVozidla.EnterIndex = 0
            Me.BTextEditNazovVozidla.EnterMoveNextControl = True
            Me.BTextEditNazovVozidla.EnterStop = False
            Me.BTextEditNazovVozidla.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditNazovVozidla, "BTextEditNazovVozidla")
            Me.BTextEditNazovVozidla.MenuManager = Me.BarManagerEdit
            Me.BTextEditNazovVozidla.Name = "BTextEditNazovVozidla"
            Me.BTextEditNazovVozidla.NoUpAndDown = True
            Me.BTextEditNazovVozidla.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazovVozidla.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditNazovVozidla.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditNazovVozidla.ReadOnlyKeepNormalColors = True
            Me.BTextEditNazovVozidla.StyleController = Me.BLayoutControl1
            '
            'BTextEditSpz
            '
            Me.BTextEditSpz.EnterIndex = 0
            Me.BTextEditSpz.EnterMoveNextControl = True
            Me.BTextEditSpz.EnterStop = False
            Me.BTextEditSpz.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditSpz, "BTextEditSpz")
            Me.BTextEditSpz.MenuManager = Me.BarManagerEdit
            Me.BTextEditSpz.Name = "BTextEditSpz"
            Me.BTextEditSpz.NoUpAndDown = True
            Me.BTextEditSpz.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSpz.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditSpz.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditSpz.ReadOnlyKeepNormalColors = True
            Me.BTextEditSpz.StyleController = Me.BLayoutControl1
            '
            'BCheckEditSluzobneVozidlo
            '
            Me.BCheckEditSluzobneVozidlo.EnterIndex = 0
            Me.BCheckEditSluzobneVozidlo.EnterMoveNextControl = True
            Me.BCheckEditSluzobneVozidlo.EnterStop = False
            Me.BCheckEditSluzobneVozidlo.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEditSluzobneVozidlo, "BCheckEditSluzobneVozidlo")
            Me.BCheckEditSluzobneVozidlo.MenuManager = Me.BarManagerEdit
            Me.BCheckEditSluzobneVozidlo.Name = "BCheckEditSluzobneVozidlo"
            Me.BCheckEditSluzobneVozidlo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditSluzobneVozidlo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BCheckEditSluzobneVozidlo.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BCheckEditSluzobneVozidlo.Properties.Caption = resources.GetString("BCheckEditSluzobneVozidlo.Properties.Caption")
            Me.BCheckEditSluzobneVozidlo.StyleController = Me.BLayoutControl1
            '
            'BTextEditUzitkovaHmotnost
            '
            Me.BTextEditUzitkovaHmotnost.EnterIndex = 0
            Me.BTextEditUzitkovaHmotnost.EnterMoveNextControl = True
            Me.BTextEditUzitkovaHmotnost.EnterStop = False
            Me.BTextEditUzitkovaHmotnost.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditUzitkovaHmotnost, "BTextEditUzitkovaHmotnost")
            Me.BTextEditUzitkovaHmotnost.Name = "BTextEditUzitkovaHmotnost"
            Me.BTextEditUzitkovaHmotnost.NemenitDisabledColor = False
            Me.BTextEditUzitkovaHmotnost.NezobrazovatKalkulacku = True
            Me.BTextEditUzitkovaHmotnost.NezobrazovatNulu = False
            Me.BTextEditUzitkovaHmotnost.Properties.Appearance.Options.UseTextOptions = True
            Me.BTextEditUzitkovaHmotnost.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditUzitkovaHmotnost.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditUzitkovaHmotnost.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditUzitkovaHmotnost.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditUzitkovaHmotnost.Properties.AppearanceDisabled.Options.UseTextOptions = True
            Me.BTextEditUzitkovaHmotnost.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditUzitkovaHmotnost.Properties.Mask.EditMask = resources.GetString("BTextEditUzitkovaHmotnost.Properties.Mask.EditMask")
            Me.BTextEditUzitkovaHmotnost.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditUzitkovaHmotnost.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
            Me.BTextEditUzitkovaHmotnost.StyleController = Me.BLayoutControl1
            Me.BTextEditUzitkovaHmotnost.ZobrazovatNulyZaDesCiarkou = False
            '
            'BTextEditUloznyObjem
            '
            Me.BTextEditUloznyObjem.EnterIndex = 0
            Me.BTextEditUloznyObjem.EnterMoveNextControl = True
            Me.BTextEditUloznyObjem.EnterStop = False
            Me.BTextEditUloznyObjem.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditUloznyObjem, "BTextEditUloznyObjem")
            Me.BTextEditUloznyObjem.Name = "BTextEditUloznyObjem"
            Me.BTextEditUloznyObjem.NemenitDisabledColor = False
            Me.BTextEditUloznyObjem.NezobrazovatKalkulacku = True
            Me.BTextEditUloznyObjem.NezobrazovatNulu = False
            Me.BTextEditUloznyObjem.Properties.Appearance.Options.UseTextOptions = True
            Me.BTextEditUloznyObjem.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditUloznyObjem.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditUloznyObjem.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
            Me.BTextEditUloznyObjem.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditUloznyObjem.Properties.AppearanceDisabled.Options.UseTextOptions = True
            Me.BTextEditUloznyObjem.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Me.BTextEditUloznyObjem.Properties.Mask.EditMask = resources.GetString("BTextEditUloznyObjem.Properties.Mask.EditMask")
            Me.BTextEditUloznyObjem.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditUloznyObjem.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
            Me.BTextEditUloznyObjem.StyleController = Me.BLayoutControl1
            Me.BTextEditUloznyObjem.ZobrazovatNulyZaDesCiarkou = False
            '
            'LayoutControlGroup1
            '
            resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
            Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
            Me.LayoutControlGroup1.GroupBordersVisible = False
            Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemSPZ, Me.EmptySpaceItem1, Me.LayoutControlItemObjMotora, Me.LayoutControlItemDisky, Me.LayoutControlItemPneu, Me.LayoutControlItemTachometer, Me.LayoutControlItemNadrzDatum, Me.LayoutControlItemDruh, Me.LayoutControlItemNosnost, Me.LayoutControlItemNazov, Me.LayoutControlItemVIN, Me.LayoutControlItemPalivo, Me.LayoutControlItemObjemNadrze, Me.LayoutControlItemHS, Me.LayoutControlItemSpotrebaPr, Me.EmptySpaceItem3, Me.LayoutControlItemSpotrebaMesto, Me.LayoutControlItemObjOleja, Me.LayoutControlItemDruhOleja, Me.LayoutControlItemNadrz, Me.LayoutControlItemUloznyObj, Me.LayoutControlItemSluzobne, Me.LayoutControlItemNahrady, Me.EmptySpaceItem2})
            Me.LayoutControlGroup1.Name = "Root"
            Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
            Me.LayoutControlGroup1.Size = New System.Drawing.Size(723, 318)
            Me.LayoutControlGroup1.TextVisible = False
            '
            'LayoutControlItemSPZ
            '
            Me.LayoutControlItemSPZ.Control = Me.BTextEditSpz
            resources.ApplyResources(Me.LayoutControlItemSPZ, "LayoutControlItemSPZ")
            Me.LayoutControlItemSPZ.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlItemSPZ.Name = "LayoutControlItemSPZ"
            Me.LayoutControlItemSPZ.Size = New System.Drawing.Size(361, 30)
            Me.LayoutControlItemSPZ.TextSize = New System.Drawing.Size(94, 13)
            '
            'EmptySpaceItem1
            '
            Me.EmptySpaceItem1.AllowHotTrack = False
            resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
            Me.EmptySpaceItem1.Location = New System.Drawing.Point(361, 210)
            Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
            Me.EmptySpaceItem1.Size = New System.Drawing.Size(362, 108)
            Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
            '
            'LayoutControlItemObjMotora
            '
            Me.LayoutControlItemObjMotora.Control = Me.BTextEditObjemMotora
            resources.ApplyResources(Me.LayoutControlItemObjMotora, "LayoutControlItemObjMotora")
            Me.LayoutControlItemObjMotora.Location = New System.Drawing.Point(0, 120)
            Me.LayoutControlItemObjMotora.Name = "LayoutControlItemObjMotora"
            Me.LayoutControlItemObjMotora.Size = New System.Drawing.Size(180, 30)
            Me.LayoutControlItemObjMotora.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemDisky
            '
            Me.LayoutControlItemDisky.Control = Me.BTextEditRozmerDisku
            resources.ApplyResources(Me.LayoutControlItemDisky, "LayoutControlItemDisky")
            Me.LayoutControlItemDisky.Location = New System.Drawing.Point(0, 150)
            Me.LayoutControlItemDisky.Name = "LayoutControlItemDisky"
            Me.LayoutControlItemDisky.Size = New System.Drawing.Size(361, 30)
            Me.LayoutControlItemDisky.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemPneu
            '
            Me.LayoutControlItemPneu.Control = Me.BTextEditRozmerPneu
            resources.ApplyResources(Me.LayoutControlItemPneu, "LayoutControlItemPneu")
            Me.LayoutControlItemPneu.Location = New System.Drawing.Point(361, 150)
            Me.LayoutControlItemPneu.Name = "LayoutControlItemPneu"
            Me.LayoutControlItemPneu.Size = New System.Drawing.Size(362, 30)
            Me.LayoutControlItemPneu.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemTachometer
            '
            Me.LayoutControlItemTachometer.Control = Me.BTextEditStavTachometra
            resources.ApplyResources(Me.LayoutControlItemTachometer, "LayoutControlItemTachometer")
            Me.LayoutControlItemTachometer.Location = New System.Drawing.Point(0, 180)
            Me.LayoutControlItemTachometer.Name = "LayoutControlItemTachometer"
            Me.LayoutControlItemTachometer.Size = New System.Drawing.Size(180, 30)
            Me.LayoutControlItemTachometer.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemNadrzDatum
            '
            Me.LayoutControlItemNadrzDatum.Control = Me.bDateEditStavKDatumu
            resources.ApplyResources(Me.LayoutControlItemNadrzDatum, "LayoutControlItemNadrzDatum")
            Me.LayoutControlItemNadrzDatum.Location = New System.Drawing.Point(361, 180)
            Me.LayoutControlItemNadrzDatum.Name = "LayoutControlItemNadrzDatum"
            Me.LayoutControlItemNadrzDatum.Size = New System.Drawing.Size(362, 30)
            Me.LayoutControlItemNadrzDatum.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemDruh
            '
            Me.LayoutControlItemDruh.Control = Me.BLookUpEditXnoDruhVozidla
            resources.ApplyResources(Me.LayoutControlItemDruh, "LayoutControlItemDruh")
            Me.LayoutControlItemDruh.Location = New System.Drawing.Point(0, 60)
            Me.LayoutControlItemDruh.Name = "LayoutControlItemDruh"
            Me.LayoutControlItemDruh.Size = New System.Drawing.Size(361, 30)
            Me.LayoutControlItemDruh.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemNosnost
            '
            Me.LayoutControlItemNosnost.Control = Me.BTextEditUzitkovaHmotnost
            resources.ApplyResources(Me.LayoutControlItemNosnost, "LayoutControlItemNosnost")
            Me.LayoutControlItemNosnost.Location = New System.Drawing.Point(0, 210)
            Me.LayoutControlItemNosnost.Name = "LayoutControlItemNosnost"
            Me.LayoutControlItemNosnost.Size = New System.Drawing.Size(180, 30)
            Me.LayoutControlItemNosnost.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemNazov
            '
            Me.LayoutControlItemNazov.Control = Me.BTextEditNazovVozidla
            resources.ApplyResources(Me.LayoutControlItemNazov, "LayoutControlItemNazov")
            Me.LayoutControlItemNazov.Location = New System.Drawing.Point(0, 30)
            Me.LayoutControlItemNazov.Name = "LayoutControlItemNazov"
            Me.LayoutControlItemNazov.Size = New System.Drawing.Size(361, 30)
            Me.LayoutControlItemNazov.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemVIN
            '
            Me.LayoutControlItemVIN.Control = Me.BTextEditVIN
            resources.ApplyResources(Me.LayoutControlItemVIN, "LayoutControlItemVIN")
            Me.LayoutControlItemVIN.Location = New System.Drawing.Point(361, 30)
            Me.LayoutControlItemVIN.Name = "LayoutControlItemVIN"
            Me.LayoutControlItemVIN.Size = New System.Drawing.Size(362, 30)
            Me.LayoutControlItemVIN.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemPalivo
            '
            Me.LayoutControlItemPalivo.Control = Me.BLookUpEditXnoDruhPaliva
            resources.ApplyResources(Me.LayoutControlItemPalivo, "LayoutControlItemPalivo")
            Me.LayoutControlItemPalivo.Location = New System.Drawing.Point(0, 90)
            Me.LayoutControlItemPalivo.Name = "LayoutControlItemPalivo"
            Me.LayoutControlItemPalivo.Size = New System.Drawing.Size(180, 30)
            Me.LayoutControlItemPalivo.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemObjemNadrze
            '
            Me.LayoutControlItemObjemNadrze.Control = Me.BTextEditObjemNadrze
            resources.ApplyResources(Me.LayoutControlItemObjemNadrze, "LayoutControlItemObjemNadrze")
            Me.LayoutControlItemObjemNadrze.Location = New System.Drawing.Point(180, 90)
            Me.LayoutControlItemObjemNadrze.Name = "LayoutControlItemObjemNadrze"
            Me.LayoutControlItemObjemNadrze.Size = New System.Drawing.Size(181, 30)
            Me.LayoutControlItemObjemNadrze.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemHS
            '
            Me.LayoutControlItemHS.Control = Me.BLookUpEditXnoHS
            resources.ApplyResources(Me.LayoutControlItemHS, "LayoutControlItemHS")
            Me.LayoutControlItemHS.Location = New System.Drawing.Point(361, 60)
            Me.LayoutControlItemHS.Name = "LayoutControlItemHS"
            Me.LayoutControlItemHS.Size = New System.Drawing.Size(362, 30)
            Me.LayoutControlItemHS.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemSpotrebaPr
            '
            Me.LayoutControlItemSpotrebaPr.Control = Me.BTextEditPriemernaSpotreba
            resources.ApplyResources(Me.LayoutControlItemSpotrebaPr, "LayoutControlItemSpotrebaPr")
            Me.LayoutControlItemSpotrebaPr.Location = New System.Drawing.Point(361, 90)
            Me.LayoutControlItemSpotrebaPr.Name = "LayoutControlItemSpotrebaPr"
            Me.LayoutControlItemSpotrebaPr.Size = New System.Drawing.Size(181, 30)
            Me.LayoutControlItemSpotrebaPr.TextSize = New System.Drawing.Size(94, 13)
            '
            'EmptySpaceItem3
            '
            Me.EmptySpaceItem3.AllowHotTrack = False
            Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 298)
            Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
            Me.EmptySpaceItem3.Size = New System.Drawing.Size(361, 20)
            Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
            '
            'LayoutControlItemSpotrebaMesto
            '
            Me.LayoutControlItemSpotrebaMesto.Control = Me.BTextEditSpotrebaMesto
            resources.ApplyResources(Me.LayoutControlItemSpotrebaMesto, "LayoutControlItemSpotrebaMesto")
            Me.LayoutControlItemSpotrebaMesto.Location = New System.Drawing.Point(542, 90)
            Me.LayoutControlItemSpotrebaMesto.Name = "LayoutControlItemSpotrebaMesto"
            Me.LayoutControlItemSpotrebaMesto.Size = New System.Drawing.Size(181, 30)
            Me.LayoutControlItemSpotrebaMesto.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemObjOleja
            '
            Me.LayoutControlItemObjOleja.Control = Me.BTextEditObjemMotorovyOlej
            resources.ApplyResources(Me.LayoutControlItemObjOleja, "LayoutControlItemObjOleja")
            Me.LayoutControlItemObjOleja.Location = New System.Drawing.Point(180, 120)
            Me.LayoutControlItemObjOleja.Name = "LayoutControlItemObjOleja"
            Me.LayoutControlItemObjOleja.Size = New System.Drawing.Size(181, 30)
            Me.LayoutControlItemObjOleja.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemDruhOleja
            '
            Me.LayoutControlItemDruhOleja.Control = Me.BTextEditDruhMotorOlej
            resources.ApplyResources(Me.LayoutControlItemDruhOleja, "LayoutControlItemDruhOleja")
            Me.LayoutControlItemDruhOleja.Location = New System.Drawing.Point(361, 120)
            Me.LayoutControlItemDruhOleja.Name = "LayoutControlItemDruhOleja"
            Me.LayoutControlItemDruhOleja.Size = New System.Drawing.Size(362, 30)
            Me.LayoutControlItemDruhOleja.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemNadrz
            '
            Me.LayoutControlItemNadrz.Control = Me.BTextEditStavNadrze
            resources.ApplyResources(Me.LayoutControlItemNadrz, "LayoutControlItemNadrz")
            Me.LayoutControlItemNadrz.Location = New System.Drawing.Point(180, 180)
            Me.LayoutControlItemNadrz.Name = "LayoutControlItemNadrz"
            Me.LayoutControlItemNadrz.Size = New System.Drawing.Size(181, 30)
            Me.LayoutControlItemNadrz.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemUloznyObj
            '
            Me.LayoutControlItemUloznyObj.Control = Me.BTextEditUloznyObjem
            resources.ApplyResources(Me.LayoutControlItemUloznyObj, "LayoutControlItemUloznyObj")
            Me.LayoutControlItemUloznyObj.Location = New System.Drawing.Point(180, 210)
            Me.LayoutControlItemUloznyObj.Name = "LayoutControlItemUloznyObj"
            Me.LayoutControlItemUloznyObj.Size = New System.Drawing.Size(181, 30)
            Me.LayoutControlItemUloznyObj.TextSize = New System.Drawing.Size(94, 13)
            '
            'LayoutControlItemSluzobne
            '
            Me.LayoutControlItemSluzobne.Control = Me.BCheckEditSluzobneVozidlo
            resources.ApplyResources(Me.LayoutControlItemSluzobne, "LayoutControlItemSluzobne")
            Me.LayoutControlItemSluzobne.Location = New System.Drawing.Point(0, 240)
            Me.LayoutControlItemSluzobne.Name = "LayoutControlItemSluzobne"
            Me.LayoutControlItemSluzobne.Size = New System.Drawing.Size(361, 29)
            Me.LayoutControlItemSluzobne.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItemSluzobne.TextVisible = False
            '
            'LayoutControlItemNahrady
            '
            Me.LayoutControlItemNahrady.Control = Me.BCheckEditPocitatNahrady
            resources.ApplyResources(Me.LayoutControlItemNahrady, "LayoutControlItemNahrady")
            Me.LayoutControlItemNahrady.Location = New System.Drawing.Point(0, 269)
            Me.LayoutControlItemNahrady.Name = "LayoutControlItemNahrady"
            Me.LayoutControlItemNahrady.Size = New System.Drawing.Size(361, 29)
            Me.LayoutControlItemNahrady.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItemNahrady.TextVisible = False
            '
            'EmptySpaceItem2
            '
            Me.EmptySpaceItem2.AllowHotTrack = False
            Me.EmptySpaceItem2.Location = New System.Drawing.Point(361, 0)
            Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
            Me.EmptySpaceItem2.Size = New System.Drawing.Size(362, 30)
            Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
            '
            '$this
            '
            resources.ApplyResources(Me, "$this")
            Me.Controls.Add(Me.BLayoutControl1)
            Me.Name = "EditVozidlo"
            Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
            Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
            CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.BLayoutControl1.ResumeLayout(False)
            CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLookUpEditXnoDruhPaliva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BLookUpEditXnoDruhVozidla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.bDateEditStavKDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.bDateEditStavKDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditStavNadrze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditStavTachometra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckEditPocitatNahrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditRozmerPneu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditRozmerDisku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditDruhMotorOlej.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditObjemMotorovyOlej.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditObjemNadrze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditVIN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditObjemMotora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditSpotrebaMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditPriemernaSpotreba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditNazovVozidla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditSpz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BCheckEditSluzobneVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditUzitkovaHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BTextEditUloznyObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemSPZ, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemObjMotora, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemDisky, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemPneu, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemTachometer, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemNadrzDatum, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemDruh, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemNosnost, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemVIN, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemPalivo, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemObjemNadrze, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemSpotrebaPr, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemSpotrebaMesto, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemObjOleja, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemDruhOleja, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemNadrz, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemUloznyObj, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemSluzobne, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemNahrady, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

        Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
        Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
        Friend WithEvents BTextEditSpz As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents LayoutControlItemSPZ As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BTextEditNazovVozidla As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents LayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BTextEditSpotrebaMesto As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BTextEditPriemernaSpotreba As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents LayoutControlItemSpotrebaPr As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItemSpotrebaMesto As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BCheckEditSluzobneVozidlo As ObneDor.Fw.Win.bCheckEdit
        Friend WithEvents LayoutControlItemSluzobne As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents BTextEditObjemMotora As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents LayoutControlItemObjMotora As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BTextEditVIN As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents LayoutControlItemVIN As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BTextEditObjemNadrze As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents LayoutControlItemObjemNadrze As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BTextEditDruhMotorOlej As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents BTextEditObjemMotorovyOlej As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents LayoutControlItemObjOleja As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItemDruhOleja As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BTextEditRozmerPneu As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents BTextEditRozmerDisku As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents LayoutControlItemDisky As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItemPneu As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BCheckEditPocitatNahrady As ObneDor.Fw.Win.bCheckEdit
        Friend WithEvents LayoutControlItemNahrady As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents bDateEditStavKDatumu As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents BTextEditStavNadrze As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BTextEditStavTachometra As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents LayoutControlItemTachometer As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItemNadrz As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItemNadrzDatum As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BLookUpEditXnoHS As ObneDor.Fw.Win.bLookUpEditXno
        Friend WithEvents BLookUpEditXnoDruhPaliva As ObneDor.Fw.Win.bLookUpEditXno
        Friend WithEvents BLookUpEditXnoDruhVozidla As ObneDor.Fw.Win.bLookUpEditXno
        Friend WithEvents LayoutControlItemDruh As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItemPalivo As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItemHS As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BTextEditUzitkovaHmotnost As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BTextEditUloznyObjem As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents LayoutControlItemNosnost As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItemUloznyObj As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents EmptySpaceItem3 As EmptySpaceItem
        Friend WithEvents EmptySpaceItem2 As EmptySpaceItem
    End Class
End Namespace

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCisHB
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCisHB))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditInkasnyIdentifikator = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditCisloPPvID = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAustrianFormat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNezobrazovatAdresy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNezobrazovatRC = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNezobrazovatNazvyUctov = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNepouzivatDiakritiku = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditKoncCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZacCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditUkazka = New ObneDor.Fw.Win.bTextEdit()
        Me.ComboBoxEditMaska = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BCheckEditVklDat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditKocSub = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazSub = New ObneDor.Fw.Win.bTextEdit()
        Me.cmdAdresarSablony = New ObneDor.Fw.Win.bSimpleButton()
        Me.txthomedir = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonRezijnyPausal = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXpcTlace = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcTypHB = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcBankUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXpcKodBanky = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditPouzivatela = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditpresCisloDoKonc = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditIdHB = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcCisloPPvID = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditNepovoleneZnaky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditInkasnyIdentifikator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCisloPPvID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAustrianFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezobrazovatAdresy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezobrazovatRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezobrazovatNazvyUctov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNepouzivatDiakritiku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKoncCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZacCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUkazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditMaska.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVklDat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKocSub.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazSub.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txthomedir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTlace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTypHB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcBankUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcKodBanky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPouzivatela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditpresCisloDoKonc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIdHB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCisloPPvID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNepovoleneZnaky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepovoleneZnaky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditInkasnyIdentifikator)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCisloPPvID)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAustrianFormat)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezobrazovatAdresy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezobrazovatRC)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezobrazovatNazvyUctov)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepouzivatDiakritiku)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoncCislo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZacCislo)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUkazka)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxEditMaska)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVklDat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKocSub)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazSub)
        Me.BLayoutControl1.Controls.Add(Me.cmdAdresarSablony)
        Me.BLayoutControl1.Controls.Add(Me.txthomedir)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRezijnyPausal)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTlace)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTypHB)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcBankUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcKodBanky)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPouzivatela)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditpresCisloDoKonc)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditIdHB)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1245, 180, 450, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditInkasnyIdentifikator
        '
        Me.BTextEditInkasnyIdentifikator.EnterIndex = 0
        Me.BTextEditInkasnyIdentifikator.EnterStop = False
        Me.BTextEditInkasnyIdentifikator.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditInkasnyIdentifikator, "BTextEditInkasnyIdentifikator")
        Me.BTextEditInkasnyIdentifikator.MenuManager = Me.BarManagerEdit
        Me.BTextEditInkasnyIdentifikator.Name = "BTextEditInkasnyIdentifikator"
        Me.BTextEditInkasnyIdentifikator.NoUpAndDown = True
        Me.BTextEditInkasnyIdentifikator.ReadOnlyKeepNormalColors = True
        Me.BTextEditInkasnyIdentifikator.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCisloPPvID
        '
        Me.BCheckEditCisloPPvID.EnterIndex = 0
        Me.BCheckEditCisloPPvID.EnterStop = False
        Me.BCheckEditCisloPPvID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditCisloPPvID, "BCheckEditCisloPPvID")
        Me.BCheckEditCisloPPvID.MenuManager = Me.BarManagerEdit
        Me.BCheckEditCisloPPvID.Name = "BCheckEditCisloPPvID"
        Me.BCheckEditCisloPPvID.Properties.Caption = resources.GetString("BCheckEditCisloPPvID.Properties.Caption")
        Me.BCheckEditCisloPPvID.StyleController = Me.BLayoutControl1
        '
        'BCheckEditAustrianFormat
        '
        Me.BCheckEditAustrianFormat.EnterIndex = 0
        Me.BCheckEditAustrianFormat.EnterStop = False
        Me.BCheckEditAustrianFormat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAustrianFormat, "BCheckEditAustrianFormat")
        Me.BCheckEditAustrianFormat.MenuManager = Me.BarManagerEdit
        Me.BCheckEditAustrianFormat.Name = "BCheckEditAustrianFormat"
        Me.BCheckEditAustrianFormat.Properties.Caption = resources.GetString("BCheckEditAustrianFormat.Properties.Caption")
        Me.BCheckEditAustrianFormat.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNezobrazovatAdresy
        '
        Me.BCheckEditNezobrazovatAdresy.EnterIndex = 0
        Me.BCheckEditNezobrazovatAdresy.EnterStop = False
        Me.BCheckEditNezobrazovatAdresy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNezobrazovatAdresy, "BCheckEditNezobrazovatAdresy")
        Me.BCheckEditNezobrazovatAdresy.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNezobrazovatAdresy.Name = "BCheckEditNezobrazovatAdresy"
        Me.BCheckEditNezobrazovatAdresy.Properties.Caption = resources.GetString("BCheckEditNezobrazovatAdresy.Properties.Caption")
        Me.BCheckEditNezobrazovatAdresy.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNezobrazovatRC
        '
        Me.BCheckEditNezobrazovatRC.EnterIndex = 0
        Me.BCheckEditNezobrazovatRC.EnterStop = False
        Me.BCheckEditNezobrazovatRC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNezobrazovatRC, "BCheckEditNezobrazovatRC")
        Me.BCheckEditNezobrazovatRC.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNezobrazovatRC.Name = "BCheckEditNezobrazovatRC"
        Me.BCheckEditNezobrazovatRC.Properties.Caption = resources.GetString("BCheckEditNezobrazovatRC.Properties.Caption")
        Me.BCheckEditNezobrazovatRC.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNezobrazovatNazvyUctov
        '
        Me.BCheckEditNezobrazovatNazvyUctov.EnterIndex = 0
        Me.BCheckEditNezobrazovatNazvyUctov.EnterStop = False
        Me.BCheckEditNezobrazovatNazvyUctov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNezobrazovatNazvyUctov, "BCheckEditNezobrazovatNazvyUctov")
        Me.BCheckEditNezobrazovatNazvyUctov.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNezobrazovatNazvyUctov.Name = "BCheckEditNezobrazovatNazvyUctov"
        Me.BCheckEditNezobrazovatNazvyUctov.Properties.Caption = resources.GetString("BCheckEditNezobrazovatNazvyUctov.Properties.Caption")
        Me.BCheckEditNezobrazovatNazvyUctov.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNepouzivatDiakritiku
        '
        Me.BCheckEditNepouzivatDiakritiku.EnterIndex = 0
        Me.BCheckEditNepouzivatDiakritiku.EnterStop = False
        Me.BCheckEditNepouzivatDiakritiku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNepouzivatDiakritiku, "BCheckEditNepouzivatDiakritiku")
        Me.BCheckEditNepouzivatDiakritiku.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNepouzivatDiakritiku.Name = "BCheckEditNepouzivatDiakritiku"
        Me.BCheckEditNepouzivatDiakritiku.Properties.Caption = resources.GetString("BCheckEditNepouzivatDiakritiku.Properties.Caption")
        Me.BCheckEditNepouzivatDiakritiku.StyleController = Me.BLayoutControl1
        '
        'BCalcEditKoncCislo
        '
        Me.BCalcEditKoncCislo.EnterIndex = 0
        Me.BCalcEditKoncCislo.EnterStop = False
        Me.BCalcEditKoncCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKoncCislo, "BCalcEditKoncCislo")
        Me.BCalcEditKoncCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKoncCislo.Name = "BCalcEditKoncCislo"
        Me.BCalcEditKoncCislo.NemenitDisabledColor = False
        Me.BCalcEditKoncCislo.NezobrazovatKalkulacku = True
        Me.BCalcEditKoncCislo.NezobrazovatNulu = False
        Me.BCalcEditKoncCislo.StyleController = Me.BLayoutControl1
        Me.BCalcEditKoncCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZacCislo
        '
        Me.BCalcEditZacCislo.EnterIndex = 0
        Me.BCalcEditZacCislo.EnterStop = False
        Me.BCalcEditZacCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZacCislo, "BCalcEditZacCislo")
        Me.BCalcEditZacCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZacCislo.Name = "BCalcEditZacCislo"
        Me.BCalcEditZacCislo.NemenitDisabledColor = False
        Me.BCalcEditZacCislo.NezobrazovatKalkulacku = True
        Me.BCalcEditZacCislo.NezobrazovatNulu = False
        Me.BCalcEditZacCislo.StyleController = Me.BLayoutControl1
        Me.BCalcEditZacCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Image = CType(resources.GetObject("BSimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButton2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = CType(resources.GetObject("BSimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BTextEditUkazka
        '
        Me.BTextEditUkazka.EnterIndex = 0
        Me.BTextEditUkazka.EnterMoveNextControl = True
        Me.BTextEditUkazka.EnterStop = False
        Me.BTextEditUkazka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUkazka, "BTextEditUkazka")
        Me.BTextEditUkazka.Name = "BTextEditUkazka"
        Me.BTextEditUkazka.NoUpAndDown = True
        Me.BTextEditUkazka.Properties.Appearance.Font = CType(resources.GetObject("BTextEditUkazka.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditUkazka.Properties.Appearance.Options.UseFont = True
        Me.BTextEditUkazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUkazka.Properties.ReadOnly = True
        Me.BTextEditUkazka.ReadOnlyKeepNormalColors = True
        Me.BTextEditUkazka.StyleController = Me.BLayoutControl1
        Me.BTextEditUkazka.TabStop = False
        '
        'ComboBoxEditMaska
        '
        resources.ApplyResources(Me.ComboBoxEditMaska, "ComboBoxEditMaska")
        Me.ComboBoxEditMaska.MenuManager = Me.BarManagerEdit
        Me.ComboBoxEditMaska.Name = "ComboBoxEditMaska"
        Me.ComboBoxEditMaska.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxEditMaska.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxEditMaska.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVklDat
        '
        Me.BCheckEditVklDat.EnterIndex = 0
        Me.BCheckEditVklDat.EnterMoveNextControl = True
        Me.BCheckEditVklDat.EnterStop = False
        Me.BCheckEditVklDat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVklDat, "BCheckEditVklDat")
        Me.BCheckEditVklDat.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVklDat.Name = "BCheckEditVklDat"
        Me.BCheckEditVklDat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVklDat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVklDat.Properties.Caption = resources.GetString("BCheckEditVklDat.Properties.Caption")
        Me.BCheckEditVklDat.StyleController = Me.BLayoutControl1
        '
        'BTextEditKocSub
        '
        Me.BTextEditKocSub.EnterIndex = 0
        Me.BTextEditKocSub.EnterMoveNextControl = True
        Me.BTextEditKocSub.EnterStop = False
        Me.BTextEditKocSub.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKocSub, "BTextEditKocSub")
        Me.BTextEditKocSub.Name = "BTextEditKocSub"
        Me.BTextEditKocSub.NoUpAndDown = True
        Me.BTextEditKocSub.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKocSub.ReadOnlyKeepNormalColors = True
        Me.BTextEditKocSub.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazSub
        '
        Me.BTextEditNazSub.EnterIndex = 0
        Me.BTextEditNazSub.EnterMoveNextControl = True
        Me.BTextEditNazSub.EnterStop = False
        Me.BTextEditNazSub.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazSub, "BTextEditNazSub")
        Me.BTextEditNazSub.Name = "BTextEditNazSub"
        Me.BTextEditNazSub.NoUpAndDown = True
        Me.BTextEditNazSub.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazSub.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazSub.StyleController = Me.BLayoutControl1
        '
        'cmdAdresarSablony
        '
        Me.cmdAdresarSablony.EnterIndex = 0
        Me.cmdAdresarSablony.EnterMoveNextControl = False
        Me.cmdAdresarSablony.EnterStop = False
        Me.cmdAdresarSablony.ImageOptions.Image = CType(resources.GetObject("cmdAdresarSablony.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdAdresarSablony.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.cmdAdresarSablony, "cmdAdresarSablony")
        Me.cmdAdresarSablony.Name = "cmdAdresarSablony"
        Me.cmdAdresarSablony.PaintDisabledAsEnabled = False
        Me.cmdAdresarSablony.StyleController = Me.BLayoutControl1
        '
        'txthomedir
        '
        Me.txthomedir.EnterIndex = 0
        Me.txthomedir.EnterMoveNextControl = True
        Me.txthomedir.EnterStop = False
        Me.txthomedir.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txthomedir, "txthomedir")
        Me.txthomedir.Name = "txthomedir"
        Me.txthomedir.NoUpAndDown = True
        Me.txthomedir.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txthomedir.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txthomedir.ReadOnlyKeepNormalColors = True
        Me.txthomedir.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonRezijnyPausal
        '
        Me.BSimpleButtonRezijnyPausal.EnterIndex = 0
        Me.BSimpleButtonRezijnyPausal.EnterMoveNextControl = False
        Me.BSimpleButtonRezijnyPausal.EnterStop = False
        Me.BSimpleButtonRezijnyPausal.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonRezijnyPausal.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonRezijnyPausal.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonRezijnyPausal, "BSimpleButtonRezijnyPausal")
        Me.BSimpleButtonRezijnyPausal.Name = "BSimpleButtonRezijnyPausal"
        Me.BSimpleButtonRezijnyPausal.PaintDisabledAsEnabled = False
        Me.BSimpleButtonRezijnyPausal.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcTlace
        '
        Me.BLookUpEditXpcTlace.DajLenPrezeranie = False
        Me.BLookUpEditXpcTlace.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcTlace, "BLookUpEditXpcTlace")
        Me.BLookUpEditXpcTlace.EnterIndex = 0
        Me.BLookUpEditXpcTlace.EnterMoveNextControl = True
        Me.BLookUpEditXpcTlace.EnterStop = False
        Me.BLookUpEditXpcTlace.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcTlace.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcTlace.Name = "BLookUpEditXpcTlace"
        Me.BLookUpEditXpcTlace.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTlace.NoUpAndDown = True
        Me.BLookUpEditXpcTlace.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcTlace.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcTlace.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcTlace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcTlace.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcTlace.Properties.NullText = resources.GetString("BLookUpEditXpcTlace.Properties.NullText")
        Me.BLookUpEditXpcTlace.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTlace.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcTypHB
        '
        Me.BLookUpEditXpcTypHB.DajLenPrezeranie = False
        Me.BLookUpEditXpcTypHB.EditValueObject = Nothing
        Me.BLookUpEditXpcTypHB.EnterIndex = 0
        Me.BLookUpEditXpcTypHB.EnterMoveNextControl = True
        Me.BLookUpEditXpcTypHB.EnterStop = False
        Me.BLookUpEditXpcTypHB.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcTypHB, "BLookUpEditXpcTypHB")
        Me.BLookUpEditXpcTypHB.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcTypHB.Name = "BLookUpEditXpcTypHB"
        Me.BLookUpEditXpcTypHB.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTypHB.NoUpAndDown = True
        Me.BLookUpEditXpcTypHB.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcTypHB.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcTypHB.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcTypHB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcTypHB.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcTypHB.Properties.NullText = resources.GetString("BLookUpEditXpcTypHB.Properties.NullText")
        Me.BLookUpEditXpcTypHB.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTypHB.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcBankUcet
        '
        Me.BLookUpEditXpcBankUcet.DajLenPrezeranie = False
        Me.BLookUpEditXpcBankUcet.DetailMember = Nothing
        Me.BLookUpEditXpcBankUcet.EditValueObject = Nothing
        Me.BLookUpEditXpcBankUcet.EnterIndex = 0
        Me.BLookUpEditXpcBankUcet.EnterMoveNextControl = True
        Me.BLookUpEditXpcBankUcet.EnterStop = False
        Me.BLookUpEditXpcBankUcet.Funkcie = Nothing
        Me.BLookUpEditXpcBankUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcBankUcet, "BLookUpEditXpcBankUcet")
        Me.BLookUpEditXpcBankUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcBankUcet.Name = "BLookUpEditXpcBankUcet"
        Me.BLookUpEditXpcBankUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcBankUcet.NoUpAndDown = True
        Me.BLookUpEditXpcBankUcet.ParentObject = Nothing
        Me.BLookUpEditXpcBankUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcBankUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcBankUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcBankUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcBankUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcBankUcet.Properties.NullText = resources.GetString("BLookUpEditXpcBankUcet.Properties.NullText")
        Me.BLookUpEditXpcBankUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcBankUcet.VypniEditTlacitka = False
        Me.BLookUpEditXpcBankUcet.VypniGridTlacitko = False
        Me.BLookUpEditXpcBankUcet.VypniNovy = False
        Me.BLookUpEditXpcBankUcet.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcKodBanky
        '
        Me.BLookUpEditXpcKodBanky.DajLenPrezeranie = False
        Me.BLookUpEditXpcKodBanky.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcKodBanky, "BLookUpEditXpcKodBanky")
        Me.BLookUpEditXpcKodBanky.EnterIndex = 0
        Me.BLookUpEditXpcKodBanky.EnterMoveNextControl = True
        Me.BLookUpEditXpcKodBanky.EnterStop = False
        Me.BLookUpEditXpcKodBanky.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcKodBanky.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcKodBanky.Name = "BLookUpEditXpcKodBanky"
        Me.BLookUpEditXpcKodBanky.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKodBanky.NoUpAndDown = True
        Me.BLookUpEditXpcKodBanky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcKodBanky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcKodBanky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcKodBanky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKodBanky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKodBanky.Properties.NullText = resources.GetString("BLookUpEditXpcKodBanky.Properties.NullText")
        Me.BLookUpEditXpcKodBanky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKodBanky.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditPouzivatela
        '
        Me.BLookUpEditPouzivatela.DajLenPrezeranie = False
        Me.BLookUpEditPouzivatela.DetailMember = Nothing
        Me.BLookUpEditPouzivatela.EditValueObject = Nothing
        Me.BLookUpEditPouzivatela.EnterIndex = 0
        Me.BLookUpEditPouzivatela.EnterMoveNextControl = True
        Me.BLookUpEditPouzivatela.EnterStop = False
        Me.BLookUpEditPouzivatela.Funkcie = Nothing
        Me.BLookUpEditPouzivatela.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPouzivatela, "BLookUpEditPouzivatela")
        Me.BLookUpEditPouzivatela.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditPouzivatela.Name = "BLookUpEditPouzivatela"
        Me.BLookUpEditPouzivatela.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPouzivatela.NoUpAndDown = True
        Me.BLookUpEditPouzivatela.ParentObject = Nothing
        Me.BLookUpEditPouzivatela.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPouzivatela.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPouzivatela.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPouzivatela.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPouzivatela.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPouzivatela.Properties.NullText = resources.GetString("BLookUpEditPouzivatela.Properties.NullText")
        Me.BLookUpEditPouzivatela.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPouzivatela.VypniEditTlacitka = True
        Me.BLookUpEditPouzivatela.VypniGridTlacitko = False
        Me.BLookUpEditPouzivatela.VypniNovy = False
        Me.BLookUpEditPouzivatela.VypniTriBodkyTlacitka = False
        '
        'BCheckEditpresCisloDoKonc
        '
        Me.BCheckEditpresCisloDoKonc.EnterIndex = 0
        Me.BCheckEditpresCisloDoKonc.EnterMoveNextControl = True
        Me.BCheckEditpresCisloDoKonc.EnterStop = False
        Me.BCheckEditpresCisloDoKonc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditpresCisloDoKonc, "BCheckEditpresCisloDoKonc")
        Me.BCheckEditpresCisloDoKonc.MenuManager = Me.BarManagerEdit
        Me.BCheckEditpresCisloDoKonc.Name = "BCheckEditpresCisloDoKonc"
        Me.BCheckEditpresCisloDoKonc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditpresCisloDoKonc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditpresCisloDoKonc.Properties.Caption = resources.GetString("BCheckEditpresCisloDoKonc.Properties.Caption")
        Me.BCheckEditpresCisloDoKonc.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BTextEditIdHB
        '
        resources.ApplyResources(Me.BTextEditIdHB, "BTextEditIdHB")
        Me.BTextEditIdHB.EnterIndex = 0
        Me.BTextEditIdHB.EnterMoveNextControl = True
        Me.BTextEditIdHB.EnterStop = False
        Me.BTextEditIdHB.HodnotaAutomatickyPamatat = False
        Me.BTextEditIdHB.Name = "BTextEditIdHB"
        Me.BTextEditIdHB.NoUpAndDown = True
        Me.BTextEditIdHB.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditIdHB.ReadOnlyKeepNormalColors = True
        Me.BTextEditIdHB.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.SimpleLabelItem1, Me.LayoutControlItem18, Me.LayoutControlItem29, Me.LayoutControlItem28, Me.LayoutControlItem30, Me.SimpleLabelItem2, Me.LayoutControlItem20, Me.LayoutControlItem15, Me.SimpleLabelItem3, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem22, Me.EmptySpaceItem2, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.EmptySpaceItem3, Me.LayoutControlItem27, Me.LayoutControlItem17, Me.LayoutControlItem3, Me.LayoutControlItem21, Me.LayoutControlItem4, Me.LayoutControlItem19, Me.EmptySpaceItem1, Me.EmptySpaceItem6, Me.LayoutControlItem16, Me.BLayoutControlItem1, Me.lcCisloPPvID, Me.EmptySpaceItem7, Me.BLayoutControlItem2, Me.BEmptySpaceItem1, Me.BLayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(737, 421)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXpcTypHB
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(353, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXpcKodBanky
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(363, 71)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(354, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditIdHB
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXpcBankUcet
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(353, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditXpcTlace
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(363, 95)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(322, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BSimpleButtonRezijnyPausal
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(685, 95)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(32, 0)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(32, 20)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(32, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(717, 23)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckEditNepouzivatDiakritiku
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(454, 24)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BCheckEditNezobrazovatRC
        Me.LayoutControlItem29.Location = New System.Drawing.Point(464, 147)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(253, 24)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BCheckEditNezobrazovatNazvyUctov
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 171)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(454, 24)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BCheckEditNezobrazovatAdresy
        Me.LayoutControlItem30.Location = New System.Drawing.Point(464, 171)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(253, 24)
        Me.LayoutControlItem30.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 119)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(717, 28)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.ComboBoxEditMaska
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(358, 295)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditNazSub
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 295)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(348, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(76, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 267)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(717, 28)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(103, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txthomedir
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 367)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(653, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.cmdAdresarSablony
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(653, 367)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(32, 0)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(32, 20)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(32, 24)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(685, 367)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(32, 0)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(32, 20)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(32, 24)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 391)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(717, 10)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(353, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditPouzivatela
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(363, 47)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(354, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(76, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(175, 23)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(542, 24)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BCalcEditZacCislo
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 319)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCalcEditKoncCislo
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(171, 319)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(177, 24)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditUkazka
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 343)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(685, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(685, 343)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(32, 0)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(32, 20)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(32, 24)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditpresCisloDoKonc
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(358, 319)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCheckEditVklDat
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(556, 319)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItem19.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(353, 47)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(348, 295)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditKocSub
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(556, 295)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(76, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditAustrianFormat
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 195)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(454, 48)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'lcCisloPPvID
        '
        Me.lcCisloPPvID.Control = Me.BCheckEditCisloPPvID
        Me.lcCisloPPvID.Location = New System.Drawing.Point(464, 195)
        Me.lcCisloPPvID.Name = "lcCisloPPvID"
        Me.lcCisloPPvID.Size = New System.Drawing.Size(253, 24)
        Me.lcCisloPPvID.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(454, 147)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditInkasnyIdentifikator
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 243)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(348, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(127, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(348, 243)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(369, 24)
        '
        'BCheckEditNepovoleneZnaky
        '
        Me.BCheckEditNepovoleneZnaky.EnterIndex = 0
        Me.BCheckEditNepovoleneZnaky.EnterStop = False
        Me.BCheckEditNepovoleneZnaky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNepovoleneZnaky, "BCheckEditNepovoleneZnaky")
        Me.BCheckEditNepovoleneZnaky.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNepovoleneZnaky.Name = "BCheckEditNepovoleneZnaky"
        Me.BCheckEditNepovoleneZnaky.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditNepovoleneZnaky.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditNepovoleneZnaky
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(464, 219)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(253, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EditCisHB
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditCisHB.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditCisHB"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditInkasnyIdentifikator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCisloPPvID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAustrianFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezobrazovatAdresy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezobrazovatRC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezobrazovatNazvyUctov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepouzivatDiakritiku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKoncCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZacCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUkazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditMaska.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVklDat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKocSub.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazSub.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txthomedir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcTlace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcTypHB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcBankUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcKodBanky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPouzivatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditpresCisloDoKonc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIdHB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcCisloPPvID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepovoleneZnaky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditIdHB As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditpresCisloDoKonc As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditPouzivatela As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXpcKodBanky As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcBankUcet As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXpcTlace As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcTypHB As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BSimpleButtonRezijnyPausal As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdAdresarSablony As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents txthomedir As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKocSub As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazSub As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditZacCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditKoncCis As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditVklDat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents ComboBoxEditMaska As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BTextEditUkazka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCalcEditZacCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditKoncCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditNezobrazovatAdresy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNezobrazovatRC As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNezobrazovatNazvyUctov As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNepouzivatDiakritiku As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem30 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditAustrianFormat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditCisloPPvID As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents lcCisloPPvID As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditInkasnyIdentifikator As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditNepovoleneZnaky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class

Imports ObneDor.Fw.Win
Namespace SelneRix.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditRZDPrijmy2018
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRZDPrijmy2018))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEdit13Plat = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabel3 = New ObneDor.Fw.Win.bLabel()
        Me.BTextEditMesiaceZuctovania = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditVlastnaFirma = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPocetDeti = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevkyDDS = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevkySDS = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSumaNCZD = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUhrnPreddavkov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BCalcEditCiastkovyZD = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPoistneZahranicie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPoistneZdravotne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPoistneSocialne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijem2000 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPoistne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BCalcEditPrijem200 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemProdukt = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemZahranicie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemDohody = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditZamestnavatel = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPrijem = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditRok = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LCRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPrijem01 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZamestnavatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPrijemDohody = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPrijemZahranicie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPRijemProdukt = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LCPrijemDO200 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPrijemDo2000 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPoistne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCSocialne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCZdravotne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPoistneZahr = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCCiastkovyZaklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCUhrnPreddavkov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCNCZD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPrispevkySDS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPrispevkyDDS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCDanovyBonus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPocetDeti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEdit14Plat = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPrijemDo500n = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPrijemDo500o = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPlnenieNaUbyt = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEdit13Plat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMesiaceZuctovania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVlastnaFirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetDeti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevkyDDS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevkySDS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaNCZD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUhrnPreddavkov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCiastkovyZD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistneZahranicie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistneZdravotne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistneSocialne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijem2000.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijem200.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemProdukt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemZahranicie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemDohody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPrijem01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZamestnavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPrijemDohody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPrijemZahranicie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPRijemProdukt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPrijemDO200, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPrijemDo2000, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPoistne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSocialne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZdravotne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPoistneZahr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCCiastkovyZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCUhrnPreddavkov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNCZD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPrispevkySDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPrispevkyDDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDanovyBonus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPocetDeti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEdit14Plat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemDo500n.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemDo500o.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlnenieNaUbyt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 476)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(558, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlnenieNaUbyt)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemDo500o)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemDo500n)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEdit14Plat)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEdit13Plat)
        Me.BLayoutControl1.Controls.Add(Me.BLabel3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMesiaceZuctovania)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVlastnaFirma)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetDeti)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevkyDDS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevkySDS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaNCZD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUhrnPreddavkov)
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCiastkovyZD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistneZahranicie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistneZdravotne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistneSocialne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijem2000)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistne)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijem200)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemProdukt)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemZahranicie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemDohody)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZamestnavatel)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijem)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRok)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1170, 200, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(558, 445)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEdit13Plat
        '
        Me.BCalcEdit13Plat.EnterIndex = 0
        Me.BCalcEdit13Plat.EnterStop = False
        Me.BCalcEdit13Plat.HodnotaAutomatickyPamatat = False
        Me.BCalcEdit13Plat.Location = New System.Drawing.Point(261, -84)
        Me.BCalcEdit13Plat.MenuManager = Me.BarManagerEdit
        Me.BCalcEdit13Plat.Name = "BCalcEdit13Plat"
        Me.BCalcEdit13Plat.NemenitDisabledColor = False
        Me.BCalcEdit13Plat.NezobrazovatKalkulacku = True
        Me.BCalcEdit13Plat.NezobrazovatNulu = False
        Me.BCalcEdit13Plat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEdit13Plat.Size = New System.Drawing.Size(126, 20)
        Me.BCalcEdit13Plat.StyleController = Me.BLayoutControl1
        Me.BCalcEdit13Plat.TabIndex = 28
        Me.BCalcEdit13Plat.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabel3
        '
        Me.BLabel3.Location = New System.Drawing.Point(112, 390)
        Me.BLabel3.Name = "BLabel3"
        Me.BLabel3.Size = New System.Drawing.Size(275, 20)
        Me.BLabel3.TabIndex = 27
        Me.BLabel3.Text = "BLabel3"
        '
        'BTextEditMesiaceZuctovania
        '
        Me.BTextEditMesiaceZuctovania.EnterIndex = 0
        Me.BTextEditMesiaceZuctovania.EnterStop = False
        Me.BTextEditMesiaceZuctovania.HodnotaAutomatickyPamatat = False
        Me.BTextEditMesiaceZuctovania.Location = New System.Drawing.Point(220, 288)
        Me.BTextEditMesiaceZuctovania.MenuManager = Me.BarManagerEdit
        Me.BTextEditMesiaceZuctovania.Name = "BTextEditMesiaceZuctovania"
        Me.BTextEditMesiaceZuctovania.NoUpAndDown = True
        Me.BTextEditMesiaceZuctovania.ReadOnlyKeepNormalColors = True
        Me.BTextEditMesiaceZuctovania.Size = New System.Drawing.Size(167, 20)
        Me.BTextEditMesiaceZuctovania.StyleController = Me.BLayoutControl1
        Me.BTextEditMesiaceZuctovania.TabIndex = 26
        '
        'BCheckEditVlastnaFirma
        '
        Me.BCheckEditVlastnaFirma.EnterIndex = 0
        Me.BCheckEditVlastnaFirma.EnterStop = False
        Me.BCheckEditVlastnaFirma.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVlastnaFirma.Location = New System.Drawing.Point(56, 414)
        Me.BCheckEditVlastnaFirma.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVlastnaFirma.Name = "BCheckEditVlastnaFirma"
        Me.BCheckEditVlastnaFirma.Properties.Caption = "Uvedené údaje sú príjmy vlastnej firmy"
        Me.BCheckEditVlastnaFirma.Size = New System.Drawing.Size(331, 19)
        Me.BCheckEditVlastnaFirma.StyleController = Me.BLayoutControl1
        Me.BCheckEditVlastnaFirma.TabIndex = 25
        '
        'BCalcEditPocetDeti
        '
        Me.BCalcEditPocetDeti.EnterIndex = 0
        Me.BCalcEditPocetDeti.EnterStop = False
        Me.BCalcEditPocetDeti.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetDeti.Location = New System.Drawing.Point(261, 366)
        Me.BCalcEditPocetDeti.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetDeti.Name = "BCalcEditPocetDeti"
        Me.BCalcEditPocetDeti.NemenitDisabledColor = False
        Me.BCalcEditPocetDeti.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetDeti.NezobrazovatNulu = False
        Me.BCalcEditPocetDeti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetDeti.Size = New System.Drawing.Size(126, 20)
        Me.BCalcEditPocetDeti.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetDeti.TabIndex = 24
        Me.BCalcEditPocetDeti.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus
        '
        Me.BCalcEditDanovyBonus.EnterIndex = 0
        Me.BCalcEditDanovyBonus.EnterStop = False
        Me.BCalcEditDanovyBonus.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyBonus.Location = New System.Drawing.Point(220, 342)
        Me.BCalcEditDanovyBonus.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanovyBonus.Name = "BCalcEditDanovyBonus"
        Me.BCalcEditDanovyBonus.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyBonus.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditDanovyBonus.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus.TabIndex = 23
        Me.BCalcEditDanovyBonus.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevkyDDS
        '
        Me.BCalcEditPrispevkyDDS.EnterIndex = 0
        Me.BCalcEditPrispevkyDDS.EnterStop = False
        Me.BCalcEditPrispevkyDDS.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevkyDDS.Location = New System.Drawing.Point(220, 264)
        Me.BCalcEditPrispevkyDDS.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrispevkyDDS.Name = "BCalcEditPrispevkyDDS"
        Me.BCalcEditPrispevkyDDS.NemenitDisabledColor = False
        Me.BCalcEditPrispevkyDDS.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevkyDDS.NezobrazovatNulu = False
        Me.BCalcEditPrispevkyDDS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrispevkyDDS.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditPrispevkyDDS.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevkyDDS.TabIndex = 22
        Me.BCalcEditPrispevkyDDS.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevkySDS
        '
        Me.BCalcEditPrispevkySDS.EnterIndex = 0
        Me.BCalcEditPrispevkySDS.EnterStop = False
        Me.BCalcEditPrispevkySDS.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevkySDS.Location = New System.Drawing.Point(220, 240)
        Me.BCalcEditPrispevkySDS.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrispevkySDS.Name = "BCalcEditPrispevkySDS"
        Me.BCalcEditPrispevkySDS.NemenitDisabledColor = False
        Me.BCalcEditPrispevkySDS.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevkySDS.NezobrazovatNulu = False
        Me.BCalcEditPrispevkySDS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrispevkySDS.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditPrispevkySDS.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevkySDS.TabIndex = 21
        Me.BCalcEditPrispevkySDS.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaNCZD
        '
        Me.BCalcEditSumaNCZD.EnterIndex = 0
        Me.BCalcEditSumaNCZD.EnterStop = False
        Me.BCalcEditSumaNCZD.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSumaNCZD.Location = New System.Drawing.Point(220, 216)
        Me.BCalcEditSumaNCZD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaNCZD.Name = "BCalcEditSumaNCZD"
        Me.BCalcEditSumaNCZD.NemenitDisabledColor = False
        Me.BCalcEditSumaNCZD.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaNCZD.NezobrazovatNulu = False
        Me.BCalcEditSumaNCZD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSumaNCZD.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditSumaNCZD.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaNCZD.TabIndex = 20
        Me.BCalcEditSumaNCZD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUhrnPreddavkov
        '
        Me.BCalcEditUhrnPreddavkov.EnterIndex = 0
        Me.BCalcEditUhrnPreddavkov.EnterStop = False
        Me.BCalcEditUhrnPreddavkov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrnPreddavkov.Location = New System.Drawing.Point(220, 84)
        Me.BCalcEditUhrnPreddavkov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditUhrnPreddavkov.Name = "BCalcEditUhrnPreddavkov"
        Me.BCalcEditUhrnPreddavkov.NemenitDisabledColor = False
        Me.BCalcEditUhrnPreddavkov.NezobrazovatKalkulacku = True
        Me.BCalcEditUhrnPreddavkov.NezobrazovatNulu = False
        Me.BCalcEditUhrnPreddavkov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUhrnPreddavkov.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditUhrnPreddavkov.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrnPreddavkov.TabIndex = 19
        Me.BCalcEditUhrnPreddavkov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabel2
        '
        Me.BLabel2.Location = New System.Drawing.Point(56, -9)
        Me.BLabel2.Name = "BLabel2"
        Me.BLabel2.Size = New System.Drawing.Size(31, 62)
        Me.BLabel2.TabIndex = 18
        Me.BLabel2.Text = "z toho"
        Me.BLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BCalcEditCiastkovyZD
        '
        Me.BCalcEditCiastkovyZD.EnterIndex = 0
        Me.BCalcEditCiastkovyZD.EnterStop = False
        Me.BCalcEditCiastkovyZD.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCiastkovyZD.Location = New System.Drawing.Point(220, 60)
        Me.BCalcEditCiastkovyZD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCiastkovyZD.Name = "BCalcEditCiastkovyZD"
        Me.BCalcEditCiastkovyZD.NemenitDisabledColor = False
        Me.BCalcEditCiastkovyZD.NezobrazovatKalkulacku = True
        Me.BCalcEditCiastkovyZD.NezobrazovatNulu = False
        Me.BCalcEditCiastkovyZD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCiastkovyZD.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditCiastkovyZD.StyleController = Me.BLayoutControl1
        Me.BCalcEditCiastkovyZD.TabIndex = 17
        Me.BCalcEditCiastkovyZD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPoistneZahranicie
        '
        Me.BCalcEditPoistneZahranicie.EnterIndex = 0
        Me.BCalcEditPoistneZahranicie.EnterStop = False
        Me.BCalcEditPoistneZahranicie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoistneZahranicie.Location = New System.Drawing.Point(261, 36)
        Me.BCalcEditPoistneZahranicie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoistneZahranicie.Name = "BCalcEditPoistneZahranicie"
        Me.BCalcEditPoistneZahranicie.NemenitDisabledColor = False
        Me.BCalcEditPoistneZahranicie.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistneZahranicie.NezobrazovatNulu = False
        Me.BCalcEditPoistneZahranicie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoistneZahranicie.Size = New System.Drawing.Size(126, 20)
        Me.BCalcEditPoistneZahranicie.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistneZahranicie.TabIndex = 16
        Me.BCalcEditPoistneZahranicie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPoistneZdravotne
        '
        Me.BCalcEditPoistneZdravotne.EnterIndex = 0
        Me.BCalcEditPoistneZdravotne.EnterStop = False
        Me.BCalcEditPoistneZdravotne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoistneZdravotne.Location = New System.Drawing.Point(261, 12)
        Me.BCalcEditPoistneZdravotne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoistneZdravotne.Name = "BCalcEditPoistneZdravotne"
        Me.BCalcEditPoistneZdravotne.NemenitDisabledColor = False
        Me.BCalcEditPoistneZdravotne.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistneZdravotne.NezobrazovatNulu = False
        Me.BCalcEditPoistneZdravotne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoistneZdravotne.Size = New System.Drawing.Size(126, 20)
        Me.BCalcEditPoistneZdravotne.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistneZdravotne.TabIndex = 15
        Me.BCalcEditPoistneZdravotne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPoistneSocialne
        '
        Me.BCalcEditPoistneSocialne.EnterIndex = 0
        Me.BCalcEditPoistneSocialne.EnterStop = False
        Me.BCalcEditPoistneSocialne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoistneSocialne.Location = New System.Drawing.Point(261, -12)
        Me.BCalcEditPoistneSocialne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoistneSocialne.Name = "BCalcEditPoistneSocialne"
        Me.BCalcEditPoistneSocialne.NemenitDisabledColor = False
        Me.BCalcEditPoistneSocialne.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistneSocialne.NezobrazovatNulu = False
        Me.BCalcEditPoistneSocialne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoistneSocialne.Size = New System.Drawing.Size(126, 20)
        Me.BCalcEditPoistneSocialne.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistneSocialne.TabIndex = 14
        Me.BCalcEditPoistneSocialne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijem2000
        '
        Me.BCalcEditPrijem2000.EnterIndex = 0
        Me.BCalcEditPrijem2000.EnterStop = False
        Me.BCalcEditPrijem2000.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijem2000.Location = New System.Drawing.Point(220, 132)
        Me.BCalcEditPrijem2000.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijem2000.Name = "BCalcEditPrijem2000"
        Me.BCalcEditPrijem2000.NemenitDisabledColor = False
        Me.BCalcEditPrijem2000.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijem2000.NezobrazovatNulu = False
        Me.BCalcEditPrijem2000.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijem2000.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditPrijem2000.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijem2000.TabIndex = 13
        Me.BCalcEditPrijem2000.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPoistne
        '
        Me.BCalcEditPoistne.Enabled = False
        Me.BCalcEditPoistne.EnterIndex = 0
        Me.BCalcEditPoistne.EnterStop = False
        Me.BCalcEditPoistne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoistne.Location = New System.Drawing.Point(220, -36)
        Me.BCalcEditPoistne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoistne.Name = "BCalcEditPoistne"
        Me.BCalcEditPoistne.NemenitDisabledColor = False
        Me.BCalcEditPoistne.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistne.NezobrazovatNulu = False
        Me.BCalcEditPoistne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoistne.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditPoistne.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistne.TabIndex = 12
        Me.BCalcEditPoistne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabel1
        '
        Me.BLabel1.Location = New System.Drawing.Point(56, -153)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(31, 110)
        Me.BLabel1.TabIndex = 11
        Me.BLabel1.Text = "z toho"
        Me.BLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BCalcEditPrijem200
        '
        Me.BCalcEditPrijem200.EnterIndex = 0
        Me.BCalcEditPrijem200.EnterStop = False
        Me.BCalcEditPrijem200.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijem200.Location = New System.Drawing.Point(220, 108)
        Me.BCalcEditPrijem200.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijem200.Name = "BCalcEditPrijem200"
        Me.BCalcEditPrijem200.NemenitDisabledColor = False
        Me.BCalcEditPrijem200.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijem200.NezobrazovatNulu = False
        Me.BCalcEditPrijem200.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijem200.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditPrijem200.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijem200.TabIndex = 10
        Me.BCalcEditPrijem200.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemProdukt
        '
        Me.BCalcEditPrijemProdukt.EnterIndex = 0
        Me.BCalcEditPrijemProdukt.EnterStop = False
        Me.BCalcEditPrijemProdukt.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijemProdukt.Location = New System.Drawing.Point(261, -108)
        Me.BCalcEditPrijemProdukt.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemProdukt.Name = "BCalcEditPrijemProdukt"
        Me.BCalcEditPrijemProdukt.NemenitDisabledColor = False
        Me.BCalcEditPrijemProdukt.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemProdukt.NezobrazovatNulu = False
        Me.BCalcEditPrijemProdukt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijemProdukt.Size = New System.Drawing.Size(126, 20)
        Me.BCalcEditPrijemProdukt.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemProdukt.TabIndex = 9
        Me.BCalcEditPrijemProdukt.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemZahranicie
        '
        Me.BCalcEditPrijemZahranicie.EnterIndex = 0
        Me.BCalcEditPrijemZahranicie.EnterStop = False
        Me.BCalcEditPrijemZahranicie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijemZahranicie.Location = New System.Drawing.Point(261, -132)
        Me.BCalcEditPrijemZahranicie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemZahranicie.Name = "BCalcEditPrijemZahranicie"
        Me.BCalcEditPrijemZahranicie.NemenitDisabledColor = False
        Me.BCalcEditPrijemZahranicie.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemZahranicie.NezobrazovatNulu = False
        Me.BCalcEditPrijemZahranicie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijemZahranicie.Size = New System.Drawing.Size(126, 20)
        Me.BCalcEditPrijemZahranicie.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemZahranicie.TabIndex = 8
        Me.BCalcEditPrijemZahranicie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemDohody
        '
        Me.BCalcEditPrijemDohody.EnterIndex = 0
        Me.BCalcEditPrijemDohody.EnterStop = False
        Me.BCalcEditPrijemDohody.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijemDohody.Location = New System.Drawing.Point(261, -156)
        Me.BCalcEditPrijemDohody.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemDohody.Name = "BCalcEditPrijemDohody"
        Me.BCalcEditPrijemDohody.NemenitDisabledColor = False
        Me.BCalcEditPrijemDohody.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemDohody.NezobrazovatNulu = False
        Me.BCalcEditPrijemDohody.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijemDohody.Size = New System.Drawing.Size(126, 20)
        Me.BCalcEditPrijemDohody.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemDohody.TabIndex = 7
        Me.BCalcEditPrijemDohody.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditZamestnavatel
        '
        Me.BTextEditZamestnavatel.EnterIndex = 0
        Me.BTextEditZamestnavatel.EnterStop = False
        Me.BTextEditZamestnavatel.HodnotaAutomatickyPamatat = False
        Me.BTextEditZamestnavatel.Location = New System.Drawing.Point(169, -204)
        Me.BTextEditZamestnavatel.MenuManager = Me.BarManagerEdit
        Me.BTextEditZamestnavatel.Name = "BTextEditZamestnavatel"
        Me.BTextEditZamestnavatel.NoUpAndDown = True
        Me.BTextEditZamestnavatel.ReadOnlyKeepNormalColors = True
        Me.BTextEditZamestnavatel.Size = New System.Drawing.Size(367, 20)
        Me.BTextEditZamestnavatel.StyleController = Me.BLayoutControl1
        Me.BTextEditZamestnavatel.TabIndex = 6
        '
        'BCalcEditPrijem
        '
        Me.BCalcEditPrijem.EnterIndex = 0
        Me.BCalcEditPrijem.EnterStop = False
        Me.BCalcEditPrijem.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijem.Location = New System.Drawing.Point(220, -180)
        Me.BCalcEditPrijem.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijem.Name = "BCalcEditPrijem"
        Me.BCalcEditPrijem.NemenitDisabledColor = False
        Me.BCalcEditPrijem.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijem.NezobrazovatNulu = False
        Me.BCalcEditPrijem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijem.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditPrijem.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijem.TabIndex = 5
        Me.BCalcEditPrijem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditRok
        '
        Me.BTextEditRok.EnterIndex = 0
        Me.BTextEditRok.EnterStop = False
        Me.BTextEditRok.HodnotaAutomatickyPamatat = False
        Me.BTextEditRok.Location = New System.Drawing.Point(169, -228)
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRok.Size = New System.Drawing.Size(96, 20)
        Me.BTextEditRok.StyleController = Me.BLayoutControl1
        Me.BTextEditRok.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCRok, Me.LCPrijem01, Me.LCZamestnavatel, Me.LCPrijemDohody, Me.LCPrijemZahranicie, Me.LCPRijemProdukt, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.LCPoistne, Me.LCSocialne, Me.LCZdravotne, Me.LCPoistneZahr, Me.LCCiastkovyZaklad, Me.LayoutControlItem7, Me.LCUhrnPreddavkov, Me.LCNCZD, Me.LCPrispevkySDS, Me.LCPrispevkyDDS, Me.LCDanovyBonus, Me.LCPocetDeti, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem5, Me.EmptySpaceItem4, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.LayoutControlItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem8, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.LCPrijemDO200, Me.LCPrijemDo2000, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(541, 675)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LCRok
        '
        Me.LCRok.Control = Me.BTextEditRok
        Me.LCRok.Location = New System.Drawing.Point(0, 0)
        Me.LCRok.Name = "LCRok"
        Me.LCRok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCRok.Size = New System.Drawing.Size(270, 24)
        Me.LCRok.Text = "Spracovanie RZD za rok"
        Me.LCRok.TextSize = New System.Drawing.Size(159, 13)
        '
        'LCPrijem01
        '
        Me.LCPrijem01.Control = Me.BCalcEditPrijem
        Me.LCPrijem01.Location = New System.Drawing.Point(51, 48)
        Me.LCPrijem01.Name = "LCPrijem01"
        Me.LCPrijem01.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrijem01.Size = New System.Drawing.Size(341, 24)
        Me.LCPrijem01.Text = "01 Príjem"
        Me.LCPrijem01.TextSize = New System.Drawing.Size(159, 13)
        '
        'LCZamestnavatel
        '
        Me.LCZamestnavatel.Control = Me.BTextEditZamestnavatel
        Me.LCZamestnavatel.Location = New System.Drawing.Point(0, 24)
        Me.LCZamestnavatel.Name = "LCZamestnavatel"
        Me.LCZamestnavatel.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamestnavatel.Size = New System.Drawing.Size(541, 24)
        Me.LCZamestnavatel.Text = "Zamestnavatel"
        Me.LCZamestnavatel.TextSize = New System.Drawing.Size(159, 13)
        '
        'LCPrijemDohody
        '
        Me.LCPrijemDohody.Control = Me.BCalcEditPrijemDohody
        Me.LCPrijemDohody.Location = New System.Drawing.Point(92, 72)
        Me.LCPrijemDohody.Name = "LCPrijemDohody"
        Me.LCPrijemDohody.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrijemDohody.Size = New System.Drawing.Size(300, 24)
        Me.LCPrijemDohody.Text = "01a dohody"
        Me.LCPrijemDohody.TextSize = New System.Drawing.Size(159, 13)
        '
        'LCPrijemZahranicie
        '
        Me.LCPrijemZahranicie.Control = Me.BCalcEditPrijemZahranicie
        Me.LCPrijemZahranicie.Location = New System.Drawing.Point(92, 96)
        Me.LCPrijemZahranicie.Name = "LCPrijemZahranicie"
        Me.LCPrijemZahranicie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrijemZahranicie.Size = New System.Drawing.Size(300, 24)
        Me.LCPrijemZahranicie.Text = "01b zo zdrojov v zah."
        Me.LCPrijemZahranicie.TextSize = New System.Drawing.Size(159, 13)
        '
        'LCPRijemProdukt
        '
        Me.LCPRijemProdukt.Control = Me.BCalcEditPrijemProdukt
        Me.LCPRijemProdukt.Location = New System.Drawing.Point(92, 120)
        Me.LCPRijemProdukt.Name = "LCPRijemProdukt"
        Me.LCPRijemProdukt.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPRijemProdukt.Size = New System.Drawing.Size(300, 24)
        Me.LCPRijemProdukt.Text = "01c produkty od zamest."
        Me.LCPRijemProdukt.TextSize = New System.Drawing.Size(159, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 665)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(392, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LCPrijemDO200
        '
        Me.LCPrijemDO200.Control = Me.BCalcEditPrijem200
        Me.LCPrijemDO200.Location = New System.Drawing.Point(51, 336)
        Me.LCPrijemDO200.Name = "LCPrijemDO200"
        Me.LCPrijemDO200.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrijemDO200.Size = New System.Drawing.Size(341, 24)
        Me.LCPrijemDO200.Text = "05 Príjem oslob. do 200€"
        Me.LCPrijemDO200.TextSize = New System.Drawing.Size(159, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLabel1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(51, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(41, 120)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LCPrijemDo2000
        '
        Me.LCPrijemDo2000.Control = Me.BCalcEditPrijem2000
        Me.LCPrijemDo2000.Location = New System.Drawing.Point(51, 360)
        Me.LCPrijemDo2000.Name = "LCPrijemDo2000"
        Me.LCPrijemDo2000.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrijemDo2000.Size = New System.Drawing.Size(341, 24)
        Me.LCPrijemDo2000.Text = "06 Prijem oslob. do 2000€"
        Me.LCPrijemDo2000.TextSize = New System.Drawing.Size(159, 13)
        '
        'LCPoistne
        '
        Me.LCPoistne.Control = Me.BCalcEditPoistne
        Me.LCPoistne.Location = New System.Drawing.Point(51, 192)
        Me.LCPoistne.Name = "LCPoistne"
        Me.LCPoistne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPoistne.Size = New System.Drawing.Size(341, 24)
        Me.LCPoistne.Text = "02 Poistné a príspevky"
        Me.LCPoistne.TextSize = New System.Drawing.Size(159, 13)
        '
        'LCSocialne
        '
        Me.LCSocialne.Control = Me.BCalcEditPoistneSocialne
        Me.LCSocialne.Location = New System.Drawing.Point(92, 216)
        Me.LCSocialne.Name = "LCSocialne"
        Me.LCSocialne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSocialne.Size = New System.Drawing.Size(300, 24)
        Me.LCSocialne.Text = "02a sociálne poistenie"
        Me.LCSocialne.TextSize = New System.Drawing.Size(159, 13)
        '
        'LCZdravotne
        '
        Me.LCZdravotne.Control = Me.BCalcEditPoistneZdravotne
        Me.LCZdravotne.Location = New System.Drawing.Point(92, 240)
        Me.LCZdravotne.Name = "LCZdravotne"
        Me.LCZdravotne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZdravotne.Size = New System.Drawing.Size(300, 24)
        Me.LCZdravotne.Text = "02b zdravotné poistenie"
        Me.LCZdravotne.TextSize = New System.Drawing.Size(159, 13)
        '
        'LCPoistneZahr
        '
        Me.LCPoistneZahr.Control = Me.BCalcEditPoistneZahranicie
        Me.LCPoistneZahr.Location = New System.Drawing.Point(92, 264)
        Me.LCPoistneZahr.Name = "LCPoistneZahr"
        Me.LCPoistneZahr.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPoistneZahr.Size = New System.Drawing.Size(300, 24)
        Me.LCPoistneZahr.Text = "02c poistné k príjmu 01b"
        Me.LCPoistneZahr.TextSize = New System.Drawing.Size(159, 13)
        '
        'LCCiastkovyZaklad
        '
        Me.LCCiastkovyZaklad.Control = Me.BCalcEditCiastkovyZD
        Me.LCCiastkovyZaklad.Location = New System.Drawing.Point(51, 288)
        Me.LCCiastkovyZaklad.Name = "LCCiastkovyZaklad"
        Me.LCCiastkovyZaklad.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCiastkovyZaklad.Size = New System.Drawing.Size(341, 24)
        Me.LCCiastkovyZaklad.Text = "03 Čiastkový ZD"
        Me.LCCiastkovyZaklad.TextSize = New System.Drawing.Size(159, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLabel2
        Me.LayoutControlItem7.Location = New System.Drawing.Point(51, 216)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(41, 72)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LCUhrnPreddavkov
        '
        Me.LCUhrnPreddavkov.Control = Me.BCalcEditUhrnPreddavkov
        Me.LCUhrnPreddavkov.Location = New System.Drawing.Point(51, 312)
        Me.LCUhrnPreddavkov.Name = "LCUhrnPreddavkov"
        Me.LCUhrnPreddavkov.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCUhrnPreddavkov.Size = New System.Drawing.Size(341, 24)
        Me.LCUhrnPreddavkov.Text = "04 Úhrn preddavkov"
        Me.LCUhrnPreddavkov.TextSize = New System.Drawing.Size(159, 13)
        '
        'LCNCZD
        '
        Me.LCNCZD.Control = Me.BCalcEditSumaNCZD
        Me.LCNCZD.Location = New System.Drawing.Point(51, 444)
        Me.LCNCZD.Name = "LCNCZD"
        Me.LCNCZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNCZD.Size = New System.Drawing.Size(341, 24)
        Me.LCNCZD.Text = "09 Suma NČZD"
        Me.LCNCZD.TextSize = New System.Drawing.Size(159, 13)
        '
        'LCPrispevkySDS
        '
        Me.LCPrispevkySDS.Control = Me.BCalcEditPrispevkySDS
        Me.LCPrispevkySDS.Location = New System.Drawing.Point(51, 468)
        Me.LCPrispevkySDS.Name = "LCPrispevkySDS"
        Me.LCPrispevkySDS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrispevkySDS.Size = New System.Drawing.Size(341, 24)
        Me.LCPrispevkySDS.Text = "09 Príspevky na SDS"
        Me.LCPrispevkySDS.TextSize = New System.Drawing.Size(159, 13)
        Me.LCPrispevkySDS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LCPrispevkyDDS
        '
        Me.LCPrispevkyDDS.Control = Me.BCalcEditPrispevkyDDS
        Me.LCPrispevkyDDS.Location = New System.Drawing.Point(51, 492)
        Me.LCPrispevkyDDS.Name = "LCPrispevkyDDS"
        Me.LCPrispevkyDDS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrispevkyDDS.Size = New System.Drawing.Size(341, 24)
        Me.LCPrispevkyDDS.Text = "10 Príspevky na DDS"
        Me.LCPrispevkyDDS.TextSize = New System.Drawing.Size(159, 13)
        '
        'LCDanovyBonus
        '
        Me.LCDanovyBonus.Control = Me.BCalcEditDanovyBonus
        Me.LCDanovyBonus.Location = New System.Drawing.Point(51, 570)
        Me.LCDanovyBonus.Name = "LCDanovyBonus"
        Me.LCDanovyBonus.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDanovyBonus.Size = New System.Drawing.Size(341, 24)
        Me.LCDanovyBonus.Text = "14 Daňový bonus"
        Me.LCDanovyBonus.TextSize = New System.Drawing.Size(159, 13)
        '
        'LCPocetDeti
        '
        Me.LCPocetDeti.Control = Me.BCalcEditPocetDeti
        Me.LCPocetDeti.Location = New System.Drawing.Point(92, 594)
        Me.LCPocetDeti.Name = "LCPocetDeti"
        Me.LCPocetDeti.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPocetDeti.Size = New System.Drawing.Size(300, 24)
        Me.LCPocetDeti.Text = "Počet detí"
        Me.LCPocetDeti.TextSize = New System.Drawing.Size(159, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(51, 594)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(41, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(270, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(271, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(392, 48)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(149, 482)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(392, 530)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(149, 145)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(51, 420)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 468)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(51, 197)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditVlastnaFirma
        Me.LayoutControlItem1.Location = New System.Drawing.Point(51, 642)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(341, 23)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditMesiaceZuctovania
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(51, 516)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(341, 24)
        Me.BLayoutControlItem1.Text = "11 Mesiace zúčtovania"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLabel3
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(107, 618)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(285, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        Me.BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(51, 618)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(56, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEdit13Plat
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(92, 144)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItem3.Text = "01d príjmy v júni, letné dov."
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(159, 13)
        '
        'BCalcEdit14Plat
        '
        Me.BCalcEdit14Plat.EnterIndex = 0
        Me.BCalcEdit14Plat.EnterStop = False
        Me.BCalcEdit14Plat.HodnotaAutomatickyPamatat = False
        Me.BCalcEdit14Plat.Location = New System.Drawing.Point(261, -60)
        Me.BCalcEdit14Plat.MenuManager = Me.BarManagerEdit
        Me.BCalcEdit14Plat.Name = "BCalcEdit14Plat"
        Me.BCalcEdit14Plat.NemenitDisabledColor = False
        Me.BCalcEdit14Plat.NezobrazovatKalkulacku = True
        Me.BCalcEdit14Plat.NezobrazovatNulu = False
        Me.BCalcEdit14Plat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEdit14Plat.Size = New System.Drawing.Size(126, 20)
        Me.BCalcEdit14Plat.StyleController = Me.BLayoutControl1
        Me.BCalcEdit14Plat.TabIndex = 29
        Me.BCalcEdit14Plat.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEdit14Plat
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(92, 168)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItem4.Text = "01e príjmy v decembri"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(159, 13)
        '
        'BCalcEditPrijemDo500n
        '
        Me.BCalcEditPrijemDo500n.EnterIndex = 0
        Me.BCalcEditPrijemDo500n.EnterStop = False
        Me.BCalcEditPrijemDo500n.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijemDo500n.Location = New System.Drawing.Point(220, 159)
        Me.BCalcEditPrijemDo500n.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemDo500n.Name = "BCalcEditPrijemDo500n"
        Me.BCalcEditPrijemDo500n.NemenitDisabledColor = False
        Me.BCalcEditPrijemDo500n.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemDo500n.NezobrazovatNulu = False
        Me.BCalcEditPrijemDo500n.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijemDo500n.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditPrijemDo500n.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemDo500n.TabIndex = 30
        Me.BCalcEditPrijemDo500n.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditPrijemDo500n
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(51, 384)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(341, 30)
        Me.BLayoutControlItem5.Text = "07 peň.plnenie §5 ods.7 písm. n)"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(159, 13)
        '
        'BCalcEditPrijemDo500o
        '
        Me.BCalcEditPrijemDo500o.EnterIndex = 0
        Me.BCalcEditPrijemDo500o.EnterStop = False
        Me.BCalcEditPrijemDo500o.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijemDo500o.Location = New System.Drawing.Point(220, 189)
        Me.BCalcEditPrijemDo500o.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemDo500o.Name = "BCalcEditPrijemDo500o"
        Me.BCalcEditPrijemDo500o.NemenitDisabledColor = False
        Me.BCalcEditPrijemDo500o.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemDo500o.NezobrazovatNulu = False
        Me.BCalcEditPrijemDo500o.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrijemDo500o.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditPrijemDo500o.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemDo500o.TabIndex = 31
        Me.BCalcEditPrijemDo500o.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditPrijemDo500o
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(51, 414)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(341, 30)
        Me.BLayoutControlItem6.Text = "08 peň.plnenie §5 ods.7 písm. o)"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(159, 13)
        '
        'BCalcEditPlnenieNaUbyt
        '
        Me.BCalcEditPlnenieNaUbyt.EnterIndex = 0
        Me.BCalcEditPlnenieNaUbyt.EnterStop = False
        Me.BCalcEditPlnenieNaUbyt.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlnenieNaUbyt.Location = New System.Drawing.Point(220, 315)
        Me.BCalcEditPlnenieNaUbyt.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlnenieNaUbyt.Name = "BCalcEditPlnenieNaUbyt"
        Me.BCalcEditPlnenieNaUbyt.NemenitDisabledColor = False
        Me.BCalcEditPlnenieNaUbyt.NezobrazovatKalkulacku = True
        Me.BCalcEditPlnenieNaUbyt.NezobrazovatNulu = False
        Me.BCalcEditPlnenieNaUbyt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlnenieNaUbyt.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditPlnenieNaUbyt.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlnenieNaUbyt.TabIndex = 32
        Me.BCalcEditPlnenieNaUbyt.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditPlnenieNaUbyt
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(51, 540)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(341, 30)
        Me.BLayoutControlItem7.Text = "13 Nepeň. plnenie na ubytovanie"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(159, 13)
        '
        'EditRZDPrijmy2018
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(558, 520)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditRZDPrijmy2018"
        Me.RokVisible = True
        Me.Text = "Príjem od zamestnávateľa"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEdit13Plat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMesiaceZuctovania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVlastnaFirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetDeti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevkyDDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevkySDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaNCZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrnPreddavkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCiastkovyZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoistneZahranicie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoistneZdravotne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoistneSocialne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijem2000.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoistne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijem200.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemProdukt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemZahranicie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemDohody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPrijem01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamestnavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPrijemDohody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPrijemZahranicie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPRijemProdukt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPrijemDO200, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPrijemDo2000, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPoistne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSocialne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZdravotne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPoistneZahr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCCiastkovyZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCUhrnPreddavkov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNCZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPrispevkySDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPrispevkyDDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDanovyBonus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPocetDeti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit14Plat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemDo500n.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemDo500o.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlnenieNaUbyt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BCalcEditPrijem As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditRok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LCRok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCPrijem01 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditZamestnavatel As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LCZamestnavatel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BCalcEditPrijem200 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrijemProdukt As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrijemZahranicie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrijemDohody As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LCPrijemDohody As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCPrijemZahranicie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCPRijemProdukt As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LCPrijemDO200 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPrijem2000 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPoistne As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LCPoistne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCPrijemDo2000 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDanovyBonus As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevkyDDS As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevkySDS As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSumaNCZD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUhrnPreddavkov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLabel2 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BCalcEditCiastkovyZD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPoistneZahranicie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPoistneZdravotne As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPoistneSocialne As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LCSocialne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCZdravotne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCPoistneZahr As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCCiastkovyZaklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCUhrnPreddavkov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCNCZD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCPrispevkySDS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCPrispevkyDDS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCDanovyBonus As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocetDeti As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LCPocetDeti As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditVlastnaFirma As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMesiaceZuctovania As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel3 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEdit13Plat As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPlnenieNaUbyt As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrijemDo500o As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrijemDo500n As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEdit14Plat As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

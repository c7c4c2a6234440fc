Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RezervaciaNakupuDialog
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Poznámka: nasledujúca procedúra je vyžadovaná programom Prvky návrhu systému Windows
    'Môže sa upraviť pomocou programu Prvky návrhu systému Windows .  
    'Nemeňte ju v editore kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RezervaciaNakupuDialog))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditDoklad = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditVolne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSearchLookUpEditZakaznik = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditZakaznikView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditKusy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditPlatnost = New ObneDor.Fw.Win.bDateEdit()
        Me.BSearchLookUpEditObjednavka = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditObjednavkaView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonNovaObjednavka = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEditPoznamka = New ObneDor.Fw.Win.bMemoEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutDoklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutVolne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZakaznik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPlatnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutObjednavka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutNovaObjednavka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutKusy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVolne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakaznik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakaznikView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnost.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditObjednavka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditObjednavkaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutVolne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZakaznik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPlatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutObjednavka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutNovaObjednavka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutKusy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 346)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(620, 44)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType((System.Drawing.FontStyle.Regular Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDoklad)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditVolne)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditZakaznik)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKusy)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditPlatnost)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditObjednavka)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonNovaObjednavka)
        Me.BLayoutControlMain.Controls.Add(Me.BMemoEditPoznamka)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "1"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsFocus.AllowFocusReadonlyEditors = False
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(620, 322)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditDoklad
        '
        Me.BTextEditDoklad.EnterIndex = 0
        Me.BTextEditDoklad.EnterStop = False
        Me.BTextEditDoklad.HodnotaAutomatickyPamatat = False
        Me.BTextEditDoklad.Location = New System.Drawing.Point(135, 12)
        Me.BTextEditDoklad.Name = "BTextEditDoklad"
        Me.BTextEditDoklad.NoUpAndDown = True
        Me.BTextEditDoklad.Properties.ReadOnly = True
        Me.BTextEditDoklad.ReadOnlyKeepNormalColors = True
        Me.BTextEditDoklad.Size = New System.Drawing.Size(473, 20)
        Me.BTextEditDoklad.StyleController = Me.BLayoutControlMain
        Me.BTextEditDoklad.TabIndex = 0
        '
        'BCalcEditVolne
        '
        Me.BCalcEditVolne.EnterIndex = 0
        Me.BCalcEditVolne.EnterStop = False
        Me.BCalcEditVolne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVolne.Location = New System.Drawing.Point(499, 114)
        Me.BCalcEditVolne.Name = "BCalcEditVolne"
        Me.BCalcEditVolne.NemenitDisabledColor = False
        Me.BCalcEditVolne.NezobrazovatKalkulacku = True
        Me.BCalcEditVolne.NezobrazovatNulu = False
        Me.BCalcEditVolne.Properties.ReadOnly = True
        Me.BCalcEditVolne.Size = New System.Drawing.Size(109, 20)
        Me.BCalcEditVolne.StyleController = Me.BLayoutControlMain
        Me.BCalcEditVolne.TabIndex = 1
        Me.BCalcEditVolne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSearchLookUpEditZakaznik
        '
        Me.BSearchLookUpEditZakaznik.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZakaznik.DajLenPrezeranie = False
        Me.BSearchLookUpEditZakaznik.DetailMember = Nothing
        Me.BSearchLookUpEditZakaznik.EditValueObject = Nothing
        Me.BSearchLookUpEditZakaznik.EnterIndex = 0
        Me.BSearchLookUpEditZakaznik.EnterMoveNextControl = True
        Me.BSearchLookUpEditZakaznik.EnterStop = False
        Me.BSearchLookUpEditZakaznik.Funkcie = Nothing
        Me.BSearchLookUpEditZakaznik.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditZakaznik.Location = New System.Drawing.Point(135, 46)
        Me.BSearchLookUpEditZakaznik.Name = "BSearchLookUpEditZakaznik"
        Me.BSearchLookUpEditZakaznik.NoUpAndDown = True
        Me.BSearchLookUpEditZakaznik.OknoZVonka = False
        Me.BSearchLookUpEditZakaznik.ParentObject = Nothing
        Me.BSearchLookUpEditZakaznik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditZakaznik.Properties.NullText = "-"
        Me.BSearchLookUpEditZakaznik.Properties.PopupView = Me.BSearchLookUpEditZakaznikView
        Me.BSearchLookUpEditZakaznik.Size = New System.Drawing.Size(473, 20)
        Me.BSearchLookUpEditZakaznik.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditZakaznik.TabIndex = 2
        Me.BSearchLookUpEditZakaznik.VypniEditTlacitka = False
        Me.BSearchLookUpEditZakaznik.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZakaznik.ZapniPictureButtons = False
        '
        'BSearchLookUpEditZakaznikView
        '
        Me.BSearchLookUpEditZakaznikView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditZakaznikView.Name = "BSearchLookUpEditZakaznikView"
        Me.BSearchLookUpEditZakaznikView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditZakaznikView.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditKusy
        '
        Me.BCalcEditKusy.EnterIndex = 0
        Me.BCalcEditKusy.EnterStop = False
        Me.BCalcEditKusy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusy.Location = New System.Drawing.Point(135, 114)
        Me.BCalcEditKusy.Name = "BCalcEditKusy"
        Me.BCalcEditKusy.NemenitDisabledColor = False
        Me.BCalcEditKusy.NezobrazovatKalkulacku = True
        Me.BCalcEditKusy.NezobrazovatNulu = False
        Me.BCalcEditKusy.Size = New System.Drawing.Size(227, 20)
        Me.BCalcEditKusy.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKusy.TabIndex = 3
        Me.BCalcEditKusy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditPlatnost
        '
        Me.BDateEditPlatnost.EditValue = Nothing
        Me.BDateEditPlatnost.EnterIndex = 0
        Me.BDateEditPlatnost.EnterStop = False
        Me.BDateEditPlatnost.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnost.Location = New System.Drawing.Point(135, 149)
        Me.BDateEditPlatnost.Name = "BDateEditPlatnost"
        Me.BDateEditPlatnost.NoUpAndDown = True
        Me.BDateEditPlatnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnost.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnost.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnost.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnost.Size = New System.Drawing.Size(237, 20)
        Me.BDateEditPlatnost.StyleController = Me.BLayoutControlMain
        Me.BDateEditPlatnost.TabIndex = 4
        '
        'BSearchLookUpEditObjednavka
        '
        Me.BSearchLookUpEditObjednavka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditObjednavka.DajLenPrezeranie = True
        Me.BSearchLookUpEditObjednavka.DetailMember = Nothing
        Me.BSearchLookUpEditObjednavka.EditValueObject = Nothing
        Me.BSearchLookUpEditObjednavka.EnterIndex = 0
        Me.BSearchLookUpEditObjednavka.EnterMoveNextControl = True
        Me.BSearchLookUpEditObjednavka.EnterStop = False
        Me.BSearchLookUpEditObjednavka.Funkcie = Nothing
        Me.BSearchLookUpEditObjednavka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditObjednavka.Location = New System.Drawing.Point(135, 80)
        Me.BSearchLookUpEditObjednavka.Name = "BSearchLookUpEditObjednavka"
        Me.BSearchLookUpEditObjednavka.NoUpAndDown = True
        Me.BSearchLookUpEditObjednavka.OknoZVonka = False
        Me.BSearchLookUpEditObjednavka.ParentObject = Nothing
        Me.BSearchLookUpEditObjednavka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditObjednavka.Properties.NullText = "-"
        Me.BSearchLookUpEditObjednavka.Properties.PopupView = Me.BSearchLookUpEditObjednavkaView
        Me.BSearchLookUpEditObjednavka.Size = New System.Drawing.Size(341, 20)
        Me.BSearchLookUpEditObjednavka.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditObjednavka.TabIndex = 5
        Me.BSearchLookUpEditObjednavka.VypniEditTlacitka = True
        Me.BSearchLookUpEditObjednavka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditObjednavka.ZapniPictureButtons = False
        '
        'BSearchLookUpEditObjednavkaView
        '
        Me.BSearchLookUpEditObjednavkaView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditObjednavkaView.Name = "BSearchLookUpEditObjednavkaView"
        Me.BSearchLookUpEditObjednavkaView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditObjednavkaView.OptionsView.ShowGroupPanel = False
        '
        'BSimpleButtonNovaObjednavka
        '
        Me.BSimpleButtonNovaObjednavka.Enabled = False
        Me.BSimpleButtonNovaObjednavka.Location = New System.Drawing.Point(480, 80)
        Me.BSimpleButtonNovaObjednavka.Name = "BSimpleButtonNovaObjednavka"
        Me.BSimpleButtonNovaObjednavka.Size = New System.Drawing.Size(128, 20)
        Me.BSimpleButtonNovaObjednavka.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonNovaObjednavka.TabIndex = 7
        Me.BSimpleButtonNovaObjednavka.Text = "Nová objednávka"
        '
        'BMemoEditPoznamka
        '
        Me.BMemoEditPoznamka.Location = New System.Drawing.Point(135, 183)
        Me.BMemoEditPoznamka.Name = "BMemoEditPoznamka"
        Me.BMemoEditPoznamka.NoUpAndDown = False
        Me.BMemoEditPoznamka.Size = New System.Drawing.Size(473, 127)
        Me.BMemoEditPoznamka.StyleController = Me.BLayoutControlMain
        Me.BMemoEditPoznamka.TabIndex = 6
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutDoklad, Me.LayoutZakaznik, Me.LayoutPlatnost, Me.LayoutPoznamka, Me.BEmptySpaceItem2, Me.BEmptySpaceItem1, Me.LayoutKusy, Me.LayoutVolne, Me.LayoutObjednavka, Me.LayoutNovaObjednavka, Me.BEmptySpaceItem3, Me.BEmptySpaceItem4, Me.BEmptySpaceItem5, Me.BEmptySpaceItem6, Me.BEmptySpaceItem7})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(620, 322)
        Me.Root.TextVisible = False
        '
        'LayoutDoklad
        '
        Me.LayoutDoklad.Control = Me.BTextEditDoklad
        Me.LayoutDoklad.Location = New System.Drawing.Point(0, 0)
        Me.LayoutDoklad.Name = "LayoutDoklad"
        Me.LayoutDoklad.Size = New System.Drawing.Size(600, 24)
        Me.LayoutDoklad.Text = "Doklad nákupu"
        Me.LayoutDoklad.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutVolne
        '
        Me.LayoutVolne.Control = Me.BCalcEditVolne
        Me.LayoutVolne.Location = New System.Drawing.Point(364, 102)
        Me.LayoutVolne.Name = "LayoutVolne"
        Me.LayoutVolne.Size = New System.Drawing.Size(236, 24)
        Me.LayoutVolne.Text = "Voľné množstvo"
        Me.LayoutVolne.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutZakaznik
        '
        Me.LayoutZakaznik.Control = Me.BSearchLookUpEditZakaznik
        Me.LayoutZakaznik.Location = New System.Drawing.Point(0, 34)
        Me.LayoutZakaznik.Name = "LayoutZakaznik"
        Me.LayoutZakaznik.Size = New System.Drawing.Size(600, 24)
        Me.LayoutZakaznik.Text = "Zákazník"
        Me.LayoutZakaznik.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutPlatnost
        '
        Me.LayoutPlatnost.Control = Me.BDateEditPlatnost
        Me.LayoutPlatnost.Location = New System.Drawing.Point(0, 137)
        Me.LayoutPlatnost.Name = "LayoutPlatnost"
        Me.LayoutPlatnost.Size = New System.Drawing.Size(364, 24)
        Me.LayoutPlatnost.Text = "Platnosť do"
        Me.LayoutPlatnost.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutObjednavka
        '
        Me.LayoutObjednavka.Control = Me.BSearchLookUpEditObjednavka
        Me.LayoutObjednavka.Location = New System.Drawing.Point(0, 68)
        Me.LayoutObjednavka.Name = "LayoutObjednavka"
        Me.LayoutObjednavka.Size = New System.Drawing.Size(468, 24)
        Me.LayoutObjednavka.Text = "Objednávka (voliteľná)"
        Me.LayoutObjednavka.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutNovaObjednavka
        '
        Me.LayoutNovaObjednavka.Control = Me.BSimpleButtonNovaObjednavka
        Me.LayoutNovaObjednavka.Location = New System.Drawing.Point(468, 68)
        Me.LayoutNovaObjednavka.MaxSize = New System.Drawing.Size(132, 0)
        Me.LayoutNovaObjednavka.MinSize = New System.Drawing.Size(132, 24)
        Me.LayoutNovaObjednavka.Name = "LayoutNovaObjednavka"
        Me.LayoutNovaObjednavka.Size = New System.Drawing.Size(132, 24)
        Me.LayoutNovaObjednavka.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutNovaObjednavka.TextVisible = False
        '
        'LayoutPoznamka
        '
        Me.LayoutPoznamka.Control = Me.BMemoEditPoznamka
        Me.LayoutPoznamka.Location = New System.Drawing.Point(0, 171)
        Me.LayoutPoznamka.Name = "LayoutPoznamka"
        Me.LayoutPoznamka.Size = New System.Drawing.Size(600, 131)
        Me.LayoutPoznamka.Text = "Poznámka"
        Me.LayoutPoznamka.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutKusy
        '
        Me.LayoutKusy.Control = Me.BCalcEditKusy
        Me.LayoutKusy.Location = New System.Drawing.Point(0, 102)
        Me.LayoutKusy.Name = "LayoutKusy"
        Me.LayoutKusy.Size = New System.Drawing.Size(354, 24)
        Me.LayoutKusy.Text = "Množstvo v MJ karty"
        Me.LayoutKusy.TextSize = New System.Drawing.Size(111, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(354, 102)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(364, 137)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(236, 24)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 92)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(600, 10)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(0, 24)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(600, 10)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 58)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(600, 10)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(0, 126)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(600, 11)
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(0, 161)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(600, 10)
        '
        'RezervaciaNakupuDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 390)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "RezervaciaNakupuDialog"
        Me.Text = "Rezervovať nákup"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVolne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakaznik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakaznikView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnost.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditObjednavka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditObjednavkaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutVolne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZakaznik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPlatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutObjednavka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutNovaObjednavka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutKusy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditDoklad As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditVolne As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BSearchLookUpEditZakaznik As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditZakaznikView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BCalcEditKusy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditPlatnost As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BSearchLookUpEditObjednavka As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditObjednavkaView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSimpleButtonNovaObjednavka As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BMemoEditPoznamka As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutDoklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutVolne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZakaznik As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutKusy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPlatnost As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutObjednavka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutNovaObjednavka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPoznamka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditZdravPoistovna
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form presorával Dispose na vyčistenie zoznamu komponentov.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Nevyhnutný pre Návrhára formulárov systému Windows
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: nasledujúca procedúra je vyžadovaná Návrhárom formulárov Windows
    'Dá sa upraviť pomocou Návrhára formulárov. 
    'Neupravovať pomocou editora zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZdravPoistovna))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoStatPoistovne = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.SubFormZdravPoistovnaOdvody1 = New ObneDor.EcoSun.Win.Pam.subFormZdravPoistovnaOdvody()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSpecifickySymbol = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKonstantnySymbol = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVariabilnySymbol = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoPostovaAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditCisloPlatitela = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKodPoistovne = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKodPobocky = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCisloPlatitela = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemKodPoistovne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKodPobocky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoStatPoistovne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSpecifickySymbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKonstantnySymbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVariabilnySymbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPostovaAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloPlatitela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKodPoistovne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKodPobocky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisloPlatitela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKodPoistovne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKodPobocky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), Integer), System.Drawing.FontStyle)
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStatPoistovne)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUcet)
        Me.BLayoutControl1.Controls.Add(Me.SubFormZdravPoistovnaOdvody1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSpecifickySymbol)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKonstantnySymbol)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVariabilnySymbol)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPostovaAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloPlatitela)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKodPoistovne)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKodPobocky)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpEditXnoStatPoistovne
        '
        Me.BLookUpEditXnoStatPoistovne.DajLenPrezeranie = False
        Me.BLookUpEditXnoStatPoistovne.DetailMember = Nothing
        Me.BLookUpEditXnoStatPoistovne.EditValueObject = Nothing
        Me.BLookUpEditXnoStatPoistovne.EnterIndex = 0
        Me.BLookUpEditXnoStatPoistovne.EnterStop = False
        Me.BLookUpEditXnoStatPoistovne.Funkcie = Nothing
        Me.BLookUpEditXnoStatPoistovne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoStatPoistovne, "BLookUpEditXnoStatPoistovne")
        Me.BLookUpEditXnoStatPoistovne.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoStatPoistovne.Name = "BLookUpEditXnoStatPoistovne"
        Me.BLookUpEditXnoStatPoistovne.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStatPoistovne.NoUpAndDown = True
        Me.BLookUpEditXnoStatPoistovne.ParentObject = Nothing
        Me.BLookUpEditXnoStatPoistovne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoStatPoistovne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoStatPoistovne.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStatPoistovne.VypniEditTlacitka = False
        Me.BLookUpEditXnoStatPoistovne.VypniGridTlacitko = False
        Me.BLookUpEditXnoStatPoistovne.VypniNovy = False
        Me.BLookUpEditXnoStatPoistovne.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoUcet
        '
        Me.BLookUpEditXnoUcet.DajLenPrezeranie = False
        Me.BLookUpEditXnoUcet.DetailMember = Nothing
        Me.BLookUpEditXnoUcet.EditValueObject = Nothing
        Me.BLookUpEditXnoUcet.EnterIndex = 0
        Me.BLookUpEditXnoUcet.EnterMoveNextControl = True
        Me.BLookUpEditXnoUcet.EnterStop = False
        Me.BLookUpEditXnoUcet.Funkcie = Nothing
        Me.BLookUpEditXnoUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoUcet, "BLookUpEditXnoUcet")
        Me.BLookUpEditXnoUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUcet.Name = "BLookUpEditXnoUcet"
        Me.BLookUpEditXnoUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUcet.NoUpAndDown = True
        Me.BLookUpEditXnoUcet.ParentObject = Nothing
        Me.BLookUpEditXnoUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUcet.Properties.NullText = resources.GetString("BLookUpEditXnoUcet.Properties.NullText")
        Me.BLookUpEditXnoUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUcet.VypniEditTlacitka = False
        Me.BLookUpEditXnoUcet.VypniGridTlacitko = True
        Me.BLookUpEditXnoUcet.VypniNovy = False
        Me.BLookUpEditXnoUcet.VypniTriBodkyTlacitka = True
        '
        'SubFormZdravPoistovnaOdvody1
        '
        resources.ApplyResources(Me.SubFormZdravPoistovnaOdvody1, "SubFormZdravPoistovnaOdvody1")
        Me.SubFormZdravPoistovnaOdvody1.Name = "SubFormZdravPoistovnaOdvody1"
        Me.SubFormZdravPoistovnaOdvody1.ParentPanel = Nothing
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditSpecifickySymbol
        '
        Me.BTextEditSpecifickySymbol.EnterIndex = 0
        Me.BTextEditSpecifickySymbol.EnterMoveNextControl = True
        Me.BTextEditSpecifickySymbol.EnterStop = False
        Me.BTextEditSpecifickySymbol.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditSpecifickySymbol, "BTextEditSpecifickySymbol")
        Me.BTextEditSpecifickySymbol.MenuManager = Me.BarManagerEdit
        Me.BTextEditSpecifickySymbol.Name = "BTextEditSpecifickySymbol"
        Me.BTextEditSpecifickySymbol.NoUpAndDown = True
        Me.BTextEditSpecifickySymbol.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSpecifickySymbol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSpecifickySymbol.ReadOnlyKeepNormalColors = True
        Me.BTextEditSpecifickySymbol.StyleController = Me.BLayoutControl1
        '
        'BTextEditKonstantnySymbol
        '
        Me.BTextEditKonstantnySymbol.EnterIndex = 0
        Me.BTextEditKonstantnySymbol.EnterMoveNextControl = True
        Me.BTextEditKonstantnySymbol.EnterStop = False
        Me.BTextEditKonstantnySymbol.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditKonstantnySymbol, "BTextEditKonstantnySymbol")
        Me.BTextEditKonstantnySymbol.MenuManager = Me.BarManagerEdit
        Me.BTextEditKonstantnySymbol.Name = "BTextEditKonstantnySymbol"
        Me.BTextEditKonstantnySymbol.NoUpAndDown = True
        Me.BTextEditKonstantnySymbol.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKonstantnySymbol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKonstantnySymbol.ReadOnlyKeepNormalColors = True
        Me.BTextEditKonstantnySymbol.StyleController = Me.BLayoutControl1
        '
        'BTextEditVariabilnySymbol
        '
        Me.BTextEditVariabilnySymbol.EnterIndex = 0
        Me.BTextEditVariabilnySymbol.EnterMoveNextControl = True
        Me.BTextEditVariabilnySymbol.EnterStop = False
        Me.BTextEditVariabilnySymbol.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditVariabilnySymbol, "BTextEditVariabilnySymbol")
        Me.BTextEditVariabilnySymbol.MenuManager = Me.BarManagerEdit
        Me.BTextEditVariabilnySymbol.Name = "BTextEditVariabilnySymbol"
        Me.BTextEditVariabilnySymbol.NoUpAndDown = True
        Me.BTextEditVariabilnySymbol.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVariabilnySymbol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVariabilnySymbol.ReadOnlyKeepNormalColors = True
        Me.BTextEditVariabilnySymbol.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoPostovaAdresa
        '
        Me.BLookUpEditXnoPostovaAdresa.DajLenPrezeranie = False
        Me.BLookUpEditXnoPostovaAdresa.DetailMember = Nothing
        Me.BLookUpEditXnoPostovaAdresa.EditValueObject = Nothing
        Me.BLookUpEditXnoPostovaAdresa.EnterIndex = 0
        Me.BLookUpEditXnoPostovaAdresa.EnterMoveNextControl = True
        Me.BLookUpEditXnoPostovaAdresa.EnterStop = False
        Me.BLookUpEditXnoPostovaAdresa.Funkcie = Nothing
        Me.BLookUpEditXnoPostovaAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPostovaAdresa, "BLookUpEditXnoPostovaAdresa")
        Me.BLookUpEditXnoPostovaAdresa.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPostovaAdresa.Name = "BLookUpEditXnoPostovaAdresa"
        Me.BLookUpEditXnoPostovaAdresa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPostovaAdresa.NoUpAndDown = True
        Me.BLookUpEditXnoPostovaAdresa.ParentObject = Nothing
        Me.BLookUpEditXnoPostovaAdresa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoPostovaAdresa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoPostovaAdresa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPostovaAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPostovaAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPostovaAdresa.Properties.NullText = resources.GetString("BLookUpEditXnoPostovaAdresa.Properties.NullText")
        Me.BLookUpEditXnoPostovaAdresa.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPostovaAdresa.VypniEditTlacitka = False
        Me.BLookUpEditXnoPostovaAdresa.VypniGridTlacitko = True
        Me.BLookUpEditXnoPostovaAdresa.VypniNovy = False
        Me.BLookUpEditXnoPostovaAdresa.VypniTriBodkyTlacitka = False
        '
        'BTextEditCisloPlatitela
        '
        Me.BTextEditCisloPlatitela.EnterIndex = 0
        Me.BTextEditCisloPlatitela.EnterMoveNextControl = True
        Me.BTextEditCisloPlatitela.EnterStop = False
        Me.BTextEditCisloPlatitela.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditCisloPlatitela, "BTextEditCisloPlatitela")
        Me.BTextEditCisloPlatitela.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloPlatitela.Name = "BTextEditCisloPlatitela"
        Me.BTextEditCisloPlatitela.NoUpAndDown = True
        Me.BTextEditCisloPlatitela.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloPlatitela.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloPlatitela.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloPlatitela.StyleController = Me.BLayoutControl1
        '
        'BTextEditKodPoistovne
        '
        Me.BTextEditKodPoistovne.EnterIndex = 0
        Me.BTextEditKodPoistovne.EnterMoveNextControl = True
        Me.BTextEditKodPoistovne.EnterStop = False
        Me.BTextEditKodPoistovne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKodPoistovne, "BTextEditKodPoistovne")
        Me.BTextEditKodPoistovne.Name = "BTextEditKodPoistovne"
        Me.BTextEditKodPoistovne.NoUpAndDown = True
        Me.BTextEditKodPoistovne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKodPoistovne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKodPoistovne.ReadOnlyKeepNormalColors = True
        Me.BTextEditKodPoistovne.StyleController = Me.BLayoutControl1
        '
        'BTextEditKodPobocky
        '
        resources.ApplyResources(Me.BTextEditKodPobocky, "BTextEditKodPobocky")
        Me.BTextEditKodPobocky.MenuManager = Me.BarManagerEdit
        Me.BTextEditKodPobocky.Name = "BTextEditKodPobocky"
        Me.BTextEditKodPobocky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKodPobocky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKodPobocky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditKodPobocky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditKodPobocky.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItemCisloPlatitela, Me.LayoutControlGroup3, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(567, 451)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.LayoutControlItem20, Me.LayoutControlItem18, Me.LayoutControlItem23, Me.EmptySpaceItem4, Me.LayoutControlItem10})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(567, 304)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditSpecifickySymbol
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(349, 30)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(212, 30)
        Me.LayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(83, 13)
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditKonstantnySymbol
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(193, 30)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(156, 30)
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEditVariabilnySymbol
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(193, 30)
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(82, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.SubFormZdravPoistovnaOdvody1
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(561, 217)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(349, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(212, 30)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXnoUcet
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(349, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItemCisloPlatitela
        '
        Me.LayoutControlItemCisloPlatitela.Control = Me.BTextEditCisloPlatitela
        resources.ApplyResources(Me.LayoutControlItemCisloPlatitela, "LayoutControlItemCisloPlatitela")
        Me.LayoutControlItemCisloPlatitela.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemCisloPlatitela.Name = "LayoutControlItemCisloPlatitela"
        Me.LayoutControlItemCisloPlatitela.Size = New System.Drawing.Size(143, 30)
        Me.LayoutControlItemCisloPlatitela.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemKodPoistovne, Me.LayoutControlItem7, Me.LayoutControlItem4, Me.LayoutControlItemKodPobocky, Me.BLayoutControlItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(567, 117)
        '
        'LayoutControlItemKodPoistovne
        '
        Me.LayoutControlItemKodPoistovne.Control = Me.BTextEditKodPoistovne
        resources.ApplyResources(Me.LayoutControlItemKodPoistovne, "LayoutControlItemKodPoistovne")
        Me.LayoutControlItemKodPoistovne.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemKodPoistovne.Name = "LayoutControlItemKodPoistovne"
        Me.LayoutControlItemKodPoistovne.Size = New System.Drawing.Size(140, 30)
        Me.LayoutControlItemKodPoistovne.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXnoPostovaAdresa
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(140, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(421, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(140, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(421, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(30, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItemKodPobocky
        '
        Me.LayoutControlItemKodPobocky.Control = Me.BTextEditKodPobocky
        resources.ApplyResources(Me.LayoutControlItemKodPobocky, "LayoutControlItemKodPobocky")
        Me.LayoutControlItemKodPobocky.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemKodPobocky.Name = "LayoutControlItemKodPobocky"
        Me.LayoutControlItemKodPobocky.Size = New System.Drawing.Size(140, 30)
        Me.LayoutControlItemKodPobocky.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXnoStatPoistovne
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(561, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem3
        '
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(143, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(424, 30)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditKodPoistovne
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(201, 60)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(30, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditCisloPlatitela
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(201, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem4"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(201, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditXnoPostovaAdresa
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(252, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(264, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditVariabilnySymbol
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(201, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem3"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(202, 60)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(30, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextEditKonstantnySymbol
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(201, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem3"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(202, 60)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(30, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditSpecifickySymbol
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(201, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem3"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(202, 60)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(30, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(201, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(202, 60)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(30, 13)
        '
        'BehaviorManager1
        '
        '
        'EditZdravPoistovna
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditZdravPoistovna.IconOptions.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "EditZdravPoistovna"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoStatPoistovne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpecifickySymbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKonstantnySymbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVariabilnySymbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPostovaAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloPlatitela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKodPoistovne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKodPobocky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisloPlatitela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKodPoistovne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKodPobocky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditKodPoistovne As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKodPoistovne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloPlatitela As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemCisloPlatitela As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoPostovaAdresa As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVariabilnySymbol As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKonstantnySymbol As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSpecifickySymbol As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SubFormZdravPoistovnaOdvody1 As ObneDor.EcoSun.Win.Pam.subFormZdravPoistovnaOdvody
    Friend WithEvents LayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoUcet As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemKodPobocky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoStatPoistovne As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents BTextEditKodPobocky As DevExpress.XtraEditors.ButtonEdit
End Class
End Namespace

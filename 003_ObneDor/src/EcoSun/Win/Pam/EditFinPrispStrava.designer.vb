Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditFinPrispStrava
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditFinPrispStrava))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditManualnyZapisNaroku = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditVyrovnanieSpolu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVyrovnanieSF = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVyrovnanieZamestnavatel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditRok = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMesiac = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditXnoPracPomer = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditPrispevokSFZaloha = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevokZtelDen = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetDni = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZamestnanatelZaloha = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVyskaZalohy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevokSFDen = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetPrispevkovZaloha = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetOdpracDni = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevokNarokPocet = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNarokSpolu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNarokZamestnavatel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNarokSocFond = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevokZtelDenNarok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevokSFDenNarok = New ObneDor.Fw.Win.bCalcEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditZamokHodnotaZaDen = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditManualnyZapisNaroku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVyrovnanieSpolu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVyrovnanieSF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVyrovnanieZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoPracPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevokSFZaloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevokZtelDen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZamestnanatelZaloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVyskaZalohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevokSFDen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetPrispevkovZaloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetOdpracDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevokNarokPocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNarokSpolu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNarokZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNarokSocFond.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevokZtelDenNarok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevokSFDenNarok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZamokHodnotaZaDen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 466)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 64)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(695, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZamokHodnotaZaDen)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditManualnyZapisNaroku)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVyrovnanieSpolu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVyrovnanieSF)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVyrovnanieZamestnavatel)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoPracPomer)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokSFZaloha)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokZtelDen)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetDni)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZamestnanatelZaloha)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVyskaZalohy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokSFDen)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetPrispevkovZaloha)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetOdpracDni)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokNarokPocet)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNarokSpolu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNarokZamestnavatel)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNarokSocFond)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokZtelDenNarok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokSFDenNarok)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1151, 134, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(695, 442)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditManualnyZapisNaroku
        '
        Me.BCheckEditManualnyZapisNaroku.EnterIndex = 0
        Me.BCheckEditManualnyZapisNaroku.EnterStop = False
        Me.BCheckEditManualnyZapisNaroku.HodnotaAutomatickyPamatat = False
        Me.BCheckEditManualnyZapisNaroku.Location = New System.Drawing.Point(359, 271)
        Me.BCheckEditManualnyZapisNaroku.MenuManager = Me.BarManagerEdit
        Me.BCheckEditManualnyZapisNaroku.Name = "BCheckEditManualnyZapisNaroku"
        Me.BCheckEditManualnyZapisNaroku.Properties.Caption = "Manuálny zápis nároku na finančný príspevok na stravu"
        Me.BCheckEditManualnyZapisNaroku.Size = New System.Drawing.Size(312, 20)
        Me.BCheckEditManualnyZapisNaroku.StyleController = Me.BLayoutControl1
        Me.BCheckEditManualnyZapisNaroku.TabIndex = 26
        '
        'BCalcEditVyrovnanieSpolu
        '
        Me.BCalcEditVyrovnanieSpolu.EnterIndex = 0
        Me.BCalcEditVyrovnanieSpolu.EnterStop = False
        Me.BCalcEditVyrovnanieSpolu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVyrovnanieSpolu.Location = New System.Drawing.Point(530, 388)
        Me.BCalcEditVyrovnanieSpolu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVyrovnanieSpolu.Name = "BCalcEditVyrovnanieSpolu"
        Me.BCalcEditVyrovnanieSpolu.NemenitDisabledColor = False
        Me.BCalcEditVyrovnanieSpolu.NezobrazovatKalkulacku = True
        Me.BCalcEditVyrovnanieSpolu.NezobrazovatNulu = False
        Me.BCalcEditVyrovnanieSpolu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVyrovnanieSpolu.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditVyrovnanieSpolu.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyrovnanieSpolu.TabIndex = 25
        Me.BCalcEditVyrovnanieSpolu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVyrovnanieSF
        '
        Me.BCalcEditVyrovnanieSF.EnterIndex = 0
        Me.BCalcEditVyrovnanieSF.EnterStop = False
        Me.BCalcEditVyrovnanieSF.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVyrovnanieSF.Location = New System.Drawing.Point(530, 364)
        Me.BCalcEditVyrovnanieSF.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVyrovnanieSF.Name = "BCalcEditVyrovnanieSF"
        Me.BCalcEditVyrovnanieSF.NemenitDisabledColor = False
        Me.BCalcEditVyrovnanieSF.NezobrazovatKalkulacku = True
        Me.BCalcEditVyrovnanieSF.NezobrazovatNulu = False
        Me.BCalcEditVyrovnanieSF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVyrovnanieSF.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditVyrovnanieSF.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyrovnanieSF.TabIndex = 24
        Me.BCalcEditVyrovnanieSF.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVyrovnanieZamestnavatel
        '
        Me.BCalcEditVyrovnanieZamestnavatel.EnterIndex = 0
        Me.BCalcEditVyrovnanieZamestnavatel.EnterStop = False
        Me.BCalcEditVyrovnanieZamestnavatel.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVyrovnanieZamestnavatel.Location = New System.Drawing.Point(530, 340)
        Me.BCalcEditVyrovnanieZamestnavatel.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVyrovnanieZamestnavatel.Name = "BCalcEditVyrovnanieZamestnavatel"
        Me.BCalcEditVyrovnanieZamestnavatel.NemenitDisabledColor = False
        Me.BCalcEditVyrovnanieZamestnavatel.NezobrazovatKalkulacku = True
        Me.BCalcEditVyrovnanieZamestnavatel.NezobrazovatNulu = False
        Me.BCalcEditVyrovnanieZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVyrovnanieZamestnavatel.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditVyrovnanieZamestnavatel.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyrovnanieZamestnavatel.TabIndex = 23
        Me.BCalcEditVyrovnanieZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditRok
        '
        Me.BTextEditRok.EnterIndex = 0
        Me.BTextEditRok.EnterStop = False
        Me.BTextEditRok.HodnotaAutomatickyPamatat = False
        Me.BTextEditRok.Location = New System.Drawing.Point(297, 12)
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRok.Size = New System.Drawing.Size(54, 20)
        Me.BTextEditRok.StyleController = Me.BLayoutControl1
        Me.BTextEditRok.TabIndex = 10
        '
        'BTextEditMesiac
        '
        Me.BTextEditMesiac.EnterIndex = 0
        Me.BTextEditMesiac.EnterStop = False
        Me.BTextEditMesiac.HodnotaAutomatickyPamatat = False
        Me.BTextEditMesiac.Location = New System.Drawing.Point(185, 12)
        Me.BTextEditMesiac.MenuManager = Me.BarManagerEdit
        Me.BTextEditMesiac.Name = "BTextEditMesiac"
        Me.BTextEditMesiac.NoUpAndDown = True
        Me.BTextEditMesiac.ReadOnlyKeepNormalColors = True
        Me.BTextEditMesiac.Size = New System.Drawing.Size(53, 20)
        Me.BTextEditMesiac.StyleController = Me.BLayoutControl1
        Me.BTextEditMesiac.TabIndex = 9
        '
        'BSearchLookUpEditXnoPracPomer
        '
        Me.BSearchLookUpEditXnoPracPomer.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoPracPomer.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoPracPomer.DetailMember = Nothing
        Me.BSearchLookUpEditXnoPracPomer.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoPracPomer.EnterIndex = 0
        Me.BSearchLookUpEditXnoPracPomer.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoPracPomer.EnterStop = False
        Me.BSearchLookUpEditXnoPracPomer.Funkcie = Nothing
        Me.BSearchLookUpEditXnoPracPomer.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoPracPomer.Location = New System.Drawing.Point(183, 36)
        Me.BSearchLookUpEditXnoPracPomer.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoPracPomer.Name = "BSearchLookUpEditXnoPracPomer"
        Me.BSearchLookUpEditXnoPracPomer.NoUpAndDown = True
        Me.BSearchLookUpEditXnoPracPomer.OknoZVonka = False
        Me.BSearchLookUpEditXnoPracPomer.ParentObject = Nothing
        Me.BSearchLookUpEditXnoPracPomer.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoPracPomer.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoPracPomer.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoPracPomer.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoPracPomer.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoPracPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoPracPomer.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoPracPomer.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoPracPomer.Size = New System.Drawing.Size(500, 20)
        Me.BSearchLookUpEditXnoPracPomer.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoPracPomer.TabIndex = 4
        Me.BSearchLookUpEditXnoPracPomer.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoPracPomer.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoPracPomer.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditPrispevokSFZaloha
        '
        Me.BCalcEditPrispevokSFZaloha.Enabled = False
        Me.BCalcEditPrispevokSFZaloha.EnterIndex = 0
        Me.BCalcEditPrispevokSFZaloha.EnterStop = False
        Me.BCalcEditPrispevokSFZaloha.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevokSFZaloha.Location = New System.Drawing.Point(195, 223)
        Me.BCalcEditPrispevokSFZaloha.Name = "BCalcEditPrispevokSFZaloha"
        Me.BCalcEditPrispevokSFZaloha.NemenitDisabledColor = False
        Me.BCalcEditPrispevokSFZaloha.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokSFZaloha.NezobrazovatNulu = False
        Me.BCalcEditPrispevokSFZaloha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrispevokSFZaloha.Size = New System.Drawing.Size(136, 20)
        Me.BCalcEditPrispevokSFZaloha.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokSFZaloha.TabIndex = 17
        Me.BCalcEditPrispevokSFZaloha.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevokZtelDen
        '
        Me.BCalcEditPrispevokZtelDen.EnterIndex = 0
        Me.BCalcEditPrispevokZtelDen.EnterStop = False
        Me.BCalcEditPrispevokZtelDen.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevokZtelDen.Location = New System.Drawing.Point(195, 151)
        Me.BCalcEditPrispevokZtelDen.Name = "BCalcEditPrispevokZtelDen"
        Me.BCalcEditPrispevokZtelDen.NemenitDisabledColor = False
        Me.BCalcEditPrispevokZtelDen.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokZtelDen.NezobrazovatNulu = False
        Me.BCalcEditPrispevokZtelDen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrispevokZtelDen.Size = New System.Drawing.Size(136, 20)
        Me.BCalcEditPrispevokZtelDen.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokZtelDen.TabIndex = 12
        Me.BCalcEditPrispevokZtelDen.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetDni
        '
        Me.BCalcEditPocetDni.EnterIndex = 0
        Me.BCalcEditPocetDni.EnterStop = False
        Me.BCalcEditPocetDni.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetDni.Location = New System.Drawing.Point(195, 103)
        Me.BCalcEditPocetDni.Name = "BCalcEditPocetDni"
        Me.BCalcEditPocetDni.NemenitDisabledColor = False
        Me.BCalcEditPocetDni.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetDni.NezobrazovatNulu = False
        Me.BCalcEditPocetDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetDni.Size = New System.Drawing.Size(136, 20)
        Me.BCalcEditPocetDni.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetDni.TabIndex = 11
        Me.BCalcEditPocetDni.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZamestnanatelZaloha
        '
        Me.BCalcEditZamestnanatelZaloha.Enabled = False
        Me.BCalcEditZamestnanatelZaloha.EnterIndex = 0
        Me.BCalcEditZamestnanatelZaloha.EnterStop = False
        Me.BCalcEditZamestnanatelZaloha.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamestnanatelZaloha.Location = New System.Drawing.Point(195, 175)
        Me.BCalcEditZamestnanatelZaloha.Name = "BCalcEditZamestnanatelZaloha"
        Me.BCalcEditZamestnanatelZaloha.NemenitDisabledColor = False
        Me.BCalcEditZamestnanatelZaloha.NezobrazovatKalkulacku = True
        Me.BCalcEditZamestnanatelZaloha.NezobrazovatNulu = False
        Me.BCalcEditZamestnanatelZaloha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZamestnanatelZaloha.Size = New System.Drawing.Size(136, 20)
        Me.BCalcEditZamestnanatelZaloha.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamestnanatelZaloha.TabIndex = 16
        Me.BCalcEditZamestnanatelZaloha.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVyskaZalohy
        '
        Me.BCalcEditVyskaZalohy.Enabled = False
        Me.BCalcEditVyskaZalohy.EnterIndex = 0
        Me.BCalcEditVyskaZalohy.EnterStop = False
        Me.BCalcEditVyskaZalohy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVyskaZalohy.Location = New System.Drawing.Point(195, 247)
        Me.BCalcEditVyskaZalohy.Name = "BCalcEditVyskaZalohy"
        Me.BCalcEditVyskaZalohy.NemenitDisabledColor = False
        Me.BCalcEditVyskaZalohy.NezobrazovatKalkulacku = True
        Me.BCalcEditVyskaZalohy.NezobrazovatNulu = False
        Me.BCalcEditVyskaZalohy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVyskaZalohy.Size = New System.Drawing.Size(136, 20)
        Me.BCalcEditVyskaZalohy.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyskaZalohy.TabIndex = 14
        Me.BCalcEditVyskaZalohy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevokSFDen
        '
        Me.BCalcEditPrispevokSFDen.EnterIndex = 0
        Me.BCalcEditPrispevokSFDen.EnterStop = False
        Me.BCalcEditPrispevokSFDen.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevokSFDen.Location = New System.Drawing.Point(195, 199)
        Me.BCalcEditPrispevokSFDen.Name = "BCalcEditPrispevokSFDen"
        Me.BCalcEditPrispevokSFDen.NemenitDisabledColor = False
        Me.BCalcEditPrispevokSFDen.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokSFDen.NezobrazovatNulu = False
        Me.BCalcEditPrispevokSFDen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrispevokSFDen.Size = New System.Drawing.Size(136, 20)
        Me.BCalcEditPrispevokSFDen.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokSFDen.TabIndex = 13
        Me.BCalcEditPrispevokSFDen.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetPrispevkovZaloha
        '
        Me.BCalcEditPocetPrispevkovZaloha.EnterIndex = 0
        Me.BCalcEditPocetPrispevkovZaloha.EnterStop = False
        Me.BCalcEditPocetPrispevkovZaloha.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetPrispevkovZaloha.Location = New System.Drawing.Point(195, 127)
        Me.BCalcEditPocetPrispevkovZaloha.Name = "BCalcEditPocetPrispevkovZaloha"
        Me.BCalcEditPocetPrispevkovZaloha.NemenitDisabledColor = False
        Me.BCalcEditPocetPrispevkovZaloha.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetPrispevkovZaloha.NezobrazovatNulu = False
        Me.BCalcEditPocetPrispevkovZaloha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetPrispevkovZaloha.Size = New System.Drawing.Size(136, 20)
        Me.BCalcEditPocetPrispevkovZaloha.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetPrispevkovZaloha.TabIndex = 15
        Me.BCalcEditPocetPrispevkovZaloha.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetOdpracDni
        '
        Me.BCalcEditPocetOdpracDni.EnterIndex = 0
        Me.BCalcEditPocetOdpracDni.EnterStop = False
        Me.BCalcEditPocetOdpracDni.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetOdpracDni.Location = New System.Drawing.Point(530, 103)
        Me.BCalcEditPocetOdpracDni.Name = "BCalcEditPocetOdpracDni"
        Me.BCalcEditPocetOdpracDni.NemenitDisabledColor = False
        Me.BCalcEditPocetOdpracDni.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetOdpracDni.NezobrazovatNulu = False
        Me.BCalcEditPocetOdpracDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetOdpracDni.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditPocetOdpracDni.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetOdpracDni.TabIndex = 18
        Me.BCalcEditPocetOdpracDni.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevokNarokPocet
        '
        Me.BCalcEditPrispevokNarokPocet.EnterIndex = 0
        Me.BCalcEditPrispevokNarokPocet.EnterStop = False
        Me.BCalcEditPrispevokNarokPocet.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevokNarokPocet.Location = New System.Drawing.Point(530, 127)
        Me.BCalcEditPrispevokNarokPocet.Name = "BCalcEditPrispevokNarokPocet"
        Me.BCalcEditPrispevokNarokPocet.NemenitDisabledColor = False
        Me.BCalcEditPrispevokNarokPocet.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokNarokPocet.NezobrazovatNulu = False
        Me.BCalcEditPrispevokNarokPocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrispevokNarokPocet.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditPrispevokNarokPocet.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokNarokPocet.TabIndex = 19
        Me.BCalcEditPrispevokNarokPocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNarokSpolu
        '
        Me.BCalcEditNarokSpolu.EnterIndex = 0
        Me.BCalcEditNarokSpolu.EnterStop = False
        Me.BCalcEditNarokSpolu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNarokSpolu.Location = New System.Drawing.Point(530, 247)
        Me.BCalcEditNarokSpolu.Name = "BCalcEditNarokSpolu"
        Me.BCalcEditNarokSpolu.NemenitDisabledColor = False
        Me.BCalcEditNarokSpolu.NezobrazovatKalkulacku = True
        Me.BCalcEditNarokSpolu.NezobrazovatNulu = False
        Me.BCalcEditNarokSpolu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNarokSpolu.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditNarokSpolu.StyleController = Me.BLayoutControl1
        Me.BCalcEditNarokSpolu.TabIndex = 22
        Me.BCalcEditNarokSpolu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNarokZamestnavatel
        '
        Me.BCalcEditNarokZamestnavatel.EnterIndex = 0
        Me.BCalcEditNarokZamestnavatel.EnterStop = False
        Me.BCalcEditNarokZamestnavatel.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNarokZamestnavatel.Location = New System.Drawing.Point(530, 175)
        Me.BCalcEditNarokZamestnavatel.Name = "BCalcEditNarokZamestnavatel"
        Me.BCalcEditNarokZamestnavatel.NemenitDisabledColor = False
        Me.BCalcEditNarokZamestnavatel.NezobrazovatKalkulacku = True
        Me.BCalcEditNarokZamestnavatel.NezobrazovatNulu = False
        Me.BCalcEditNarokZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNarokZamestnavatel.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditNarokZamestnavatel.StyleController = Me.BLayoutControl1
        Me.BCalcEditNarokZamestnavatel.TabIndex = 20
        Me.BCalcEditNarokZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNarokSocFond
        '
        Me.BCalcEditNarokSocFond.EnterIndex = 0
        Me.BCalcEditNarokSocFond.EnterStop = False
        Me.BCalcEditNarokSocFond.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNarokSocFond.Location = New System.Drawing.Point(530, 223)
        Me.BCalcEditNarokSocFond.Name = "BCalcEditNarokSocFond"
        Me.BCalcEditNarokSocFond.NemenitDisabledColor = False
        Me.BCalcEditNarokSocFond.NezobrazovatKalkulacku = True
        Me.BCalcEditNarokSocFond.NezobrazovatNulu = False
        Me.BCalcEditNarokSocFond.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNarokSocFond.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditNarokSocFond.StyleController = Me.BLayoutControl1
        Me.BCalcEditNarokSocFond.TabIndex = 21
        Me.BCalcEditNarokSocFond.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevokZtelDenNarok
        '
        Me.BCalcEditPrispevokZtelDenNarok.EnterIndex = 0
        Me.BCalcEditPrispevokZtelDenNarok.EnterStop = False
        Me.BCalcEditPrispevokZtelDenNarok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevokZtelDenNarok.Location = New System.Drawing.Point(530, 151)
        Me.BCalcEditPrispevokZtelDenNarok.Name = "BCalcEditPrispevokZtelDenNarok"
        Me.BCalcEditPrispevokZtelDenNarok.NemenitDisabledColor = False
        Me.BCalcEditPrispevokZtelDenNarok.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokZtelDenNarok.NezobrazovatNulu = False
        Me.BCalcEditPrispevokZtelDenNarok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrispevokZtelDenNarok.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditPrispevokZtelDenNarok.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokZtelDenNarok.TabIndex = 12
        Me.BCalcEditPrispevokZtelDenNarok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevokSFDenNarok
        '
        Me.BCalcEditPrispevokSFDenNarok.EnterIndex = 0
        Me.BCalcEditPrispevokSFDenNarok.EnterStop = False
        Me.BCalcEditPrispevokSFDenNarok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevokSFDenNarok.Location = New System.Drawing.Point(530, 199)
        Me.BCalcEditPrispevokSFDenNarok.Name = "BCalcEditPrispevokSFDenNarok"
        Me.BCalcEditPrispevokSFDenNarok.NemenitDisabledColor = False
        Me.BCalcEditPrispevokSFDenNarok.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokSFDenNarok.NezobrazovatNulu = False
        Me.BCalcEditPrispevokSFDenNarok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrispevokSFDenNarok.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditPrispevokSFDenNarok.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokSFDenNarok.TabIndex = 13
        Me.BCalcEditPrispevokSFDenNarok.ZobrazovatNulyZaDesCiarkou = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.BLayoutControlGroup1, Me.BLayoutControlGroup2, Me.EmptySpaceItem2, Me.BLayoutControlGroup3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(695, 442)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSearchLookUpEditXnoPracPomer
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(675, 24)
        Me.BLayoutControlItem1.Text = "Pracovný pomer"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(159, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(675, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTextEditMesiac
        Me.BLayoutControlItem6.Enabled = False
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(118, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(112, 24)
        Me.BLayoutControlItem6.Text = "Mesiac"
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BTextEditRok
        Me.BLayoutControlItem7.Enabled = False
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(230, 0)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(113, 24)
        Me.BLayoutControlItem7.Text = "Rok"
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(118, 24)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(118, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(118, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(343, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(332, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem8, Me.BLayoutControlItem3, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.BLayoutControlItem9, Me.BLayoutControlItem5, Me.BLayoutControlItem10, Me.BLayoutControlItem22, Me.EmptySpaceItem5})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(335, 354)
        Me.BLayoutControlGroup1.Text = "Záloha"
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditPocetDni
        Me.BLayoutControlItem8.CustomizationFormText = "Plánovaný počet dní"
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(311, 24)
        Me.BLayoutControlItem8.Text = "Plánovaný počet dní"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditPocetPrispevkovZaloha
        Me.BLayoutControlItem3.CustomizationFormText = "Plánovaný počet príspevkov"
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(311, 24)
        Me.BLayoutControlItem3.Text = "Plánovaný počet príspevkov"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditPrispevokZtelDen
        Me.BLayoutControlItem2.CustomizationFormText = "Príspevok zamestnávateľa / deň"
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(311, 24)
        Me.BLayoutControlItem2.Text = "Príspevok zamestnávateľa / deň"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditZamestnanatelZaloha
        Me.BLayoutControlItem4.CustomizationFormText = "Zamestnávateľ záloha"
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(311, 24)
        Me.BLayoutControlItem4.Text = "Zamestnávateľ záloha"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCalcEditPrispevokSFDen
        Me.BLayoutControlItem9.CustomizationFormText = "Príspevok zo sociál. fondu / deň"
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(311, 24)
        Me.BLayoutControlItem9.Text = "Príspevok zo sociál. fondu / deň"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditPrispevokSFZaloha
        Me.BLayoutControlItem5.CustomizationFormText = "Sociálny fond záloha"
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(311, 24)
        Me.BLayoutControlItem5.Text = "Sociálny fond záloha"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditVyskaZalohy
        Me.BLayoutControlItem10.CustomizationFormText = "Výška zálohy na príslušný mesiac"
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(311, 24)
        Me.BLayoutControlItem10.Text = "Výška zálohy na príslušný mesiac"
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem15, Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.BLayoutControlItem21})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(335, 58)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(340, 237)
        Me.BLayoutControlGroup2.Text = "Nárok"
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditPocetOdpracDni
        Me.BLayoutControlItem11.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItem11.CustomizationFormText = "Počet odpracovaných dní"
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(316, 24)
        Me.BLayoutControlItem11.Text = "Počet odpracovaných dní"
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCalcEditPrispevokNarokPocet
        Me.BLayoutControlItem12.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItem12.CustomizationFormText = "Počet nárokovaných príspevkov"
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(316, 24)
        Me.BLayoutControlItem12.Text = "Počet nárokovaných príspevkov"
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCalcEditNarokZamestnavatel
        Me.BLayoutControlItem13.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItem13.CustomizationFormText = "Nárok príspevkov zamestnávateľ"
        Me.BLayoutControlItem13.Enabled = False
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(316, 24)
        Me.BLayoutControlItem13.Text = "Nárok príspevkov zamestnávateľ"
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BCalcEditNarokSocFond
        Me.BLayoutControlItem14.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItem14.CustomizationFormText = "Nárok príspevkov zo SF"
        Me.BLayoutControlItem14.Enabled = False
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(316, 24)
        Me.BLayoutControlItem14.Text = "Nárok príspevkov zo SF"
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BCalcEditNarokSpolu
        Me.BLayoutControlItem15.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItem15.CustomizationFormText = "Nárok na finančný príspevok"
        Me.BLayoutControlItem15.Enabled = False
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(316, 24)
        Me.BLayoutControlItem15.Text = "Nárok na finančný príspevok"
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BCheckEditManualnyZapisNaroku
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(0, 168)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(316, 24)
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem19.TextVisible = False
        '
        'BLayoutControlItem20
        '
        Me.BLayoutControlItem20.Control = Me.BCalcEditPrispevokZtelDenNarok
        Me.BLayoutControlItem20.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItem20.CustomizationFormText = "Príspevok zamestnávateľa / deň"
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(316, 24)
        Me.BLayoutControlItem20.Text = "Príspevok zamestnávateľa / deň"
        Me.BLayoutControlItem20.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem21
        '
        Me.BLayoutControlItem21.Control = Me.BCalcEditPrispevokSFDenNarok
        Me.BLayoutControlItem21.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItem21.CustomizationFormText = "Príspevok zo sociál. fondu / deň"
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(316, 24)
        Me.BLayoutControlItem21.Text = "Príspevok zo sociál. fondu / deň"
        Me.BLayoutControlItem21.TextSize = New System.Drawing.Size(159, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 412)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(675, 10)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlGroup3
        '
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.BLayoutControlItem18})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(335, 295)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(340, 117)
        Me.BLayoutControlGroup3.Text = "Vyrovnanie"
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BCalcEditVyrovnanieZamestnavatel
        Me.BLayoutControlItem16.Enabled = False
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(316, 24)
        Me.BLayoutControlItem16.Text = "Zamestnávateľ"
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BCalcEditVyrovnanieSF
        Me.BLayoutControlItem17.Enabled = False
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(316, 24)
        Me.BLayoutControlItem17.Text = "Sociálny fond"
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(159, 13)
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BCalcEditVyrovnanieSpolu
        Me.BLayoutControlItem18.Enabled = False
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(316, 24)
        Me.BLayoutControlItem18.Text = "Vyrovnanie spolu"
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(159, 13)
        '
        'BCheckEditZamokHodnotaZaDen
        '
        Me.BCheckEditZamokHodnotaZaDen.EnterIndex = 0
        Me.BCheckEditZamokHodnotaZaDen.EnterStop = False
        Me.BCheckEditZamokHodnotaZaDen.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZamokHodnotaZaDen.Location = New System.Drawing.Point(24, 388)
        Me.BCheckEditZamokHodnotaZaDen.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZamokHodnotaZaDen.Name = "BCheckEditZamokHodnotaZaDen"
        Me.BCheckEditZamokHodnotaZaDen.Properties.Caption = "Uzamknutie sadzieb za deň (záloha aj nárok)"
        Me.BCheckEditZamokHodnotaZaDen.Size = New System.Drawing.Size(307, 20)
        Me.BCheckEditZamokHodnotaZaDen.StyleController = Me.BLayoutControl1
        Me.BCheckEditZamokHodnotaZaDen.TabIndex = 27
        '
        'BLayoutControlItem22
        '
        Me.BLayoutControlItem22.Control = Me.BCheckEditZamokHodnotaZaDen
        Me.BLayoutControlItem22.Location = New System.Drawing.Point(0, 285)
        Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
        Me.BLayoutControlItem22.Size = New System.Drawing.Size(311, 24)
        Me.BLayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem22.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 168)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(311, 117)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditFinPrispStrava
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(695, 510)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "EditFinPrispStrava"
        Me.Text = "Finančný príspevok na stravu"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditManualnyZapisNaroku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyrovnanieSpolu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyrovnanieSF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyrovnanieZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoPracPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevokSFZaloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevokZtelDen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZamestnanatelZaloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyskaZalohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevokSFDen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetPrispevkovZaloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetOdpracDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevokNarokPocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNarokSpolu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNarokZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNarokSocFond.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevokZtelDenNarok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevokSFDenNarok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZamokHodnotaZaDen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditRok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMesiac As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BSearchLookUpEditXnoPracPomer As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditVyrovnanieSpolu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVyrovnanieSF As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVyrovnanieZamestnavatel As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevokSFZaloha As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevokZtelDen As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocetDni As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZamestnanatelZaloha As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVyskaZalohy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevokSFDen As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocetPrispevkovZaloha As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocetOdpracDni As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevokNarokPocet As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNarokSpolu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNarokZamestnavatel As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNarokSocFond As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditManualnyZapisNaroku As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPrispevokZtelDenNarok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditPrispevokSFDenNarok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditZamokHodnotaZaDen As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditObjektVTZ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditObjektVTZ))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoBudova = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoPoschodie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXpcStat = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditPSC = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMesto = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUlica = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditNajomca = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditZdravotnickeZariadenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoVplyvProstredia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhObjektu = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditPracovisko = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMiesto = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKancelaria = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItemNajomca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemLabel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditPoschodieText = New ObneDor.Fw.Win.bTextEdit()
        Me.lciPoschodieText = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoBudova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPoschodie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcStat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUlica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNajomca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZdravotnickeZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVplyvProstredia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhObjektu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPracovisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMiesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKancelaria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNajomca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoschodieText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPoschodieText, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 275)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(584, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoschodieText)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoBudova)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPoschodie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcStat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPSC)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMesto)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUlica)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNajomca)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZdravotnickeZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVplyvProstredia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhObjektu)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPracovisko)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMiesto)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKancelaria)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNajomca, Me.lciPoschodieText})
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(639, 26, 450, 400))
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(584, 244)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditXnoBudova
        '
        Me.BLookUpEditXnoBudova.DajLenPrezeranie = False
        Me.BLookUpEditXnoBudova.DetailMember = Nothing
        Me.BLookUpEditXnoBudova.EditValueObject = Nothing
        Me.BLookUpEditXnoBudova.EnterIndex = 0
        Me.BLookUpEditXnoBudova.EnterStop = False
        Me.BLookUpEditXnoBudova.Funkcie = Nothing
        Me.BLookUpEditXnoBudova.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoBudova.Location = New System.Drawing.Point(385, 80)
        Me.BLookUpEditXnoBudova.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoBudova.Name = "BLookUpEditXnoBudova"
        Me.BLookUpEditXnoBudova.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoBudova.NoUpAndDown = True
        Me.BLookUpEditXnoBudova.ParentObject = Nothing
        Me.BLookUpEditXnoBudova.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoBudova.Size = New System.Drawing.Size(187, 20)
        Me.BLookUpEditXnoBudova.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoBudova.TabIndex = 21
        Me.BLookUpEditXnoBudova.VypniEditTlacitka = False
        Me.BLookUpEditXnoBudova.VypniGridTlacitko = False
        Me.BLookUpEditXnoBudova.VypniNovy = False
        Me.BLookUpEditXnoBudova.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoPoschodie
        '
        Me.BLookUpEditXnoPoschodie.DajLenPrezeranie = False
        Me.BLookUpEditXnoPoschodie.DetailMember = Nothing
        Me.BLookUpEditXnoPoschodie.EditValueObject = Nothing
        Me.BLookUpEditXnoPoschodie.EnterIndex = 0
        Me.BLookUpEditXnoPoschodie.EnterStop = False
        Me.BLookUpEditXnoPoschodie.Funkcie = Nothing
        Me.BLookUpEditXnoPoschodie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoPoschodie.Location = New System.Drawing.Point(385, 104)
        Me.BLookUpEditXnoPoschodie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPoschodie.Name = "BLookUpEditXnoPoschodie"
        Me.BLookUpEditXnoPoschodie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPoschodie.NoUpAndDown = True
        Me.BLookUpEditXnoPoschodie.ParentObject = Nothing
        Me.BLookUpEditXnoPoschodie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoPoschodie.Size = New System.Drawing.Size(187, 20)
        Me.BLookUpEditXnoPoschodie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPoschodie.TabIndex = 20
        Me.BLookUpEditXnoPoschodie.VypniEditTlacitka = False
        Me.BLookUpEditXnoPoschodie.VypniGridTlacitko = False
        Me.BLookUpEditXnoPoschodie.VypniNovy = False
        Me.BLookUpEditXnoPoschodie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcStat
        '
        Me.BLookUpEditXpcStat.DajLenPrezeranie = False
        Me.BLookUpEditXpcStat.EditValueObject = Nothing
        Me.BLookUpEditXpcStat.EnterIndex = 0
        Me.BLookUpEditXpcStat.EnterStop = False
        Me.BLookUpEditXpcStat.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcStat.Location = New System.Drawing.Point(93, 196)
        Me.BLookUpEditXpcStat.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcStat.Name = "BLookUpEditXpcStat"
        Me.BLookUpEditXpcStat.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcStat.NoUpAndDown = True
        Me.BLookUpEditXpcStat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcStat.Size = New System.Drawing.Size(187, 20)
        Me.BLookUpEditXpcStat.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcStat.TabIndex = 19
        Me.BLookUpEditXpcStat.VypniTriBodkyTlacitka = False
        '
        'BTextEditPSC
        '
        Me.BTextEditPSC.EnterIndex = 0
        Me.BTextEditPSC.EnterStop = False
        Me.BTextEditPSC.HodnotaAutomatickyPamatat = False
        Me.BTextEditPSC.Location = New System.Drawing.Point(93, 172)
        Me.BTextEditPSC.MenuManager = Me.BarManagerEdit
        Me.BTextEditPSC.Name = "BTextEditPSC"
        Me.BTextEditPSC.NoUpAndDown = True
        Me.BTextEditPSC.ReadOnlyKeepNormalColors = True
        Me.BTextEditPSC.Size = New System.Drawing.Size(54, 20)
        Me.BTextEditPSC.StyleController = Me.BLayoutControl1
        Me.BTextEditPSC.TabIndex = 18
        '
        'BTextEditMesto
        '
        Me.BTextEditMesto.EnterIndex = 0
        Me.BTextEditMesto.EnterStop = False
        Me.BTextEditMesto.HodnotaAutomatickyPamatat = False
        Me.BTextEditMesto.Location = New System.Drawing.Point(185, 172)
        Me.BTextEditMesto.MenuManager = Me.BarManagerEdit
        Me.BTextEditMesto.Name = "BTextEditMesto"
        Me.BTextEditMesto.NoUpAndDown = True
        Me.BTextEditMesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditMesto.Size = New System.Drawing.Size(95, 20)
        Me.BTextEditMesto.StyleController = Me.BLayoutControl1
        Me.BTextEditMesto.TabIndex = 17
        '
        'BTextEditUlica
        '
        Me.BTextEditUlica.EnterIndex = 0
        Me.BTextEditUlica.EnterStop = False
        Me.BTextEditUlica.HodnotaAutomatickyPamatat = False
        Me.BTextEditUlica.Location = New System.Drawing.Point(93, 148)
        Me.BTextEditUlica.MenuManager = Me.BarManagerEdit
        Me.BTextEditUlica.Name = "BTextEditUlica"
        Me.BTextEditUlica.NoUpAndDown = True
        Me.BTextEditUlica.ReadOnlyKeepNormalColors = True
        Me.BTextEditUlica.Size = New System.Drawing.Size(187, 20)
        Me.BTextEditUlica.StyleController = Me.BLayoutControl1
        Me.BTextEditUlica.TabIndex = 16
        '
        'BLabelControl1
        '
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Location = New System.Drawing.Point(232, 12)
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.Size = New System.Drawing.Size(340, 16)
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        Me.BLabelControl1.TabIndex = 15
        '
        'BTextEditNajomca
        '
        Me.BTextEditNajomca.EnterIndex = 0
        Me.BTextEditNajomca.EnterStop = False
        Me.BTextEditNajomca.HodnotaAutomatickyPamatat = False
        Me.BTextEditNajomca.Location = New System.Drawing.Point(385, 60)
        Me.BTextEditNajomca.MenuManager = Me.BarManagerEdit
        Me.BTextEditNajomca.Name = "BTextEditNajomca"
        Me.BTextEditNajomca.NoUpAndDown = True
        Me.BTextEditNajomca.ReadOnlyKeepNormalColors = True
        Me.BTextEditNajomca.Size = New System.Drawing.Size(187, 20)
        Me.BTextEditNajomca.StyleController = Me.BLayoutControl1
        Me.BTextEditNajomca.TabIndex = 14
        '
        'BCheckEditZdravotnickeZariadenie
        '
        Me.BCheckEditZdravotnickeZariadenie.EnterIndex = 0
        Me.BCheckEditZdravotnickeZariadenie.EnterStop = False
        Me.BCheckEditZdravotnickeZariadenie.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZdravotnickeZariadenie.Location = New System.Drawing.Point(304, 196)
        Me.BCheckEditZdravotnickeZariadenie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZdravotnickeZariadenie.Name = "BCheckEditZdravotnickeZariadenie"
        Me.BCheckEditZdravotnickeZariadenie.Properties.Caption = "Zdravotnícke zariadenie"
        Me.BCheckEditZdravotnickeZariadenie.Size = New System.Drawing.Size(268, 19)
        Me.BCheckEditZdravotnickeZariadenie.StyleController = Me.BLayoutControl1
        Me.BCheckEditZdravotnickeZariadenie.TabIndex = 13
        '
        'BLookUpEditXnoVplyvProstredia
        '
        Me.BLookUpEditXnoVplyvProstredia.DajLenPrezeranie = False
        Me.BLookUpEditXnoVplyvProstredia.DetailMember = Nothing
        Me.BLookUpEditXnoVplyvProstredia.EditValueObject = Nothing
        Me.BLookUpEditXnoVplyvProstredia.EnterIndex = 0
        Me.BLookUpEditXnoVplyvProstredia.EnterStop = False
        Me.BLookUpEditXnoVplyvProstredia.Funkcie = Nothing
        Me.BLookUpEditXnoVplyvProstredia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoVplyvProstredia.Location = New System.Drawing.Point(385, 172)
        Me.BLookUpEditXnoVplyvProstredia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVplyvProstredia.Name = "BLookUpEditXnoVplyvProstredia"
        Me.BLookUpEditXnoVplyvProstredia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVplyvProstredia.NoUpAndDown = True
        Me.BLookUpEditXnoVplyvProstredia.ParentObject = Nothing
        Me.BLookUpEditXnoVplyvProstredia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoVplyvProstredia.Size = New System.Drawing.Size(187, 20)
        Me.BLookUpEditXnoVplyvProstredia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVplyvProstredia.TabIndex = 12
        Me.BLookUpEditXnoVplyvProstredia.VypniEditTlacitka = True
        Me.BLookUpEditXnoVplyvProstredia.VypniGridTlacitko = False
        Me.BLookUpEditXnoVplyvProstredia.VypniNovy = False
        Me.BLookUpEditXnoVplyvProstredia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDruhObjektu
        '
        Me.BLookUpEditXnoDruhObjektu.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhObjektu.DetailMember = Nothing
        Me.BLookUpEditXnoDruhObjektu.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhObjektu.EnterIndex = 0
        Me.BLookUpEditXnoDruhObjektu.EnterStop = False
        Me.BLookUpEditXnoDruhObjektu.Funkcie = Nothing
        Me.BLookUpEditXnoDruhObjektu.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhObjektu.Location = New System.Drawing.Point(385, 148)
        Me.BLookUpEditXnoDruhObjektu.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhObjektu.Name = "BLookUpEditXnoDruhObjektu"
        Me.BLookUpEditXnoDruhObjektu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhObjektu.NoUpAndDown = True
        Me.BLookUpEditXnoDruhObjektu.ParentObject = Nothing
        Me.BLookUpEditXnoDruhObjektu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhObjektu.Size = New System.Drawing.Size(187, 20)
        Me.BLookUpEditXnoDruhObjektu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhObjektu.TabIndex = 11
        Me.BLookUpEditXnoDruhObjektu.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhObjektu.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhObjektu.VypniNovy = False
        Me.BLookUpEditXnoDruhObjektu.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditXnoPrevadzka.EnterStop = False
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = Nothing
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoPrevadzka.Location = New System.Drawing.Point(385, 56)
        Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPrevadzka.NoUpAndDown = False
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoPrevadzka.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditXnoPrevadzka.Size = New System.Drawing.Size(187, 20)
        Me.BGridLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPrevadzka.TabIndex = 9
        Me.BGridLookUpEditXnoPrevadzka.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoOrganizacia.Location = New System.Drawing.Point(385, 32)
        Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
        Me.BGridLookUpEditXnoOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoOrganizacia.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoOrganizacia.Size = New System.Drawing.Size(187, 20)
        Me.BGridLookUpEditXnoOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoOrganizacia.TabIndex = 8
        Me.BGridLookUpEditXnoOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditPracovisko
        '
        Me.BTextEditPracovisko.EnterIndex = 0
        Me.BTextEditPracovisko.EnterStop = False
        Me.BTextEditPracovisko.HodnotaAutomatickyPamatat = False
        Me.BTextEditPracovisko.Location = New System.Drawing.Point(93, 56)
        Me.BTextEditPracovisko.MenuManager = Me.BarManagerEdit
        Me.BTextEditPracovisko.Name = "BTextEditPracovisko"
        Me.BTextEditPracovisko.NoUpAndDown = True
        Me.BTextEditPracovisko.ReadOnlyKeepNormalColors = True
        Me.BTextEditPracovisko.Size = New System.Drawing.Size(187, 20)
        Me.BTextEditPracovisko.StyleController = Me.BLayoutControl1
        Me.BTextEditPracovisko.TabIndex = 7
        '
        'BTextEditMiesto
        '
        Me.BTextEditMiesto.EnterIndex = 0
        Me.BTextEditMiesto.EnterStop = False
        Me.BTextEditMiesto.HodnotaAutomatickyPamatat = False
        Me.BTextEditMiesto.Location = New System.Drawing.Point(93, 80)
        Me.BTextEditMiesto.MenuManager = Me.BarManagerEdit
        Me.BTextEditMiesto.Name = "BTextEditMiesto"
        Me.BTextEditMiesto.NoUpAndDown = True
        Me.BTextEditMiesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditMiesto.Size = New System.Drawing.Size(187, 20)
        Me.BTextEditMiesto.StyleController = Me.BLayoutControl1
        Me.BTextEditMiesto.TabIndex = 6
        '
        'BTextEditKancelaria
        '
        Me.BTextEditKancelaria.EnterIndex = 0
        Me.BTextEditKancelaria.EnterStop = False
        Me.BTextEditKancelaria.HodnotaAutomatickyPamatat = False
        Me.BTextEditKancelaria.Location = New System.Drawing.Point(93, 104)
        Me.BTextEditKancelaria.MenuManager = Me.BarManagerEdit
        Me.BTextEditKancelaria.Name = "BTextEditKancelaria"
        Me.BTextEditKancelaria.NoUpAndDown = True
        Me.BTextEditKancelaria.ReadOnlyKeepNormalColors = True
        Me.BTextEditKancelaria.Size = New System.Drawing.Size(187, 20)
        Me.BTextEditKancelaria.StyleController = Me.BLayoutControl1
        Me.BTextEditKancelaria.TabIndex = 5
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(93, 32)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(187, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 4
        '
        'LayoutControlItemNajomca
        '
        Me.LayoutControlItemNajomca.Control = Me.BTextEditNajomca
        Me.LayoutControlItemNajomca.Location = New System.Drawing.Point(292, 48)
        Me.LayoutControlItemNajomca.Name = "LayoutControlItemNajomca"
        Me.LayoutControlItemNajomca.Size = New System.Drawing.Size(272, 48)
        Me.LayoutControlItemNajomca.Text = "Nájomca"
        Me.LayoutControlItemNajomca.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem8, Me.EmptySpaceItem1, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItemLabel, Me.LayoutControlItem7, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(584, 244)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItem1.Text = "Názov objektu"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditKancelaria
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItem2.Text = "Kancelária"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(272, 20)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(20, 96)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BGridLookUpEditXnoOrganizacia
        Me.LayoutControlItem5.Location = New System.Drawing.Point(292, 20)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItem5.Text = "Organizácia"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BGridLookUpEditXnoPrevadzka
        Me.LayoutControlItem6.Location = New System.Drawing.Point(292, 44)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItem6.Text = "Prevádzka"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 116)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(564, 20)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 208)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(564, 16)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditXnoDruhObjektu
        Me.LayoutControlItem8.Location = New System.Drawing.Point(292, 136)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItem8.Text = "Druh objektu"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(272, 136)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(20, 72)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditXnoVplyvProstredia
        Me.LayoutControlItem9.Location = New System.Drawing.Point(292, 160)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItem9.Text = "Vplyv prostredia"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditZdravotnickeZariadenie
        Me.LayoutControlItem10.Location = New System.Drawing.Point(292, 184)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItemLabel
        '
        Me.LayoutControlItemLabel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItemLabel.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemLabel.Control = Me.BLabelControl1
        Me.LayoutControlItemLabel.ImageOptions.Image = My.Resources.Resources.home
        Me.LayoutControlItemLabel.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemLabel.Name = "LayoutControlItemLabel"
        Me.LayoutControlItemLabel.Size = New System.Drawing.Size(564, 20)
        Me.LayoutControlItemLabel.Text = "Objekt - Umiestnenie v organizácii"
        Me.LayoutControlItemLabel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemLabel.TextSize = New System.Drawing.Size(215, 16)
        Me.LayoutControlItemLabel.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditUlica
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 136)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItem7.Text = "Ulica"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditMesto
        Me.LayoutControlItem11.Location = New System.Drawing.Point(139, 160)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(133, 24)
        Me.LayoutControlItem11.Text = "Mesto"
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(29, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditPSC
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 160)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(139, 24)
        Me.LayoutControlItem12.Text = "PSČ"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpEditXpcStat
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 184)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItem13.Text = "Štát"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(78, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXnoPoschodie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(292, 92)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(272, 24)
        Me.BLayoutControlItem1.Text = "Poschodie"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(78, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditXnoBudova
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(292, 68)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(272, 24)
        Me.BLayoutControlItem2.Text = "Budova"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditPracovisko
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItem4.Text = "Pracovisko"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditMiesto
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItem3.Text = "Miesto"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(78, 13)
        '
        'BTextEditPoschodieText
        '
        Me.BTextEditPoschodieText.EnterIndex = 0
        Me.BTextEditPoschodieText.EnterStop = False
        Me.BTextEditPoschodieText.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoschodieText.Location = New System.Drawing.Point(385, 128)
        Me.BTextEditPoschodieText.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoschodieText.Name = "BTextEditPoschodieText"
        Me.BTextEditPoschodieText.NoUpAndDown = True
        Me.BTextEditPoschodieText.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoschodieText.Size = New System.Drawing.Size(187, 20)
        Me.BTextEditPoschodieText.StyleController = Me.BLayoutControl1
        Me.BTextEditPoschodieText.TabIndex = 22
        '
        'lciPoschodieText
        '
        Me.lciPoschodieText.Control = Me.BTextEditPoschodieText
        Me.lciPoschodieText.Location = New System.Drawing.Point(292, 116)
        Me.lciPoschodieText.Name = "lciPoschodieText"
        Me.lciPoschodieText.Size = New System.Drawing.Size(272, 24)
        Me.lciPoschodieText.Text = "Poschodie text"
        Me.lciPoschodieText.TextSize = New System.Drawing.Size(50, 20)
        '
        'EditObjektVTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(584, 319)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditObjektVTZ.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditObjektVTZ"
        Me.Text = "Objekt - Umiestnenie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoBudova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPoschodie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUlica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNajomca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZdravotnickeZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVplyvProstredia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhObjektu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPracovisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMiesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKancelaria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNajomca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoschodieText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPoschodieText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditKancelaria As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPracovisko As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMiesto As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BGridLookUpEditXnoOrganizacia As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoPrevadzka As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoDruhObjektu As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoVplyvProstredia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZdravotnickeZariadenie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNajomca As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemNajomca As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItemLabel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditUlica As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMesto As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPSC As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcStat As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoBudova As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoPoschodie As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoschodieText As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciPoschodieText As ObneDor.Fw.Win.bLayoutControlItem

End Class

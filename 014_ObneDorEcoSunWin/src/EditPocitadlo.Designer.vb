<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPocitadlo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPocitadlo))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditTyp = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditZrusene = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditAktStav = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditID = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditFakturovat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNefakturovat = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditFaktStav = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCenaNakup = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemID = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPocetNefakturovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemFakturovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCenaNakup = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemAktStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAktStav1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BSearchLookUpEditLinqKarta = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLayoutControlItemKarta = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZrusene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditAktStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFakturovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNefakturovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditFaktStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaNakup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPocetNefakturovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFakturovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCenaNakup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAktStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAktStav1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKarta, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTyp)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZrusene)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditAktStav)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditID)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFakturovat)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNefakturovat)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditFaktStav)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaNakup)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqKarta)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemID})
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(699, 31, 510, 580)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditTyp
        '
        Me.BLookUpEditTyp.DajLenPrezeranie = False
        Me.BLookUpEditTyp.DetailMember = Nothing
        Me.BLookUpEditTyp.EditValueObject = Nothing
        Me.BLookUpEditTyp.EnterIndex = 0
        Me.BLookUpEditTyp.EnterStop = False
        Me.BLookUpEditTyp.Funkcie = Nothing
        Me.BLookUpEditTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTyp, "BLookUpEditTyp")
        Me.BLookUpEditTyp.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTyp.Name = "BLookUpEditTyp"
        Me.BLookUpEditTyp.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTyp.NoUpAndDown = True
        Me.BLookUpEditTyp.ParentObject = Nothing
        Me.BLookUpEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTyp.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTyp.VypniEditTlacitka = False
        Me.BLookUpEditTyp.VypniGridTlacitko = False
        Me.BLookUpEditTyp.VypniNovy = False
        Me.BLookUpEditTyp.VypniTriBodkyTlacitka = False
        '
        'BCheckEditZrusene
        '
        Me.BCheckEditZrusene.EnterIndex = 0
        Me.BCheckEditZrusene.EnterStop = False
        Me.BCheckEditZrusene.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZrusene, "BCheckEditZrusene")
        Me.BCheckEditZrusene.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZrusene.Name = "BCheckEditZrusene"
        Me.BCheckEditZrusene.Properties.Caption = resources.GetString("BCheckEditZrusene.Properties.Caption")
        Me.BCheckEditZrusene.StyleController = Me.BLayoutControl1
        '
        'BCalcEditAktStav
        '
        Me.BCalcEditAktStav.EnterIndex = 0
        Me.BCalcEditAktStav.EnterStop = False
        Me.BCalcEditAktStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditAktStav, "BCalcEditAktStav")
        Me.BCalcEditAktStav.MenuManager = Me.BarManagerEdit
        Me.BCalcEditAktStav.Name = "BCalcEditAktStav"
        Me.BCalcEditAktStav.NemenitDisabledColor = False
        Me.BCalcEditAktStav.NezobrazovatKalkulacku = True
        Me.BCalcEditAktStav.NezobrazovatNulu = False
        Me.BCalcEditAktStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditAktStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditAktStav.StyleController = Me.BLayoutControl1
        Me.BCalcEditAktStav.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditID
        '
        Me.BTextEditID.EnterIndex = 0
        Me.BTextEditID.EnterStop = False
        Me.BTextEditID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditID, "BTextEditID")
        Me.BTextEditID.MenuManager = Me.BarManagerEdit
        Me.BTextEditID.Name = "BTextEditID"
        Me.BTextEditID.NoUpAndDown = True
        Me.BTextEditID.ReadOnlyKeepNormalColors = True
        Me.BTextEditID.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFakturovat
        '
        Me.BCheckEditFakturovat.EnterIndex = 0
        Me.BCheckEditFakturovat.EnterStop = False
        Me.BCheckEditFakturovat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFakturovat, "BCheckEditFakturovat")
        Me.BCheckEditFakturovat.MenuManager = Me.BarManagerEdit
        Me.BCheckEditFakturovat.Name = "BCheckEditFakturovat"
        Me.BCheckEditFakturovat.Properties.Caption = resources.GetString("BCheckEditFakturovat.Properties.Caption")
        Me.BCheckEditFakturovat.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCena
        '
        Me.BCalcEditCena.EnterIndex = 0
        Me.BCalcEditCena.EnterStop = False
        Me.BCalcEditCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena, "BCalcEditCena")
        Me.BCalcEditCena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCena.Name = "BCalcEditCena"
        Me.BCalcEditCena.NemenitDisabledColor = False
        Me.BCalcEditCena.NezobrazovatKalkulacku = True
        Me.BCalcEditCena.NezobrazovatNulu = False
        Me.BCalcEditCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNefakturovat
        '
        Me.BCalcEditNefakturovat.EnterIndex = 0
        Me.BCalcEditNefakturovat.EnterStop = False
        Me.BCalcEditNefakturovat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNefakturovat, "BCalcEditNefakturovat")
        Me.BCalcEditNefakturovat.Name = "BCalcEditNefakturovat"
        Me.BCalcEditNefakturovat.NemenitDisabledColor = False
        Me.BCalcEditNefakturovat.NezobrazovatKalkulacku = True
        Me.BCalcEditNefakturovat.NezobrazovatNulu = False
        Me.BCalcEditNefakturovat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNefakturovat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNefakturovat.StyleController = Me.BLayoutControl1
        Me.BCalcEditNefakturovat.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditFaktStav
        '
        Me.BCalcEditFaktStav.EnterIndex = 0
        Me.BCalcEditFaktStav.EnterStop = False
        Me.BCalcEditFaktStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditFaktStav, "BCalcEditFaktStav")
        Me.BCalcEditFaktStav.Name = "BCalcEditFaktStav"
        Me.BCalcEditFaktStav.NemenitDisabledColor = False
        Me.BCalcEditFaktStav.NezobrazovatKalkulacku = True
        Me.BCalcEditFaktStav.NezobrazovatNulu = False
        Me.BCalcEditFaktStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditFaktStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditFaktStav.StyleController = Me.BLayoutControl1
        Me.BCalcEditFaktStav.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaNakup
        '
        Me.BCalcEditCenaNakup.EnterIndex = 0
        Me.BCalcEditCenaNakup.EnterStop = False
        Me.BCalcEditCenaNakup.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaNakup, "BCalcEditCenaNakup")
        Me.BCalcEditCenaNakup.Name = "BCalcEditCenaNakup"
        Me.BCalcEditCenaNakup.NemenitDisabledColor = False
        Me.BCalcEditCenaNakup.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaNakup.NezobrazovatNulu = False
        Me.BCalcEditCenaNakup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCenaNakup.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCenaNakup.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaNakup.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemID
        '
        Me.BLayoutControlItemID.Control = Me.BTextEditID
        Me.BLayoutControlItemID.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemID.Name = "BLayoutControlItemID"
        Me.BLayoutControlItemID.Size = New System.Drawing.Size(132, 24)
        resources.ApplyResources(Me.BLayoutControlItemID, "BLayoutControlItemID")
        Me.BLayoutControlItemID.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.BLayoutControlItem2, Me.BLayoutControlItemCena, Me.BLayoutControlItemPocetNefakturovat, Me.EmptySpaceItem3, Me.BLayoutControlItemFakturovat, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.BLayoutControlItem1, Me.BLayoutControlItemCenaNakup, Me.EmptySpaceItem4, Me.EmptySpaceItem1, Me.EmptySpaceItem8, Me.BLayoutControlItemAktStav, Me.BLayoutControlItemAktStav1, Me.EmptySpaceItem9, Me.BLayoutControlItemKarta})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(468, 215)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(205, 34)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(243, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditZrusene
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(139, 34)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(66, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemCena
        '
        Me.BLayoutControlItemCena.Control = Me.BCalcEditCena
        Me.BLayoutControlItemCena.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItemCena.Name = "BLayoutControlItemCena"
        Me.BLayoutControlItemCena.Size = New System.Drawing.Size(129, 24)
        resources.ApplyResources(Me.BLayoutControlItemCena, "BLayoutControlItemCena")
        Me.BLayoutControlItemCena.TextSize = New System.Drawing.Size(49, 13)
        '
        'BLayoutControlItemPocetNefakturovat
        '
        Me.BLayoutControlItemPocetNefakturovat.Control = Me.BCalcEditNefakturovat
        resources.ApplyResources(Me.BLayoutControlItemPocetNefakturovat, "BLayoutControlItemPocetNefakturovat")
        Me.BLayoutControlItemPocetNefakturovat.Location = New System.Drawing.Point(275, 92)
        Me.BLayoutControlItemPocetNefakturovat.Name = "BLayoutControlItemPocetNefakturovat"
        Me.BLayoutControlItemPocetNefakturovat.Size = New System.Drawing.Size(173, 24)
        Me.BLayoutControlItemPocetNefakturovat.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemPocetNefakturovat.TextSize = New System.Drawing.Size(95, 13)
        Me.BLayoutControlItemPocetNefakturovat.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 140)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(448, 10)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemFakturovat
        '
        Me.BLayoutControlItemFakturovat.Control = Me.BCheckEditFakturovat
        Me.BLayoutControlItemFakturovat.Location = New System.Drawing.Point(0, 68)
        Me.BLayoutControlItemFakturovat.Name = "BLayoutControlItemFakturovat"
        Me.BLayoutControlItemFakturovat.Size = New System.Drawing.Size(139, 24)
        Me.BLayoutControlItemFakturovat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemFakturovat.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(448, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(129, 92)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 150)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(448, 45)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditTyp
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(448, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(49, 13)
        '
        'BLayoutControlItemCenaNakup
        '
        Me.BLayoutControlItemCenaNakup.Control = Me.BCalcEditCenaNakup
        resources.ApplyResources(Me.BLayoutControlItemCenaNakup, "BLayoutControlItemCenaNakup")
        Me.BLayoutControlItemCenaNakup.Location = New System.Drawing.Point(139, 92)
        Me.BLayoutControlItemCenaNakup.Name = "BLayoutControlItemCenaNakup"
        Me.BLayoutControlItemCenaNakup.Size = New System.Drawing.Size(126, 24)
        Me.BLayoutControlItemCenaNakup.TextSize = New System.Drawing.Size(49, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(265, 92)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(448, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(129, 34)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemAktStav
        '
        Me.BLayoutControlItemAktStav.Control = Me.BCalcEditAktStav
        Me.BLayoutControlItemAktStav.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItemAktStav.Name = "BLayoutControlItemAktStav"
        Me.BLayoutControlItemAktStav.Size = New System.Drawing.Size(129, 24)
        resources.ApplyResources(Me.BLayoutControlItemAktStav, "BLayoutControlItemAktStav")
        Me.BLayoutControlItemAktStav.TextSize = New System.Drawing.Size(49, 13)
        '
        'BLayoutControlItemAktStav1
        '
        Me.BLayoutControlItemAktStav1.Control = Me.BCalcEditFaktStav
        resources.ApplyResources(Me.BLayoutControlItemAktStav1, "BLayoutControlItemAktStav1")
        Me.BLayoutControlItemAktStav1.Location = New System.Drawing.Point(139, 68)
        Me.BLayoutControlItemAktStav1.Name = "BLayoutControlItemAktStav1"
        Me.BLayoutControlItemAktStav1.Size = New System.Drawing.Size(126, 24)
        Me.BLayoutControlItemAktStav1.TextSize = New System.Drawing.Size(49, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(265, 68)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(183, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'BSearchLookUpEditLinqKarta
        '
        Me.BSearchLookUpEditLinqKarta.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqKarta.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqKarta.DetailMember = Nothing
        Me.BSearchLookUpEditLinqKarta.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqKarta.EnterIndex = 0
        Me.BSearchLookUpEditLinqKarta.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqKarta.EnterStop = False
        Me.BSearchLookUpEditLinqKarta.Funkcie = Nothing
        Me.BSearchLookUpEditLinqKarta.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqKarta.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqKarta, "BSearchLookUpEditLinqKarta")
        Me.BSearchLookUpEditLinqKarta.Name = "BSearchLookUpEditLinqKarta"
        Me.BSearchLookUpEditLinqKarta.NoUpAndDown = True
        Me.BSearchLookUpEditLinqKarta.OknoZVonka = False
        Me.BSearchLookUpEditLinqKarta.ParentObject = Nothing
        Me.BSearchLookUpEditLinqKarta.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqKarta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqKarta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinq1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqKarta.Properties.NullText = resources.GetString("BSearchLookUpEditLinq1.Properties.NullText")
        Me.BSearchLookUpEditLinqKarta.Properties.NullValuePrompt = resources.GetString("BSearchLookUpEditLinq1.Properties.NullValuePrompt")
        Me.BSearchLookUpEditLinqKarta.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqKarta.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqKarta.View = Nothing
        Me.BSearchLookUpEditLinqKarta.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqKarta.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqKarta.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BLayoutControlItemKarta
        '
        Me.BLayoutControlItemKarta.Control = Me.BSearchLookUpEditLinqKarta
        resources.ApplyResources(Me.BLayoutControlItemKarta, "BLayoutControlItemKarta")
        Me.BLayoutControlItemKarta.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItemKarta.Name = "BLayoutControlItemKarta"
        Me.BLayoutControlItemKarta.Size = New System.Drawing.Size(448, 24)
        Me.BLayoutControlItemKarta.TextSize = New System.Drawing.Size(49, 13)
        '
        'EditPocitadlo
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPocitadlo"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZrusene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditAktStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFakturovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNefakturovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditFaktStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaNakup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPocetNefakturovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFakturovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCenaNakup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAktStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAktStav1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKarta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditCena As Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditFakturovat As Fw.Win.bCheckEdit
    Friend WithEvents BTextEditID As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemID As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditAktStav As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemAktStav As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZrusene As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNefakturovat As Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemCena As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPocetNefakturovat As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemFakturovat As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditFaktStav As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemAktStav1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditCenaNakup As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemCenaNakup As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditTyp As Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSearchLookUpEditLinqKarta As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemKarta As Fw.Win.bLayoutControlItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPrikazPol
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPrikazPol))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopisChyby = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditNevyhovuje = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditpresZadaneRucne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoMena = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditCiastka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditVariatSym = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKonstSym = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSpecSym = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUcel = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditBanUstav = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXpcBankUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemOrga = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisChyby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNevyhovuje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditpresZadaneRucne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCiastka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVariatSym.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKonstSym.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSpecSym.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUcel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBanUstav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcBankUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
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
        CType(Me.BarStaticItemNadpis.ItemAppearance.Normal, DevExpress.Utils.AppearanceObjectEx).FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        CType(Me.BarStaticItemNadpis.ItemAppearance.Normal, DevExpress.Utils.AppearanceObjectEx).FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        CType(Me.BarStaticItemNadpis.ItemAppearance.Normal, DevExpress.Utils.AppearanceObjectEx).Options.UseFont = True
        CType(Me.BarStaticItemNadpis.ItemAppearance.Normal, DevExpress.Utils.AppearanceObjectEx).Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisChyby)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNevyhovuje)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditpresZadaneRucne)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCiastka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVariatSym)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKonstSym)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSpecSym)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUcel)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditBanUstav)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcBankUcet)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem13, Me.LayoutControlItem1, Me.LayoutControlItem14, Me.LayoutControlItem3})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(922, 175, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEdit1
        '
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        Me.BTextEdit1.MenuManager = Me.BarManagerEdit
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopisChyby
        '
        Me.BTextEditPopisChyby.EnterIndex = 0
        Me.BTextEditPopisChyby.EnterMoveNextControl = True
        Me.BTextEditPopisChyby.EnterStop = False
        Me.BTextEditPopisChyby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopisChyby, "BTextEditPopisChyby")
        Me.BTextEditPopisChyby.Name = "BTextEditPopisChyby"
        Me.BTextEditPopisChyby.NoUpAndDown = True
        Me.BTextEditPopisChyby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopisChyby.Properties.ReadOnly = True
        Me.BTextEditPopisChyby.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisChyby.StyleController = Me.BLayoutControl1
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
        Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCislo.Properties.ReadOnly = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNevyhovuje
        '
        Me.BCheckEditNevyhovuje.EnterIndex = 0
        Me.BCheckEditNevyhovuje.EnterMoveNextControl = True
        Me.BCheckEditNevyhovuje.EnterStop = False
        Me.BCheckEditNevyhovuje.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNevyhovuje, "BCheckEditNevyhovuje")
        Me.BCheckEditNevyhovuje.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNevyhovuje.Name = "BCheckEditNevyhovuje"
        Me.BCheckEditNevyhovuje.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNevyhovuje.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNevyhovuje.Properties.Caption = resources.GetString("BCheckEditNevyhovuje.Properties.Caption")
        Me.BCheckEditNevyhovuje.Properties.ReadOnly = True
        Me.BCheckEditNevyhovuje.StyleController = Me.BLayoutControl1
        '
        'BCheckEditpresZadaneRucne
        '
        Me.BCheckEditpresZadaneRucne.EnterIndex = 0
        Me.BCheckEditpresZadaneRucne.EnterMoveNextControl = True
        Me.BCheckEditpresZadaneRucne.EnterStop = False
        Me.BCheckEditpresZadaneRucne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditpresZadaneRucne, "BCheckEditpresZadaneRucne")
        Me.BCheckEditpresZadaneRucne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditpresZadaneRucne.Name = "BCheckEditpresZadaneRucne"
        Me.BCheckEditpresZadaneRucne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditpresZadaneRucne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditpresZadaneRucne.Properties.Caption = resources.GetString("BCheckEditpresZadaneRucne.Properties.Caption")
        Me.BCheckEditpresZadaneRucne.Properties.ReadOnly = True
        Me.BCheckEditpresZadaneRucne.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoMena
        '
        Me.BLookUpEditXnoMena.DajLenPrezeranie = False
        Me.BLookUpEditXnoMena.DetailMember = Nothing
        Me.BLookUpEditXnoMena.EditValueObject = Nothing
        Me.BLookUpEditXnoMena.EnterIndex = 0
        Me.BLookUpEditXnoMena.EnterMoveNextControl = True
        Me.BLookUpEditXnoMena.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoMena.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoMena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMena, "BLookUpEditXnoMena")
        Me.BLookUpEditXnoMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMena.Name = "BLookUpEditXnoMena"
        Me.BLookUpEditXnoMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMena.NoUpAndDown = True
        Me.BLookUpEditXnoMena.ParentObject = Nothing
        Me.BLookUpEditXnoMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMena.Properties.NullText = resources.GetString("BLookUpEditXnoMena.Properties.NullText")
        Me.BLookUpEditXnoMena.Properties.ReadOnly = True
        Me.BLookUpEditXnoMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMena.VypniEditTlacitka = True
        Me.BLookUpEditXnoMena.VypniGridTlacitko = False
        Me.BLookUpEditXnoMena.VypniNovy = False
        Me.BLookUpEditXnoMena.VypniTriBodkyTlacitka = False
        '
        'BCalcEditCiastka
        '
        Me.BCalcEditCiastka.EnterIndex = 0
        Me.BCalcEditCiastka.EnterMoveNextControl = True
        Me.BCalcEditCiastka.EnterStop = False
        Me.BCalcEditCiastka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCiastka, "BCalcEditCiastka")
        Me.BCalcEditCiastka.Name = "BCalcEditCiastka"
        Me.BCalcEditCiastka.NemenitDisabledColor = False
        Me.BCalcEditCiastka.NezobrazovatKalkulacku = True
        Me.BCalcEditCiastka.NezobrazovatNulu = False
        Me.BCalcEditCiastka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCiastka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCiastka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCiastka.Properties.DisplayFormat.FormatString = "#0.000000"
        Me.BCalcEditCiastka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditCiastka.Properties.EditFormat.FormatString = "#0.000000"
        Me.BCalcEditCiastka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditCiastka.Properties.Mask.EditMask = resources.GetString("BCalcEditCiastka.Properties.Mask.EditMask")
        Me.BCalcEditCiastka.StyleController = Me.BLayoutControl1
        Me.BCalcEditCiastka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditVariatSym
        '
        Me.BTextEditVariatSym.EnterIndex = 0
        Me.BTextEditVariatSym.EnterMoveNextControl = True
        Me.BTextEditVariatSym.EnterStop = False
        Me.BTextEditVariatSym.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVariatSym, "BTextEditVariatSym")
        Me.BTextEditVariatSym.Name = "BTextEditVariatSym"
        Me.BTextEditVariatSym.NoUpAndDown = True
        Me.BTextEditVariatSym.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVariatSym.Properties.Mask.EditMask = resources.GetString("BTextEditVariatSym.Properties.Mask.EditMask")
        Me.BTextEditVariatSym.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVariatSym.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVariatSym.ReadOnlyKeepNormalColors = True
        Me.BTextEditVariatSym.StyleController = Me.BLayoutControl1
        '
        'BTextEditKonstSym
        '
        Me.BTextEditKonstSym.EnterIndex = 0
        Me.BTextEditKonstSym.EnterMoveNextControl = True
        Me.BTextEditKonstSym.EnterStop = False
        Me.BTextEditKonstSym.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKonstSym, "BTextEditKonstSym")
        Me.BTextEditKonstSym.Name = "BTextEditKonstSym"
        Me.BTextEditKonstSym.NoUpAndDown = True
        Me.BTextEditKonstSym.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKonstSym.Properties.Mask.EditMask = resources.GetString("BTextEditKonstSym.Properties.Mask.EditMask")
        Me.BTextEditKonstSym.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditKonstSym.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditKonstSym.Properties.MaxLength = 10
        Me.BTextEditKonstSym.ReadOnlyKeepNormalColors = True
        Me.BTextEditKonstSym.StyleController = Me.BLayoutControl1
        '
        'BTextEditSpecSym
        '
        Me.BTextEditSpecSym.EnterIndex = 0
        Me.BTextEditSpecSym.EnterMoveNextControl = True
        Me.BTextEditSpecSym.EnterStop = False
        Me.BTextEditSpecSym.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSpecSym, "BTextEditSpecSym")
        Me.BTextEditSpecSym.Name = "BTextEditSpecSym"
        Me.BTextEditSpecSym.NoUpAndDown = True
        Me.BTextEditSpecSym.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSpecSym.Properties.Mask.EditMask = resources.GetString("BTextEditSpecSym.Properties.Mask.EditMask")
        Me.BTextEditSpecSym.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditSpecSym.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditSpecSym.ReadOnlyKeepNormalColors = True
        Me.BTextEditSpecSym.StyleController = Me.BLayoutControl1
        '
        'BTextEditUcel
        '
        Me.BTextEditUcel.EnterIndex = 0
        Me.BTextEditUcel.EnterMoveNextControl = True
        Me.BTextEditUcel.EnterStop = False
        Me.BTextEditUcel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUcel, "BTextEditUcel")
        Me.BTextEditUcel.Name = "BTextEditUcel"
        Me.BTextEditUcel.NoUpAndDown = True
        Me.BTextEditUcel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUcel.ReadOnlyKeepNormalColors = True
        Me.BTextEditUcel.StyleController = Me.BLayoutControl1
        '
        'BTextEditBanUstav
        '
        Me.BTextEditBanUstav.EnterIndex = 0
        Me.BTextEditBanUstav.EnterMoveNextControl = True
        Me.BTextEditBanUstav.EnterStop = False
        Me.BTextEditBanUstav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditBanUstav, "BTextEditBanUstav")
        Me.BTextEditBanUstav.Name = "BTextEditBanUstav"
        Me.BTextEditBanUstav.NoUpAndDown = True
        Me.BTextEditBanUstav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditBanUstav.Properties.ReadOnly = True
        Me.BTextEditBanUstav.ReadOnlyKeepNormalColors = True
        Me.BTextEditBanUstav.StyleController = Me.BLayoutControl1
        Me.BTextEditBanUstav.TabStop = False
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
        Me.BDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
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
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditpresZadaneRucne
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 184)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(98, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 184)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(47, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditNevyhovuje
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 184)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(313, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditPopisChyby
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 184)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(690, 30)
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(57, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditBanUstav
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(356, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(328, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem8, Me.LayoutControlItem4, Me.LayoutControlItem7, Me.LayoutControlItem2, Me.LayoutControlItem12, Me.EmptySpaceItem2, Me.LayoutControlItem5, Me.EmptySpaceItem3, Me.LayoutControlItem6, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.EmptySpaceItem8, Me.LayoutControlItemOrga, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(523, 297)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditCiastka
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(251, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXnoMena
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(261, 72)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(109, 24)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(26, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditVariatSym
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(251, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditUcel
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(503, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXpcBankUcet
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(503, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(503, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(251, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(96, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(251, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(252, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditSpecSym
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(251, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(96, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(370, 72)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(133, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditKonstSym
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(251, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(96, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(251, 96)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(252, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(251, 120)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(252, 24)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(251, 144)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(252, 24)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(251, 72)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemOrga
        '
        Me.LayoutControlItemOrga.Control = Me.BTextEdit1
        Me.LayoutControlItemOrga.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemOrga.Name = "LayoutControlItemOrga"
        Me.LayoutControlItemOrga.Size = New System.Drawing.Size(503, 24)
        resources.ApplyResources(Me.LayoutControlItemOrga, "LayoutControlItemOrga")
        Me.LayoutControlItemOrga.TextSize = New System.Drawing.Size(96, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 216)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(503, 61)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPrikazPol
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPrikazPol"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisChyby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNevyhovuje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditpresZadaneRucne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCiastka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVariatSym.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKonstSym.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpecSym.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUcel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBanUstav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcBankUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXpcBankUcet As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditBanUstav As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditUcel As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKonstSym As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditSpecSym As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditVariatSym As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditCiastka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditXnoMena As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BCheckEditpresZadaneRucne As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNevyhovuje As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopisChyby As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemOrga As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class

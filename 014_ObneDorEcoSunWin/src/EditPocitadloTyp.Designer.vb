<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPocitadloTyp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPocitadloTyp))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditExcel = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditFakturovat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditLinqKarta = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTextNaFa = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditExcelMinus = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCenaNakup = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemKarta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemFakturovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemNazov1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCenaNakup = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayExcelStlpecPlus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayExcelStlpecMinus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditExcel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFakturovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTextNaFa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditExcelMinus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaNakup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFakturovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCenaNakup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayExcelStlpecPlus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayExcelStlpecMinus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditExcel)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFakturovat)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqKarta)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTextNaFa)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditExcelMinus)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaNakup)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(699, 31, 510, 580))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditExcel
        '
        Me.BTextEditExcel.EnterIndex = 0
        Me.BTextEditExcel.EnterStop = False
        Me.BTextEditExcel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditExcel, "BTextEditExcel")
        Me.BTextEditExcel.MenuManager = Me.BarManagerEdit
        Me.BTextEditExcel.Name = "BTextEditExcel"
        Me.BTextEditExcel.NoUpAndDown = True
        Me.BTextEditExcel.ReadOnlyKeepNormalColors = True
        Me.BTextEditExcel.StyleController = Me.BLayoutControl1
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
        Me.BSearchLookUpEditLinqKarta.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqKarta.Name = "BSearchLookUpEditLinqKarta"
        Me.BSearchLookUpEditLinqKarta.NoUpAndDown = True
        Me.BSearchLookUpEditLinqKarta.OknoZVonka = False
        Me.BSearchLookUpEditLinqKarta.ParentObject = Nothing
        Me.BSearchLookUpEditLinqKarta.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqKarta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqKarta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqKarta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqKarta.Properties.NullText = resources.GetString("BSearchLookUpEditLinqKarta.Properties.NullText")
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
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditTextNaFa
        '
        Me.BTextEditTextNaFa.EnterIndex = 0
        Me.BTextEditTextNaFa.EnterStop = False
        Me.BTextEditTextNaFa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTextNaFa, "BTextEditTextNaFa")
        Me.BTextEditTextNaFa.Name = "BTextEditTextNaFa"
        Me.BTextEditTextNaFa.NoUpAndDown = True
        Me.BTextEditTextNaFa.ReadOnlyKeepNormalColors = True
        Me.BTextEditTextNaFa.StyleController = Me.BLayoutControl1
        '
        'BTextEditExcelMinus
        '
        Me.BTextEditExcelMinus.EnterIndex = 0
        Me.BTextEditExcelMinus.EnterStop = False
        Me.BTextEditExcelMinus.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditExcelMinus, "BTextEditExcelMinus")
        Me.BTextEditExcelMinus.Name = "BTextEditExcelMinus"
        Me.BTextEditExcelMinus.NoUpAndDown = True
        Me.BTextEditExcelMinus.ReadOnlyKeepNormalColors = True
        Me.BTextEditExcelMinus.StyleController = Me.BLayoutControl1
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
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemNazov, Me.EmptySpaceItem2, Me.BLayoutControlItemKarta, Me.EmptySpaceItem3, Me.BLayoutControlItemFakturovat, Me.EmptySpaceItem5, Me.BLayoutControlItemNazov1, Me.BLayoutControlItemCenaNakup, Me.EmptySpaceItem7, Me.BLayoutControlItemCena, Me.LayExcelStlpecPlus, Me.LayExcelStlpecMinus, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(468, 210)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(448, 24)
        resources.ApplyResources(Me.BLayoutControlItemNazov, "BLayoutControlItemNazov")
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(290, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(158, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemKarta
        '
        Me.BLayoutControlItemKarta.Control = Me.BSearchLookUpEditLinqKarta
        Me.BLayoutControlItemKarta.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItemKarta.Name = "BLayoutControlItemKarta"
        Me.BLayoutControlItemKarta.Size = New System.Drawing.Size(448, 24)
        resources.ApplyResources(Me.BLayoutControlItemKarta, "BLayoutControlItemKarta")
        Me.BLayoutControlItemKarta.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(284, 130)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(164, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemFakturovat
        '
        Me.BLayoutControlItemFakturovat.Control = Me.BCheckEditFakturovat
        Me.BLayoutControlItemFakturovat.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlItemFakturovat.Name = "BLayoutControlItemFakturovat"
        Me.BLayoutControlItemFakturovat.Size = New System.Drawing.Size(448, 24)
        Me.BLayoutControlItemFakturovat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemFakturovat.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(448, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemNazov1
        '
        Me.BLayoutControlItemNazov1.Control = Me.BTextEditTextNaFa
        resources.ApplyResources(Me.BLayoutControlItemNazov1, "BLayoutControlItemNazov1")
        Me.BLayoutControlItemNazov1.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItemNazov1.Name = "BLayoutControlItemNazov1"
        Me.BLayoutControlItemNazov1.Size = New System.Drawing.Size(448, 24)
        Me.BLayoutControlItemNazov1.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItemCenaNakup
        '
        Me.BLayoutControlItemCenaNakup.Control = Me.BCalcEditCenaNakup
        resources.ApplyResources(Me.BLayoutControlItemCenaNakup, "BLayoutControlItemCenaNakup")
        Me.BLayoutControlItemCenaNakup.Location = New System.Drawing.Point(142, 130)
        Me.BLayoutControlItemCenaNakup.Name = "BLayoutControlItemCenaNakup"
        Me.BLayoutControlItemCenaNakup.Size = New System.Drawing.Size(142, 24)
        Me.BLayoutControlItemCenaNakup.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 154)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(448, 36)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemCena
        '
        Me.BLayoutControlItemCena.Control = Me.BCalcEditCena
        Me.BLayoutControlItemCena.Location = New System.Drawing.Point(0, 130)
        Me.BLayoutControlItemCena.Name = "BLayoutControlItemCena"
        Me.BLayoutControlItemCena.Size = New System.Drawing.Size(142, 24)
        resources.ApplyResources(Me.BLayoutControlItemCena, "BLayoutControlItemCena")
        Me.BLayoutControlItemCena.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayExcelStlpecPlus
        '
        Me.LayExcelStlpecPlus.Control = Me.BTextEditExcel
        resources.ApplyResources(Me.LayExcelStlpecPlus, "LayExcelStlpecPlus")
        Me.LayExcelStlpecPlus.Location = New System.Drawing.Point(0, 24)
        Me.LayExcelStlpecPlus.Name = "LayExcelStlpecPlus"
        Me.LayExcelStlpecPlus.Size = New System.Drawing.Size(147, 24)
        Me.LayExcelStlpecPlus.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayExcelStlpecMinus
        '
        Me.LayExcelStlpecMinus.Control = Me.BTextEditExcelMinus
        resources.ApplyResources(Me.LayExcelStlpecMinus, "LayExcelStlpecMinus")
        Me.LayExcelStlpecMinus.Location = New System.Drawing.Point(157, 24)
        Me.LayExcelStlpecMinus.Name = "LayExcelStlpecMinus"
        Me.LayExcelStlpecMinus.Size = New System.Drawing.Size(133, 24)
        Me.LayExcelStlpecMinus.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayExcelStlpecMinus.TextSize = New System.Drawing.Size(68, 20)
        Me.LayExcelStlpecMinus.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(147, 24)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPocitadloTyp
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPocitadloTyp"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditExcel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFakturovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTextNaFa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditExcelMinus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaNakup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFakturovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCenaNakup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayExcelStlpecPlus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayExcelStlpecMinus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BSearchLookUpEditLinqKarta As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BCheckEditFakturovat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditExcel As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayExcelStlpecPlus As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemKarta As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemFakturovat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditTextNaFa As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditExcelMinus As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayExcelStlpecMinus As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCenaNakup As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemCenaNakup As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
End Class

Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditZmluvaPolozka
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZmluvaPolozka))
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.ImageComboBoxEditPriorita = New ObneDor.Fw.Win.bEnumGridLookUpEdit()
        Me.BLookUpKat1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditFakturovat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BGridLookUpEditXnoZariadenie = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqKarta = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditTextNaFA = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCenaNakup = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCena1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemZariadenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemFakturovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKarta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemNazov1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BMRUEditExNazov = New ObneDor.Fw.Win.bMRUEditEx()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFakturovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTextNaFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaNakup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZariadenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFakturovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMRUEditExNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BMRUEditExNazov)
        Me.BLayoutControl1.Controls.Add(Me.ImageComboBoxEditPriorita)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFakturovat)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqKarta)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTextNaFA)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaNakup)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7, Me.BLayoutControlItemCena1})
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(699, 31, 510, 580))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'ImageComboBoxEditPriorita
        '
        resources.ApplyResources(Me.ImageComboBoxEditPriorita, "ImageComboBoxEditPriorita")
        Me.ImageComboBoxEditPriorita.EnterMoveNextControl = True
        Me.ImageComboBoxEditPriorita.MenuManager = Me.BarManagerEdit
        Me.ImageComboBoxEditPriorita.Name = "ImageComboBoxEditPriorita"
        Me.ImageComboBoxEditPriorita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ImageComboBoxEditPriorita.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ImageComboBoxEditPriorita.Properties.NullText = resources.GetString("ImageComboBoxEditPriorita.Properties.NullText")
        Me.ImageComboBoxEditPriorita.StyleController = Me.BLayoutControl1
        '
        'BLookUpKat1
        '
        Me.BLookUpKat1.DajLenPrezeranie = False
        Me.BLookUpKat1.EditValueObject = Nothing
        Me.BLookUpKat1.EnterIndex = 0
        Me.BLookUpKat1.EnterMoveNextControl = True
        Me.BLookUpKat1.EnterStop = False
        Me.BLookUpKat1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKat1, "BLookUpKat1")
        Me.BLookUpKat1.MenuManager = Me.BarManagerEdit
        Me.BLookUpKat1.Name = "BLookUpKat1"
        Me.BLookUpKat1.NoCriteriaAutoHodnota = False
        Me.BLookUpKat1.NoUpAndDown = True
        Me.BLookUpKat1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKat1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKat1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKat1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKat1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKat1.Properties.NullText = resources.GetString("BLookUpKat1.Properties.NullText")
        Me.BLookUpKat1.StyleController = Me.BLayoutControl1
        Me.BLookUpKat1.VypniTriBodkyTlacitka = False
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
        'BGridLookUpEditXnoZariadenie
        '
        Me.BGridLookUpEditXnoZariadenie.DetailMember = Nothing
        Me.BGridLookUpEditXnoZariadenie.EditValueObject = Nothing
        Me.BGridLookUpEditXnoZariadenie.EnterIndex = 0
        Me.BGridLookUpEditXnoZariadenie.EnterStop = False
        Me.BGridLookUpEditXnoZariadenie.Funkcie = Nothing
        Me.BGridLookUpEditXnoZariadenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoZariadenie, "BGridLookUpEditXnoZariadenie")
        Me.BGridLookUpEditXnoZariadenie.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoZariadenie.Name = "BGridLookUpEditXnoZariadenie"
        Me.BGridLookUpEditXnoZariadenie.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoZariadenie.NoUpAndDown = False
        Me.BGridLookUpEditXnoZariadenie.ParentObject = Nothing
        Me.BGridLookUpEditXnoZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoZariadenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoZariadenie.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoZariadenie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoZariadenie.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoZariadenie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoZariadenie.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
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
        'BTextEditTextNaFA
        '
        Me.BTextEditTextNaFA.EnterIndex = 0
        Me.BTextEditTextNaFA.EnterStop = False
        Me.BTextEditTextNaFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTextNaFA, "BTextEditTextNaFA")
        Me.BTextEditTextNaFA.Name = "BTextEditTextNaFA"
        Me.BTextEditTextNaFA.NoUpAndDown = True
        Me.BTextEditTextNaFA.Properties.NullValuePrompt = resources.GetString("BTextEditTextNaFA.Properties.NullValuePrompt")
        Me.BTextEditTextNaFA.ReadOnlyKeepNormalColors = True
        Me.BTextEditTextNaFA.StyleController = Me.BLayoutControl1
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
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpKat1
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(457, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ImageComboBoxEditPriorita
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(457, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(63, 13)
        '
        'BLayoutControlItemCena1
        '
        Me.BLayoutControlItemCena1.Control = Me.BCalcEditCenaNakup
        resources.ApplyResources(Me.BLayoutControlItemCena1, "BLayoutControlItemCena1")
        Me.BLayoutControlItemCena1.Location = New System.Drawing.Point(0, 124)
        Me.BLayoutControlItemCena1.Name = "BLayoutControlItemCena1"
        Me.BLayoutControlItemCena1.Size = New System.Drawing.Size(504, 24)
        Me.BLayoutControlItemCena1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemCena1.TextSize = New System.Drawing.Size(61, 13)
        Me.BLayoutControlItemCena1.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.BLayoutControlItemZariadenie, Me.BLayoutControlItemFakturovat, Me.BLayoutControlItemCena, Me.BLayoutControlItemKarta, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.BLayoutControlItemNazov1, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(524, 168)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(187, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemZariadenie
        '
        Me.BLayoutControlItemZariadenie.Control = Me.BGridLookUpEditXnoZariadenie
        Me.BLayoutControlItemZariadenie.Location = New System.Drawing.Point(197, 0)
        Me.BLayoutControlItemZariadenie.Name = "BLayoutControlItemZariadenie"
        Me.BLayoutControlItemZariadenie.Size = New System.Drawing.Size(307, 24)
        resources.ApplyResources(Me.BLayoutControlItemZariadenie, "BLayoutControlItemZariadenie")
        Me.BLayoutControlItemZariadenie.TextSize = New System.Drawing.Size(53, 13)
        '
        'BLayoutControlItemFakturovat
        '
        Me.BLayoutControlItemFakturovat.Control = Me.BCheckEditFakturovat
        Me.BLayoutControlItemFakturovat.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItemFakturovat.Name = "BLayoutControlItemFakturovat"
        Me.BLayoutControlItemFakturovat.Size = New System.Drawing.Size(504, 24)
        Me.BLayoutControlItemFakturovat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemFakturovat.TextVisible = False
        '
        'BLayoutControlItemCena
        '
        Me.BLayoutControlItemCena.Control = Me.BCalcEditCena
        Me.BLayoutControlItemCena.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlItemCena.Name = "BLayoutControlItemCena"
        Me.BLayoutControlItemCena.Size = New System.Drawing.Size(147, 24)
        resources.ApplyResources(Me.BLayoutControlItemCena, "BLayoutControlItemCena")
        Me.BLayoutControlItemCena.TextSize = New System.Drawing.Size(53, 13)
        '
        'BLayoutControlItemKarta
        '
        Me.BLayoutControlItemKarta.Control = Me.BSearchLookUpEditLinqKarta
        Me.BLayoutControlItemKarta.Location = New System.Drawing.Point(157, 58)
        Me.BLayoutControlItemKarta.Name = "BLayoutControlItemKarta"
        Me.BLayoutControlItemKarta.Size = New System.Drawing.Size(347, 24)
        resources.ApplyResources(Me.BLayoutControlItemKarta, "BLayoutControlItemKarta")
        Me.BLayoutControlItemKarta.TextSize = New System.Drawing.Size(53, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(147, 58)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(504, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 106)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(504, 42)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemNazov1
        '
        Me.BLayoutControlItemNazov1.Control = Me.BTextEditTextNaFA
        resources.ApplyResources(Me.BLayoutControlItemNazov1, "BLayoutControlItemNazov1")
        Me.BLayoutControlItemNazov1.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItemNazov1.Name = "BLayoutControlItemNazov1"
        Me.BLayoutControlItemNazov1.Size = New System.Drawing.Size(504, 24)
        Me.BLayoutControlItemNazov1.TextSize = New System.Drawing.Size(53, 13)
        '
        'BMRUEditExNazov
        '
        Me.BMRUEditExNazov.EnterIndex = 0
        Me.BMRUEditExNazov.EnterStop = False
        Me.BMRUEditExNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BMRUEditExNazov, "BMRUEditExNazov")
        Me.BMRUEditExNazov.MenuManager = Me.BarManagerEdit
        Me.BMRUEditExNazov.Name = "BMRUEditExNazov"
        Me.BMRUEditExNazov.NoUpAndDown = True
        Me.BMRUEditExNazov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BMRUEditEx1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BMRUEditEx1.Properties.Buttons1"), CType(resources.GetObject("BMRUEditEx1.Properties.Buttons2"), Integer), CType(resources.GetObject("BMRUEditEx1.Properties.Buttons3"), Boolean), CType(resources.GetObject("BMRUEditEx1.Properties.Buttons4"), Boolean), CType(resources.GetObject("BMRUEditEx1.Properties.Buttons5"), Boolean), EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject15, SerializableAppearanceObject16, SerializableAppearanceObject17, SerializableAppearanceObject18, resources.GetString("BMRUEditEx1.Properties.Buttons6"), resources.GetObject("BMRUEditEx1.Properties.Buttons7"), CType(resources.GetObject("BMRUEditEx1.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BMRUEditEx1.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BMRUEditExNazov.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BMRUEditExNazov
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(187, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(53, 13)
        '
        'EditZmluvaPolozka
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditZmluvaPolozka"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFakturovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTextNaFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaNakup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZariadenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFakturovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMRUEditExNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLookUpKat1 As bLookUpEditXpc
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents ImageComboBoxEditPriorita As bEnumGridLookUpEdit
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BCalcEditCena As bCalcEdit
    Friend WithEvents BSearchLookUpEditLinqKarta As bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BCheckEditFakturovat As bCheckEdit
    Friend WithEvents BGridLookUpEditXnoZariadenie As bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditTextNaFA As bTextEdit
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemZariadenie As bLayoutControlItem
    Friend WithEvents BLayoutControlItemFakturovat As bLayoutControlItem
    Friend WithEvents BLayoutControlItemCena As bLayoutControlItem
    Friend WithEvents BLayoutControlItemKarta As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemNazov1 As bLayoutControlItem
    Friend WithEvents BCalcEditCenaNakup As bCalcEdit
    Friend WithEvents BLayoutControlItemCena1 As bLayoutControlItem
    Friend WithEvents BMRUEditExNazov As bMRUEditEx
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class

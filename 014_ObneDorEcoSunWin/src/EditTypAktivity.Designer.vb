Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditTypAktivity
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTypAktivity))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BMemoEditRozsPopis = New ObneDor.Fw.Win.bMemoEdit()
        Me.BColorPickEditFarba = New ObneDor.Fw.Win.bColorPickEdit()
        Me.BLabelControlMes = New ObneDor.Fw.Win.bLabelControl()
        Me.BCalcEditInterval = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditPouzitDatumZadania = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditNaslAkt = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.AddImage = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit1 = New ObneDor.Fw.Win.bPictureEdit()
        Me.BGridLookUpEditZariadenie = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXpcProdukt = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemIA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZariadenie = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layKategoriaZariadenia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BTextEditFilterProtokol = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditProtokol = New ObneDor.Fw.Win.bCheckEdit()
        Me.Protokol = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BMemoEditRozsPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BColorPickEditFarba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditInterval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPouzitDatumZadania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditNaslAkt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcProdukt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemIA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZariadenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKategoriaZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditFilterProtokol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditProtokol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Protokol, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditProtokol)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditFilterProtokol)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditRozsPopis)
        Me.BLayoutControl1.Controls.Add(Me.BColorPickEditFarba)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlMes)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditInterval)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPouzitDatumZadania)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditNaslAkt)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.AddImage)
        Me.BLayoutControl1.Controls.Add(Me.PictureEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcProdukt)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3, Me.Protokol})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(668, 76, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BMemoEditRozsPopis
        '
        resources.ApplyResources(Me.BMemoEditRozsPopis, "BMemoEditRozsPopis")
        Me.BMemoEditRozsPopis.MenuManager = Me.BarManagerEdit
        Me.BMemoEditRozsPopis.Name = "BMemoEditRozsPopis"
        Me.BMemoEditRozsPopis.NoUpAndDown = False
        Me.BMemoEditRozsPopis.StyleController = Me.BLayoutControl1
        '
        'BColorPickEditFarba
        '
        resources.ApplyResources(Me.BColorPickEditFarba, "BColorPickEditFarba")
        Me.BColorPickEditFarba.MenuManager = Me.BarManagerEdit
        Me.BColorPickEditFarba.Name = "BColorPickEditFarba"
        Me.BColorPickEditFarba.Properties.AutomaticColor = System.Drawing.Color.Black
        Me.BColorPickEditFarba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BColorPickEditFarba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BColorPickEditFarba.StyleController = Me.BLayoutControl1
        '
        'BLabelControlMes
        '
        Me.BLabelControlMes.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControlMes, "BLabelControlMes")
        Me.BLabelControlMes.Name = "BLabelControlMes"
        Me.BLabelControlMes.StyleController = Me.BLayoutControl1
        '
        'BCalcEditInterval
        '
        Me.BCalcEditInterval.EnterIndex = 0
        Me.BCalcEditInterval.EnterStop = False
        Me.BCalcEditInterval.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditInterval, "BCalcEditInterval")
        Me.BCalcEditInterval.MenuManager = Me.BarManagerEdit
        Me.BCalcEditInterval.Name = "BCalcEditInterval"
        Me.BCalcEditInterval.NemenitDisabledColor = False
        Me.BCalcEditInterval.NezobrazovatKalkulacku = True
        Me.BCalcEditInterval.NezobrazovatNulu = False
        Me.BCalcEditInterval.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditInterval.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditInterval.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditInterval.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditInterval.Properties.Mask.EditMask = resources.GetString("BCalcEditInterval.Properties.Mask.EditMask")
        Me.BCalcEditInterval.Properties.Mask.MaskType = CType(resources.GetObject("BCalcEditInterval.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BCalcEditInterval.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BCalcEditInterval.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BCalcEditInterval.Properties.NullText = resources.GetString("BCalcEditInterval.Properties.NullText")
        Me.BCalcEditInterval.Properties.Precision = 0
        Me.BCalcEditInterval.StyleController = Me.BLayoutControl1
        Me.BCalcEditInterval.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditPouzitDatumZadania
        '
        Me.BCheckEditPouzitDatumZadania.EnterIndex = 0
        Me.BCheckEditPouzitDatumZadania.EnterMoveNextControl = True
        Me.BCheckEditPouzitDatumZadania.EnterStop = False
        Me.BCheckEditPouzitDatumZadania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPouzitDatumZadania, "BCheckEditPouzitDatumZadania")
        Me.BCheckEditPouzitDatumZadania.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPouzitDatumZadania.Name = "BCheckEditPouzitDatumZadania"
        Me.BCheckEditPouzitDatumZadania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPouzitDatumZadania.Properties.Caption = resources.GetString("BCheckEditPouzitDatumZadania.Properties.Caption")
        Me.BCheckEditPouzitDatumZadania.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditNaslAkt
        '
        Me.BLookUpEditNaslAkt.DajLenPrezeranie = False
        Me.BLookUpEditNaslAkt.EditValueObject = Nothing
        Me.BLookUpEditNaslAkt.EnterIndex = 0
        Me.BLookUpEditNaslAkt.EnterMoveNextControl = True
        Me.BLookUpEditNaslAkt.EnterStop = False
        Me.BLookUpEditNaslAkt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditNaslAkt, "BLookUpEditNaslAkt")
        Me.BLookUpEditNaslAkt.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditNaslAkt.Name = "BLookUpEditNaslAkt"
        Me.BLookUpEditNaslAkt.NoCriteriaAutoHodnota = False
        Me.BLookUpEditNaslAkt.NoUpAndDown = True
        Me.BLookUpEditNaslAkt.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditNaslAkt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditNaslAkt.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditNaslAkt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNaslAkt.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditNaslAkt.Properties.NullText = resources.GetString("BLookUpEditNaslAkt.Properties.NullText")
        Me.BLookUpEditNaslAkt.StyleController = Me.BLayoutControl1
        Me.BLookUpEditNaslAkt.VypniTriBodkyTlacitka = False
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'AddImage
        '
        resources.ApplyResources(Me.AddImage, "AddImage")
        Me.AddImage.Name = "AddImage"
        Me.AddImage.StyleController = Me.BLayoutControl1
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PictureEdit1, "PictureEdit1")
        Me.PictureEdit1.MenuManager = Me.BarManagerEdit
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.NullText = resources.GetString("PictureEdit1.Properties.NullText")
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditZariadenie
        '
        Me.BGridLookUpEditZariadenie.CriteriaIgnorovat = False
        Me.BGridLookUpEditZariadenie.DajLenPrezeranie = False
        Me.BGridLookUpEditZariadenie.DetailMember = Nothing
        Me.BGridLookUpEditZariadenie.EditValueObject = Nothing
        Me.BGridLookUpEditZariadenie.EnterIndex = 0
        Me.BGridLookUpEditZariadenie.EnterMoveNextControl = True
        Me.BGridLookUpEditZariadenie.EnterStop = False
        Me.BGridLookUpEditZariadenie.Funkcie = Nothing
        Me.BGridLookUpEditZariadenie.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditZariadenie.LinqIFSource = Nothing
        resources.ApplyResources(Me.BGridLookUpEditZariadenie, "BGridLookUpEditZariadenie")
        Me.BGridLookUpEditZariadenie.Name = "BGridLookUpEditZariadenie"
        Me.BGridLookUpEditZariadenie.NoUpAndDown = True
        Me.BGridLookUpEditZariadenie.OknoZVonka = False
        Me.BGridLookUpEditZariadenie.ParentObject = Nothing
        Me.BGridLookUpEditZariadenie.Properties.AllowMouseWheel = False
        Me.BGridLookUpEditZariadenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditZariadenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditZariadenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BGridLookUpEditZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditZariadenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditZariadenie.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BGridLookUpEditZariadenie.Properties.Buttons2"), CType(resources.GetObject("BGridLookUpEditZariadenie.Properties.Buttons3"), Integer), CType(resources.GetObject("BGridLookUpEditZariadenie.Properties.Buttons4"), Boolean), CType(resources.GetObject("BGridLookUpEditZariadenie.Properties.Buttons5"), Boolean), CType(resources.GetObject("BGridLookUpEditZariadenie.Properties.Buttons6"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, resources.GetString("BGridLookUpEditZariadenie.Properties.Buttons7"), CType(resources.GetObject("BGridLookUpEditZariadenie.Properties.Buttons8"), Object), CType(resources.GetObject("BGridLookUpEditZariadenie.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BGridLookUpEditZariadenie.Properties.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.BGridLookUpEditZariadenie.Properties.NullText = resources.GetString("BGridLookUpEditZariadenie.Properties.NullText")
        Me.BGridLookUpEditZariadenie.Properties.PopupView = Me.GridView3
        Me.BGridLookUpEditZariadenie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditZariadenie.View = Nothing
        Me.BGridLookUpEditZariadenie.VypniEditTlacitka = False
        Me.BGridLookUpEditZariadenie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditZariadenie.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXpcProdukt
        '
        Me.BLookUpEditXpcProdukt.DajLenPrezeranie = False
        Me.BLookUpEditXpcProdukt.EditValueObject = Nothing
        Me.BLookUpEditXpcProdukt.EnterIndex = 0
        Me.BLookUpEditXpcProdukt.EnterMoveNextControl = True
        Me.BLookUpEditXpcProdukt.EnterStop = False
        Me.BLookUpEditXpcProdukt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcProdukt, "BLookUpEditXpcProdukt")
        Me.BLookUpEditXpcProdukt.Name = "BLookUpEditXpcProdukt"
        Me.BLookUpEditXpcProdukt.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcProdukt.NoUpAndDown = True
        Me.BLookUpEditXpcProdukt.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcProdukt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcProdukt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcProdukt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcProdukt.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcProdukt.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXpcProdukt.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditXpcProdukt.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditXpcProdukt.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditXpcProdukt.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditXpcProdukt.Properties.Buttons6"), Boolean), EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BLookUpEditXpcProdukt.Properties.Buttons7"), CType(resources.GetObject("BLookUpEditXpcProdukt.Properties.Buttons8"), Object), CType(resources.GetObject("BLookUpEditXpcProdukt.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXpcProdukt.Properties.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.BLookUpEditXpcProdukt.Properties.NullText = resources.GetString("BLookUpEditXpcProdukt.Properties.NullText")
        Me.BLookUpEditXpcProdukt.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcProdukt.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItemIA, Me.LayoutControlItem7, Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItem2, Me.layZariadenie, Me.layKategoriaZariadenia})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(446, 219)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(291, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.AddImage
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(321, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PictureEdit1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(291, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(30, 32)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(30, 32)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(30, 32)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(426, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditNaslAkt
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 79)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(264, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditPouzitDatumZadania
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 127)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(426, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItemIA
        '
        Me.LayoutControlItemIA.Control = Me.BCalcEditInterval
        Me.LayoutControlItemIA.Location = New System.Drawing.Point(0, 103)
        Me.LayoutControlItemIA.Name = "LayoutControlItemIA"
        Me.LayoutControlItemIA.Size = New System.Drawing.Size(188, 24)
        resources.ApplyResources(Me.LayoutControlItemIA, "LayoutControlItemIA")
        Me.LayoutControlItemIA.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLabelControlMes
        Me.LayoutControlItem7.Location = New System.Drawing.Point(188, 103)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(76, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BColorPickEditFarba
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(279, 103)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(147, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(83, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(264, 79)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(162, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(264, 103)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(15, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BMemoEditRozsPopis
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 56)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(426, 23)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(76, 13)
        '
        'layZariadenie
        '
        Me.layZariadenie.Control = Me.BGridLookUpEditZariadenie
        resources.ApplyResources(Me.layZariadenie, "layZariadenie")
        Me.layZariadenie.Location = New System.Drawing.Point(0, 175)
        Me.layZariadenie.Name = "layZariadenie"
        Me.layZariadenie.Size = New System.Drawing.Size(426, 24)
        Me.layZariadenie.TextSize = New System.Drawing.Size(76, 13)
        '
        'layKategoriaZariadenia
        '
        Me.layKategoriaZariadenia.Control = Me.BLookUpEditXpcProdukt
        resources.ApplyResources(Me.layKategoriaZariadenia, "layKategoriaZariadenia")
        Me.layKategoriaZariadenia.Location = New System.Drawing.Point(0, 151)
        Me.layKategoriaZariadenia.Name = "layKategoriaZariadenia"
        Me.layKategoriaZariadenia.Size = New System.Drawing.Size(426, 24)
        Me.layKategoriaZariadenia.TextSize = New System.Drawing.Size(76, 13)
        '
        'BTextEditFilterProtokol
        '
        Me.BTextEditFilterProtokol.EnterIndex = 0
        Me.BTextEditFilterProtokol.EnterStop = False
        Me.BTextEditFilterProtokol.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditFilterProtokol, "BTextEditFilterProtokol")
        Me.BTextEditFilterProtokol.MenuManager = Me.BarManagerEdit
        Me.BTextEditFilterProtokol.Name = "BTextEditFilterProtokol"
        Me.BTextEditFilterProtokol.NoUpAndDown = True
        Me.BTextEditFilterProtokol.ReadOnlyKeepNormalColors = True
        Me.BTextEditFilterProtokol.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditFilterProtokol
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 196)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(409, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(50, 20)
        '
        'BCheckEditProtokol
        '
        Me.BCheckEditProtokol.EnterIndex = 0
        Me.BCheckEditProtokol.EnterStop = False
        Me.BCheckEditProtokol.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditProtokol, "BCheckEditProtokol")
        Me.BCheckEditProtokol.MenuManager = Me.BarManagerEdit
        Me.BCheckEditProtokol.Name = "BCheckEditProtokol"
        Me.BCheckEditProtokol.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditProtokol.StyleController = Me.BLayoutControl1
        '
        'Protokol
        '
        Me.Protokol.Control = Me.BCheckEditProtokol
        Me.Protokol.Location = New System.Drawing.Point(0, 196)
        Me.Protokol.Name = "Protokol"
        Me.Protokol.Size = New System.Drawing.Size(409, 24)
        Me.Protokol.TextSize = New System.Drawing.Size(0, 0)
        Me.Protokol.TextVisible = False
        '
        'EditTypAktivity
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditTypAktivity"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BMemoEditRozsPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BColorPickEditFarba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditInterval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPouzitDatumZadania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditNaslAkt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcProdukt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemIA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZariadenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKategoriaZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditFilterProtokol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditProtokol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Protokol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents PictureEdit1 As bPictureEdit
    Friend WithEvents AddImage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BTextEditPopis As bTextEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BLookUpEditNaslAkt As bLookUpEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BCheckEditPouzitDatumZadania As bCheckEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BCalcEditInterval As bCalcEdit
    Friend WithEvents LayoutControlItemIA As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BLabelControlMes As bLabelControl
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BColorPickEditFarba As bColorPickEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BMemoEditRozsPopis As bMemoEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BGridLookUpEditZariadenie As bSearchLookUpEditLinq
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layZariadenie As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents BLookUpEditXpcProdukt As bLookUpEditXpc
    Friend WithEvents layKategoriaZariadenia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditProtokol As bCheckEdit
    Friend WithEvents BTextEditFilterProtokol As bTextEdit
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents Protokol As bLayoutControlItem
End Class

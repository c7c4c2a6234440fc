Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCislo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCislo))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditPosielatDodaky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditModul1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckedComboBoxEditXpcKategorie = New ObneDor.Fw.Win.bCheckedComboBoxEditXpc()
        Me.BCheckEditPosielatUpomienky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPosielatFaktury = New ObneDor.Fw.Win.bCheckEdit()
        Me.BButtonEditCislo = New ObneDor.Fw.Win.bButtonEdit()
        Me.ImageComboBoxEditPriorita = New ObneDor.Fw.Win.bEnumGridLookUpEdit()
        Me.BLookUpKat1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpOsoba = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BLookUpPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BLookUpTypCisla = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemMailDodaky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemFakturacny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUpomienkovy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemPriradenieKontaktu = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemKategorie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemModul1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditEmailObj = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemObj = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditPosielatDodaky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditModul1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditXpcKategorie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPosielatUpomienky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPosielatFaktury.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTypCisla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMailDodaky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFakturacny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUpomienkovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPriradenieKontaktu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemModul1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditEmailObj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObj, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditEmailObj)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPosielatDodaky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditModul1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditXpcKategorie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPosielatUpomienky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPosielatFaktury)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.ImageComboBoxEditPriorita)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKat1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpTypCisla)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7, Me.BLayoutControlItemMailDodaky})
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(699, 31, 510, 580)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditPosielatDodaky
        '
        Me.BCheckEditPosielatDodaky.EnterIndex = 0
        Me.BCheckEditPosielatDodaky.EnterStop = False
        Me.BCheckEditPosielatDodaky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPosielatDodaky, "BCheckEditPosielatDodaky")
        Me.BCheckEditPosielatDodaky.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPosielatDodaky.Name = "BCheckEditPosielatDodaky"
        Me.BCheckEditPosielatDodaky.Properties.Caption = resources.GetString("BCheckEditPosielatDodaky.Properties.Caption")
        Me.BCheckEditPosielatDodaky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditModul1
        '
        Me.BCheckEditModul1.EnterIndex = 0
        Me.BCheckEditModul1.EnterStop = False
        Me.BCheckEditModul1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditModul1, "BCheckEditModul1")
        Me.BCheckEditModul1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditModul1.Name = "BCheckEditModul1"
        Me.BCheckEditModul1.Properties.Caption = resources.GetString("BCheckEditModul1.Properties.Caption")
        Me.BCheckEditModul1.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditXpcKategorie
        '
        Me.BCheckedComboBoxEditXpcKategorie.DajLenPrezeranie = False
        Me.BCheckedComboBoxEditXpcKategorie.EditValueObject = Nothing
        Me.BCheckedComboBoxEditXpcKategorie.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditXpcKategorie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditXpcKategorie, "BCheckedComboBoxEditXpcKategorie")
        Me.BCheckedComboBoxEditXpcKategorie.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditXpcKategorie.Name = "BCheckedComboBoxEditXpcKategorie"
        Me.BCheckedComboBoxEditXpcKategorie.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditXpcKategorie.NoUpAndDown = False
        Me.BCheckedComboBoxEditXpcKategorie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditXpcKategorie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditXpcKategorie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditXpcKategorie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditXpcKategorie.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditXpcKategorie.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditXpcKategorie.VypniTriBodkyTlacitka = False
        '
        'BCheckEditPosielatUpomienky
        '
        Me.BCheckEditPosielatUpomienky.EnterIndex = 0
        Me.BCheckEditPosielatUpomienky.EnterStop = False
        Me.BCheckEditPosielatUpomienky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPosielatUpomienky, "BCheckEditPosielatUpomienky")
        Me.BCheckEditPosielatUpomienky.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPosielatUpomienky.Name = "BCheckEditPosielatUpomienky"
        Me.BCheckEditPosielatUpomienky.Properties.Caption = resources.GetString("BCheckEditPosielatUpomienky.Properties.Caption")
        Me.BCheckEditPosielatUpomienky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPosielatFaktury
        '
        Me.BCheckEditPosielatFaktury.EnterIndex = 0
        Me.BCheckEditPosielatFaktury.EnterStop = False
        Me.BCheckEditPosielatFaktury.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPosielatFaktury, "BCheckEditPosielatFaktury")
        Me.BCheckEditPosielatFaktury.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPosielatFaktury.Name = "BCheckEditPosielatFaktury"
        Me.BCheckEditPosielatFaktury.Properties.Caption = resources.GetString("BCheckEditPosielatFaktury.Properties.Caption")
        Me.BCheckEditPosielatFaktury.StyleController = Me.BLayoutControl1
        '
        'BButtonEditCislo
        '
        Me.BButtonEditCislo.EnterIndex = 0
        Me.BButtonEditCislo.EnterStop = False
        Me.BButtonEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditCislo, "BButtonEditCislo")
        Me.BButtonEditCislo.MenuManager = Me.BarManagerEdit
        Me.BButtonEditCislo.Name = "BButtonEditCislo"
        Me.BButtonEditCislo.NoUpAndDown = True
        resources.ApplyResources(EditorButtonImageOptions1, "EditorButtonImageOptions1")
        resources.ApplyResources(EditorButtonImageOptions2, "EditorButtonImageOptions2")
        Me.BButtonEditCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditCislo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditCislo.Properties.Buttons1"), CType(resources.GetObject("BButtonEditCislo.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditCislo.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditCislo.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditCislo.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BButtonEditCislo.Properties.Buttons6"), CType(resources.GetObject("BButtonEditCislo.Properties.Buttons7"), Object), CType(resources.GetObject("BButtonEditCislo.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditCislo.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditCislo.Properties.Buttons10"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditCislo.Properties.Buttons11"), CType(resources.GetObject("BButtonEditCislo.Properties.Buttons12"), Integer), CType(resources.GetObject("BButtonEditCislo.Properties.Buttons13"), Boolean), CType(resources.GetObject("BButtonEditCislo.Properties.Buttons14"), Boolean), CType(resources.GetObject("BButtonEditCislo.Properties.Buttons15"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BButtonEditCislo.Properties.Buttons16"), CType(resources.GetObject("BButtonEditCislo.Properties.Buttons17"), Object), CType(resources.GetObject("BButtonEditCislo.Properties.Buttons18"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditCislo.Properties.Buttons19"), DevExpress.Utils.ToolTipAnchor))})
        Me.BButtonEditCislo.StyleController = Me.BLayoutControl1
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
        'BLookUpOsoba
        '
        Me.BLookUpOsoba.DetailMember = Nothing
        Me.BLookUpOsoba.EditValueObject = Nothing
        Me.BLookUpOsoba.EnterIndex = 0
        Me.BLookUpOsoba.EnterMoveNextControl = True
        Me.BLookUpOsoba.EnterStop = False
        Me.BLookUpOsoba.Funkcie = Nothing
        Me.BLookUpOsoba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpOsoba, "BLookUpOsoba")
        Me.BLookUpOsoba.MenuManager = Me.BarManagerEdit
        Me.BLookUpOsoba.Name = "BLookUpOsoba"
        Me.BLookUpOsoba.NoCriteriaAutoHodnota = False
        Me.BLookUpOsoba.NoUpAndDown = False
        Me.BLookUpOsoba.ParentObject = Nothing
        Me.BLookUpOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpOsoba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpOsoba.Properties.NullText = resources.GetString("BLookUpOsoba.Properties.NullText")
        Me.BLookUpOsoba.StyleController = Me.BLayoutControl1
        Me.BLookUpOsoba.VypniEditTlacitka = False
        Me.BLookUpOsoba.VypniTriBodkyTlacitka = False
        Me.BLookUpOsoba.ZapniPictureButtons = False
        '
        'BLookUpPrevadzka
        '
        Me.BLookUpPrevadzka.DetailMember = Nothing
        Me.BLookUpPrevadzka.EditValueObject = Nothing
        Me.BLookUpPrevadzka.EnterIndex = 0
        Me.BLookUpPrevadzka.EnterMoveNextControl = True
        Me.BLookUpPrevadzka.EnterStop = False
        Me.BLookUpPrevadzka.Funkcie = Nothing
        Me.BLookUpPrevadzka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpPrevadzka, "BLookUpPrevadzka")
        Me.BLookUpPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BLookUpPrevadzka.Name = "BLookUpPrevadzka"
        Me.BLookUpPrevadzka.NoCriteriaAutoHodnota = False
        Me.BLookUpPrevadzka.NoUpAndDown = False
        Me.BLookUpPrevadzka.ParentObject = Nothing
        Me.BLookUpPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpPrevadzka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpPrevadzka.Properties.NullText = resources.GetString("BLookUpPrevadzka.Properties.NullText")
        Me.BLookUpPrevadzka.StyleController = Me.BLayoutControl1
        Me.BLookUpPrevadzka.VypniEditTlacitka = False
        Me.BLookUpPrevadzka.VypniTriBodkyTlacitka = False
        Me.BLookUpPrevadzka.ZapniPictureButtons = False
        '
        'BLookUpTypCisla
        '
        Me.BLookUpTypCisla.DajLenPrezeranie = False
        Me.BLookUpTypCisla.EditValueObject = Nothing
        Me.BLookUpTypCisla.EnterIndex = 0
        Me.BLookUpTypCisla.EnterMoveNextControl = True
        Me.BLookUpTypCisla.EnterStop = False
        Me.BLookUpTypCisla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpTypCisla, "BLookUpTypCisla")
        Me.BLookUpTypCisla.Name = "BLookUpTypCisla"
        Me.BLookUpTypCisla.NoCriteriaAutoHodnota = False
        Me.BLookUpTypCisla.NoUpAndDown = True
        Me.BLookUpTypCisla.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTypCisla.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpTypCisla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpTypCisla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTypCisla.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTypCisla.Properties.NullText = resources.GetString("BLookUpTypCisla.Properties.NullText")
        Me.BLookUpTypCisla.StyleController = Me.BLayoutControl1
        Me.BLookUpTypCisla.VypniTriBodkyTlacitka = False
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
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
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
        'BLayoutControlItemMailDodaky
        '
        Me.BLayoutControlItemMailDodaky.Control = Me.BCheckEditPosielatDodaky
        resources.ApplyResources(Me.BLayoutControlItemMailDodaky, "BLayoutControlItemMailDodaky")
        Me.BLayoutControlItemMailDodaky.Location = New System.Drawing.Point(251, 176)
        Me.BLayoutControlItemMailDodaky.Name = "BLayoutControlItemMailDodaky"
        Me.BLayoutControlItemMailDodaky.Size = New System.Drawing.Size(146, 24)
        Me.BLayoutControlItemMailDodaky.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemMailDodaky.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItemFakturacny, Me.LayoutControlItemUpomienkovy, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.SimpleLabelItemPriradenieKontaktu, Me.EmptySpaceItem2, Me.BLayoutControlItemKategorie, Me.EmptySpaceItem3, Me.BLayoutControlItemModul1, Me.EmptySpaceItem5, Me.BLayoutControlItemObj})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(506, 254)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpTypCisla
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(246, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(486, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(246, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(240, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BButtonEditCislo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(486, 28)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItemFakturacny
        '
        Me.LayoutControlItemFakturacny.Control = Me.BCheckEditPosielatFaktury
        Me.LayoutControlItemFakturacny.Location = New System.Drawing.Point(0, 100)
        Me.LayoutControlItemFakturacny.Name = "LayoutControlItemFakturacny"
        Me.LayoutControlItemFakturacny.Size = New System.Drawing.Size(243, 24)
        Me.LayoutControlItemFakturacny.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemFakturacny.TextVisible = False
        '
        'LayoutControlItemUpomienkovy
        '
        Me.LayoutControlItemUpomienkovy.Control = Me.BCheckEditPosielatUpomienky
        Me.LayoutControlItemUpomienkovy.Location = New System.Drawing.Point(243, 100)
        Me.LayoutControlItemUpomienkovy.Name = "LayoutControlItemUpomienkovy"
        Me.LayoutControlItemUpomienkovy.Size = New System.Drawing.Size(243, 24)
        Me.LayoutControlItemUpomienkovy.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemUpomienkovy.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpPrevadzka
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 176)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(243, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpOsoba
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(253, 176)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(233, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(63, 13)
        '
        'SimpleLabelItemPriradenieKontaktu
        '
        Me.SimpleLabelItemPriradenieKontaktu.AllowHotTrack = False
        Me.SimpleLabelItemPriradenieKontaktu.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPriradenieKontaktu.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPriradenieKontaktu.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPriradenieKontaktu.Location = New System.Drawing.Point(0, 148)
        Me.SimpleLabelItemPriradenieKontaktu.Name = "SimpleLabelItemPriradenieKontaktu"
        Me.SimpleLabelItemPriradenieKontaktu.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItemPriradenieKontaktu.Size = New System.Drawing.Size(486, 28)
        resources.ApplyResources(Me.SimpleLabelItemPriradenieKontaktu, "SimpleLabelItemPriradenieKontaktu")
        Me.SimpleLabelItemPriradenieKontaktu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemPriradenieKontaktu.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(243, 200)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(243, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemKategorie
        '
        Me.BLayoutControlItemKategorie.Control = Me.BCheckedComboBoxEditXpcKategorie
        Me.BLayoutControlItemKategorie.Location = New System.Drawing.Point(0, 76)
        Me.BLayoutControlItemKategorie.Name = "BLayoutControlItemKategorie"
        Me.BLayoutControlItemKategorie.Size = New System.Drawing.Size(486, 24)
        resources.ApplyResources(Me.BLayoutControlItemKategorie, "BLayoutControlItemKategorie")
        Me.BLayoutControlItemKategorie.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(243, 176)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemModul1
        '
        Me.BLayoutControlItemModul1.Control = Me.BCheckEditModul1
        Me.BLayoutControlItemModul1.Location = New System.Drawing.Point(0, 200)
        Me.BLayoutControlItemModul1.Name = "BLayoutControlItemModul1"
        Me.BLayoutControlItemModul1.Size = New System.Drawing.Size(243, 24)
        Me.BLayoutControlItemModul1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemModul1.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 224)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(486, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditEmailObj
        '
        Me.BCheckEditEmailObj.EnterIndex = 0
        Me.BCheckEditEmailObj.EnterStop = False
        Me.BCheckEditEmailObj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditEmailObj, "BCheckEditEmailObj")
        Me.BCheckEditEmailObj.MenuManager = Me.BarManagerEdit
        Me.BCheckEditEmailObj.Name = "BCheckEditEmailObj"
        Me.BCheckEditEmailObj.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditEmailObj.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemObj
        '
        Me.BLayoutControlItemObj.Control = Me.BCheckEditEmailObj
        Me.BLayoutControlItemObj.Location = New System.Drawing.Point(0, 124)
        Me.BLayoutControlItemObj.Name = "BLayoutControlItemObj"
        Me.BLayoutControlItemObj.Size = New System.Drawing.Size(486, 24)
        Me.BLayoutControlItemObj.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObj.TextVisible = False
        '
        'EditCislo
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditCislo.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditCislo"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditPosielatDodaky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditModul1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditXpcKategorie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPosielatUpomienky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPosielatFaktury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTypCisla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMailDodaky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFakturacny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUpomienkovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPriradenieKontaktu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemModul1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditEmailObj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Public WithEvents BLookUpTypCisla As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpOsoba As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BLookUpPrevadzka As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BLookUpKat1 As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents ImageComboBoxEditPriorita As Fw.Win.bEnumGridLookUpEdit
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditCislo As Fw.Win.bButtonEdit
    Friend WithEvents BCheckEditPosielatUpomienky As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPosielatFaktury As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemFakturacny As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUpomienkovy As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemPriradenieKontaktu As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditXpcKategorie As Fw.Win.bCheckedComboBoxEditXpc
    Friend WithEvents BLayoutControlItemKategorie As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditModul1 As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemModul1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPosielatDodaky As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemMailDodaky As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditEmailObj As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemObj As Fw.Win.bLayoutControlItem
End Class
End Namespace

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVykonovaNormaRallevik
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVykonovaNormaRallevik))
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditNormoEura = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMnozsto = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPocetRezov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditObsluha = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditUroven = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoTrieda = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditPoradoveCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNormoMin = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoOperacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPoradoveCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTrieda = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layUroven = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObsluha = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPocetRezov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemNormoEura = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditNormoEura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMnozsto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetRezov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObsluha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUroven.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTrieda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNormoMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoOperacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoradoveCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTrieda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUroven, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObsluha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPocetRezov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNormoEura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 304)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(486, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNormoEura)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMnozsto)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetRezov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObsluha)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUroven)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTrieda)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoradoveCislo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNormoMin)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoOperacia)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(667, 198, 437, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(486, 280)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditNormoEura
        '
        Me.BCalcEditNormoEura.EnterIndex = 0
        Me.BCalcEditNormoEura.EnterStop = False
        Me.BCalcEditNormoEura.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNormoEura.Location = New System.Drawing.Point(104, 132)
        Me.BCalcEditNormoEura.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNormoEura.Name = "BCalcEditNormoEura"
        Me.BCalcEditNormoEura.NemenitDisabledColor = False
        Me.BCalcEditNormoEura.NezobrazovatKalkulacku = True
        Me.BCalcEditNormoEura.NezobrazovatNulu = False
        Me.BCalcEditNormoEura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNormoEura.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditNormoEura.StyleController = Me.BLayoutControl1
        Me.BCalcEditNormoEura.TabIndex = 24
        Me.BCalcEditNormoEura.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMnozsto
        '
        Me.BCalcEditMnozsto.EnterIndex = 0
        Me.BCalcEditMnozsto.EnterStop = False
        Me.BCalcEditMnozsto.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMnozsto.Location = New System.Drawing.Point(351, 108)
        Me.BCalcEditMnozsto.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMnozsto.Name = "BCalcEditMnozsto"
        Me.BCalcEditMnozsto.NemenitDisabledColor = False
        Me.BCalcEditMnozsto.NezobrazovatKalkulacku = True
        Me.BCalcEditMnozsto.NezobrazovatNulu = False
        Me.BCalcEditMnozsto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMnozsto.Size = New System.Drawing.Size(123, 20)
        Me.BCalcEditMnozsto.StyleController = Me.BLayoutControl1
        Me.BCalcEditMnozsto.TabIndex = 22
        Me.BCalcEditMnozsto.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(351, 12)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(123, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 21
        '
        'BCalcEditPocetRezov
        '
        Me.BCalcEditPocetRezov.EnterIndex = 0
        Me.BCalcEditPocetRezov.EnterStop = False
        Me.BCalcEditPocetRezov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetRezov.Location = New System.Drawing.Point(351, 84)
        Me.BCalcEditPocetRezov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetRezov.Name = "BCalcEditPocetRezov"
        Me.BCalcEditPocetRezov.NemenitDisabledColor = False
        Me.BCalcEditPocetRezov.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetRezov.NezobrazovatNulu = False
        Me.BCalcEditPocetRezov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditPocetRezov.Size = New System.Drawing.Size(123, 20)
        Me.BCalcEditPocetRezov.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetRezov.TabIndex = 16
        Me.BCalcEditPocetRezov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditObsluha
        '
        Me.BLookUpEditObsluha.DajLenPrezeranie = False
        Me.BLookUpEditObsluha.DetailMember = Nothing
        Me.BLookUpEditObsluha.EditValueObject = Nothing
        Me.BLookUpEditObsluha.EnterIndex = 0
        Me.BLookUpEditObsluha.EnterStop = False
        Me.BLookUpEditObsluha.Funkcie = Nothing
        Me.BLookUpEditObsluha.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditObsluha.Location = New System.Drawing.Point(104, 84)
        Me.BLookUpEditObsluha.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditObsluha.Name = "BLookUpEditObsluha"
        Me.BLookUpEditObsluha.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObsluha.NoUpAndDown = True
        Me.BLookUpEditObsluha.ParentObject = Nothing
        Me.BLookUpEditObsluha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditObsluha.Size = New System.Drawing.Size(141, 20)
        Me.BLookUpEditObsluha.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObsluha.TabIndex = 14
        Me.BLookUpEditObsluha.VypniEditTlacitka = False
        Me.BLookUpEditObsluha.VypniGridTlacitko = False
        Me.BLookUpEditObsluha.VypniNovy = False
        Me.BLookUpEditObsluha.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUroven
        '
        Me.BLookUpEditUroven.DajLenPrezeranie = False
        Me.BLookUpEditUroven.DetailMember = Nothing
        Me.BLookUpEditUroven.EditValueObject = Nothing
        Me.BLookUpEditUroven.EnterIndex = 0
        Me.BLookUpEditUroven.EnterStop = False
        Me.BLookUpEditUroven.Funkcie = Nothing
        Me.BLookUpEditUroven.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUroven.Location = New System.Drawing.Point(351, 60)
        Me.BLookUpEditUroven.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUroven.Name = "BLookUpEditUroven"
        Me.BLookUpEditUroven.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUroven.NoUpAndDown = True
        Me.BLookUpEditUroven.ParentObject = Nothing
        Me.BLookUpEditUroven.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUroven.Size = New System.Drawing.Size(123, 20)
        Me.BLookUpEditUroven.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUroven.TabIndex = 13
        Me.BLookUpEditUroven.VypniEditTlacitka = False
        Me.BLookUpEditUroven.VypniGridTlacitko = False
        Me.BLookUpEditUroven.VypniNovy = False
        Me.BLookUpEditUroven.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoTrieda
        '
        Me.BLookUpEditXnoTrieda.DajLenPrezeranie = False
        Me.BLookUpEditXnoTrieda.DetailMember = Nothing
        Me.BLookUpEditXnoTrieda.EditValueObject = Nothing
        Me.BLookUpEditXnoTrieda.EnterIndex = 0
        Me.BLookUpEditXnoTrieda.EnterStop = False
        Me.BLookUpEditXnoTrieda.Funkcie = Nothing
        Me.BLookUpEditXnoTrieda.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoTrieda.Location = New System.Drawing.Point(104, 60)
        Me.BLookUpEditXnoTrieda.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoTrieda.Name = "BLookUpEditXnoTrieda"
        Me.BLookUpEditXnoTrieda.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTrieda.NoUpAndDown = True
        Me.BLookUpEditXnoTrieda.ParentObject = Nothing
        Me.BLookUpEditXnoTrieda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoTrieda.Size = New System.Drawing.Size(141, 20)
        Me.BLookUpEditXnoTrieda.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTrieda.TabIndex = 12
        Me.BLookUpEditXnoTrieda.VypniEditTlacitka = False
        Me.BLookUpEditXnoTrieda.VypniGridTlacitko = False
        Me.BLookUpEditXnoTrieda.VypniNovy = False
        Me.BLookUpEditXnoTrieda.VypniTriBodkyTlacitka = False
        '
        'BCalcEditPoradoveCislo
        '
        Me.BCalcEditPoradoveCislo.EnterIndex = 0
        Me.BCalcEditPoradoveCislo.EnterStop = False
        Me.BCalcEditPoradoveCislo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoradoveCislo.Location = New System.Drawing.Point(104, 12)
        Me.BCalcEditPoradoveCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoradoveCislo.Name = "BCalcEditPoradoveCislo"
        Me.BCalcEditPoradoveCislo.NemenitDisabledColor = False
        Me.BCalcEditPoradoveCislo.NezobrazovatKalkulacku = True
        Me.BCalcEditPoradoveCislo.NezobrazovatNulu = False
        Me.BCalcEditPoradoveCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoradoveCislo.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditPoradoveCislo.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoradoveCislo.TabIndex = 11
        Me.BCalcEditPoradoveCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNormoMin
        '
        Me.BCalcEditNormoMin.EnterIndex = 0
        Me.BCalcEditNormoMin.EnterStop = False
        Me.BCalcEditNormoMin.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNormoMin.Location = New System.Drawing.Point(104, 108)
        Me.BCalcEditNormoMin.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNormoMin.Name = "BCalcEditNormoMin"
        Me.BCalcEditNormoMin.NemenitDisabledColor = False
        Me.BCalcEditNormoMin.NezobrazovatKalkulacku = True
        Me.BCalcEditNormoMin.NezobrazovatNulu = False
        Me.BCalcEditNormoMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditNormoMin.Properties.DisplayFormat.FormatString = "#0.000000"
        Me.BCalcEditNormoMin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNormoMin.Properties.EditFormat.FormatString = "#0.000000"
        Me.BCalcEditNormoMin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNormoMin.Size = New System.Drawing.Size(141, 20)
        Me.BCalcEditNormoMin.StyleController = Me.BLayoutControl1
        Me.BCalcEditNormoMin.TabIndex = 6
        Me.BCalcEditNormoMin.ZobrazovatNulyZaDesCiarkou = True
        '
        'BLookUpEditXnoOperacia
        '
        Me.BLookUpEditXnoOperacia.CriteriaIgnorovat = False
        Me.BLookUpEditXnoOperacia.DajLenPrezeranie = False
        Me.BLookUpEditXnoOperacia.DetailMember = Nothing
        Me.BLookUpEditXnoOperacia.EditValueObject = Nothing
        Me.BLookUpEditXnoOperacia.EnterIndex = 0
        Me.BLookUpEditXnoOperacia.EnterMoveNextControl = True
        Me.BLookUpEditXnoOperacia.EnterStop = False
        Me.BLookUpEditXnoOperacia.Funkcie = Nothing
        Me.BLookUpEditXnoOperacia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoOperacia.LinqIFSource = Nothing
        Me.BLookUpEditXnoOperacia.Location = New System.Drawing.Point(104, 36)
        Me.BLookUpEditXnoOperacia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoOperacia.Name = "BLookUpEditXnoOperacia"
        Me.BLookUpEditXnoOperacia.NoUpAndDown = True
        Me.BLookUpEditXnoOperacia.OknoZVonka = False
        Me.BLookUpEditXnoOperacia.ParentObject = Nothing
        Me.BLookUpEditXnoOperacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoOperacia.Properties.NullText = "-"
        Me.BLookUpEditXnoOperacia.Size = New System.Drawing.Size(370, 20)
        Me.BLookUpEditXnoOperacia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoOperacia.TabIndex = 4
        Me.BLookUpEditXnoOperacia.View = Nothing
        Me.BLookUpEditXnoOperacia.VypniEditTlacitka = False
        Me.BLookUpEditXnoOperacia.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXnoOperacia.ZapniPictureButtons = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.BLayoutControlItemPoradoveCislo, Me.layTrieda, Me.layUroven, Me.layObsluha, Me.layPocetRezov, Me.LayoutControlItem3, Me.EmptySpaceItem5, Me.BLayoutControlItemMnozstvo, Me.BLayoutControlItemNazov, Me.EmptySpaceItem2, Me.BLayoutControlItemNormoEura, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(486, 280)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoOperacia
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(466, 24)
        Me.LayoutControlItem1.Text = "Operácia"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(466, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemPoradoveCislo
        '
        Me.BLayoutControlItemPoradoveCislo.Control = Me.BCalcEditPoradoveCislo
        Me.BLayoutControlItemPoradoveCislo.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemPoradoveCislo.Name = "BLayoutControlItemPoradoveCislo"
        Me.BLayoutControlItemPoradoveCislo.Size = New System.Drawing.Size(237, 24)
        Me.BLayoutControlItemPoradoveCislo.Text = "Poradové číslo"
        Me.BLayoutControlItemPoradoveCislo.TextSize = New System.Drawing.Size(87, 13)
        '
        'layTrieda
        '
        Me.layTrieda.Control = Me.BLookUpEditXnoTrieda
        Me.layTrieda.Location = New System.Drawing.Point(0, 48)
        Me.layTrieda.Name = "layTrieda"
        Me.layTrieda.Size = New System.Drawing.Size(237, 24)
        Me.layTrieda.Text = "Trieda/sadzba"
        Me.layTrieda.TextSize = New System.Drawing.Size(87, 13)
        '
        'layUroven
        '
        Me.layUroven.Control = Me.BLookUpEditUroven
        Me.layUroven.Location = New System.Drawing.Point(247, 48)
        Me.layUroven.Name = "layUroven"
        Me.layUroven.Size = New System.Drawing.Size(219, 24)
        Me.layUroven.Text = "Úroveň normy"
        Me.layUroven.TextSize = New System.Drawing.Size(87, 13)
        '
        'layObsluha
        '
        Me.layObsluha.Control = Me.BLookUpEditObsluha
        Me.layObsluha.Location = New System.Drawing.Point(0, 72)
        Me.layObsluha.Name = "layObsluha"
        Me.layObsluha.Size = New System.Drawing.Size(237, 24)
        Me.layObsluha.Text = "Koeficient obsluhy"
        Me.layObsluha.TextSize = New System.Drawing.Size(87, 13)
        '
        'layPocetRezov
        '
        Me.layPocetRezov.Control = Me.BCalcEditPocetRezov
        Me.layPocetRezov.Location = New System.Drawing.Point(247, 72)
        Me.layPocetRezov.Name = "layPocetRezov"
        Me.layPocetRezov.Size = New System.Drawing.Size(219, 24)
        Me.layPocetRezov.Text = "Počet rezov"
        Me.layPocetRezov.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditNormoMin
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(237, 24)
        Me.LayoutControlItem3.Text = "Normo minúty"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 154)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(466, 106)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem3"
        '
        'BLayoutControlItemMnozstvo
        '
        Me.BLayoutControlItemMnozstvo.Control = Me.BCalcEditMnozsto
        Me.BLayoutControlItemMnozstvo.Location = New System.Drawing.Point(247, 96)
        Me.BLayoutControlItemMnozstvo.Name = "BLayoutControlItemMnozstvo"
        Me.BLayoutControlItemMnozstvo.Size = New System.Drawing.Size(219, 48)
        Me.BLayoutControlItemMnozstvo.Text = "Množstvo"
        Me.BLayoutControlItemMnozstvo.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(247, 0)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(219, 24)
        Me.BLayoutControlItemNazov.Text = "Popis"
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(237, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemNormoEura
        '
        Me.BLayoutControlItemNormoEura.Control = Me.BCalcEditNormoEura
        Me.BLayoutControlItemNormoEura.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemNormoEura.Name = "BLayoutControlItemNormoEura"
        Me.BLayoutControlItemNormoEura.Size = New System.Drawing.Size(237, 24)
        Me.BLayoutControlItemNormoEura.Text = "Normo eurá"
        Me.BLayoutControlItemNormoEura.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(237, 48)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EditVykonovaNormaRallevik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(486, 348)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVykonovaNormaRallevik"
        Me.Text = "Výkonová norma"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditNormoEura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMnozsto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetRezov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObsluha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUroven.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTrieda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNormoMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoOperacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoradoveCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTrieda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUroven, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObsluha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPocetRezov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNormoEura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLookUpEditXnoOperacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNormoMin As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPoradoveCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemPoradoveCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoTrieda As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents layTrieda As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUroven As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents layUroven As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditObsluha As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents layObsluha As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocetRezov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layPocetRezov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMnozsto As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemMnozstvo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNormoEura As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemNormoEura As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

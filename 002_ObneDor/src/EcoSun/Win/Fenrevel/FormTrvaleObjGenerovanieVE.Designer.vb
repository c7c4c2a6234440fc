Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTrvaleObjGenerovanieVE
    Inherits ObneDor.Fw.Win.bXtraForm

    'Formularove objekty su vytvarane nastrojom Windows Form Designer.
    'Nie je mozne ho modifikovat v editore kodu.

    'Dispose() pre uvolnenie zdrojov objektu
    <Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lcRoot = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditSposobVyberuRozsireny = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditIgnorovatPolozkySNulovymMnozstvom = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVydajDoMinusu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditDen = New ObneDor.Fw.Win.bCalcEdit()
        Me.BRadioGroupFADL = New ObneDor.Fw.Win.bRadioGroup()
        Me.btnOk = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditTypVyberu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcZrus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcVykonajZmenu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcSposobVyberu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemDen = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layVydajDoMinusu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layIgnorovatPolSNulovymMnozstvom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layFiltrovatDokladySoVsetkymiPolBezMnozstva = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySposobVyberuRozsireny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPredGenerovanimAktualizovatCenyObj = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.lcRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcRoot.SuspendLayout()
        CType(Me.BLookUpEditSposobVyberuRozsireny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditIgnorovatPolozkySNulovymMnozstvom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVydajDoMinusu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupFADL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcZrus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcVykonajZmenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcSposobVyberu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVydajDoMinusu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layIgnorovatPolSNulovymMnozstvom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layFiltrovatDokladySoVsetkymiPolBezMnozstva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySposobVyberuRozsireny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPredGenerovanimAktualizovatCenyObj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcRoot
        '
        Me.lcRoot.Controls.Add(Me.BCheckEditPredGenerovanimAktualizovatCenyObj)
        Me.lcRoot.Controls.Add(Me.BLookUpEditSposobVyberuRozsireny)
        Me.lcRoot.Controls.Add(Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo)
        Me.lcRoot.Controls.Add(Me.BCheckEditIgnorovatPolozkySNulovymMnozstvom)
        Me.lcRoot.Controls.Add(Me.BCheckEditVydajDoMinusu)
        Me.lcRoot.Controls.Add(Me.BDateEditDatum)
        Me.lcRoot.Controls.Add(Me.BCalcEditDen)
        Me.lcRoot.Controls.Add(Me.BRadioGroupFADL)
        Me.lcRoot.Controls.Add(Me.btnOk)
        Me.lcRoot.Controls.Add(Me.btnZrusit)
        Me.lcRoot.Controls.Add(Me.BLookUpEditTypVyberu)
        Me.lcRoot.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.lcRoot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcRoot.Location = New System.Drawing.Point(0, 0)
        Me.lcRoot.Name = "lcRoot"
        Me.lcRoot.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1019, 105, 650, 400)
        Me.lcRoot.Root = Me.Root
        Me.lcRoot.Size = New System.Drawing.Size(491, 363)
        Me.lcRoot.TabIndex = 0
        Me.lcRoot.Text = "BLayoutControl1"
        '
        'BLookUpEditSposobVyberuRozsireny
        '
        Me.BLookUpEditSposobVyberuRozsireny.DajLenPrezeranie = False
        Me.BLookUpEditSposobVyberuRozsireny.EditValueObject = Nothing
        Me.BLookUpEditSposobVyberuRozsireny.EnterIndex = 0
        Me.BLookUpEditSposobVyberuRozsireny.EnterStop = False
        Me.BLookUpEditSposobVyberuRozsireny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditSposobVyberuRozsireny.Location = New System.Drawing.Point(96, 206)
        Me.BLookUpEditSposobVyberuRozsireny.Name = "BLookUpEditSposobVyberuRozsireny"
        Me.BLookUpEditSposobVyberuRozsireny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSposobVyberuRozsireny.NoUpAndDown = True
        Me.BLookUpEditSposobVyberuRozsireny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSposobVyberuRozsireny.Size = New System.Drawing.Size(255, 20)
        Me.BLookUpEditSposobVyberuRozsireny.StyleController = Me.lcRoot
        Me.BLookUpEditSposobVyberuRozsireny.TabIndex = 110
        Me.BLookUpEditSposobVyberuRozsireny.VypniTriBodkyTlacitka = False
        '
        'BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo
        '
        Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo.EditValue = True
        Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo.EnterIndex = 0
        Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo.EnterStop = False
        Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo.Location = New System.Drawing.Point(12, 278)
        Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo.Name = "BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo"
        Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo.Properties.Caption = "Preskočiť objednávky, ktorých všetky položky majú nulové množstvo"
        Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo.Properties.ReadOnly = True
        Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo.Size = New System.Drawing.Size(467, 20)
        Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo.StyleController = Me.lcRoot
        Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo.TabIndex = 109
        '
        'BCheckEditIgnorovatPolozkySNulovymMnozstvom
        '
        Me.BCheckEditIgnorovatPolozkySNulovymMnozstvom.EnterIndex = 0
        Me.BCheckEditIgnorovatPolozkySNulovymMnozstvom.EnterStop = False
        Me.BCheckEditIgnorovatPolozkySNulovymMnozstvom.HodnotaAutomatickyPamatat = True
        Me.BCheckEditIgnorovatPolozkySNulovymMnozstvom.Location = New System.Drawing.Point(12, 254)
        Me.BCheckEditIgnorovatPolozkySNulovymMnozstvom.Name = "BCheckEditIgnorovatPolozkySNulovymMnozstvom"
        Me.BCheckEditIgnorovatPolozkySNulovymMnozstvom.Properties.Caption = "Nekopírovať položky s nulovým množstvom"
        Me.BCheckEditIgnorovatPolozkySNulovymMnozstvom.Size = New System.Drawing.Size(467, 20)
        Me.BCheckEditIgnorovatPolozkySNulovymMnozstvom.StyleController = Me.lcRoot
        Me.BCheckEditIgnorovatPolozkySNulovymMnozstvom.TabIndex = 108
        '
        'BCheckEditVydajDoMinusu
        '
        Me.BCheckEditVydajDoMinusu.EnterIndex = 0
        Me.BCheckEditVydajDoMinusu.EnterStop = False
        Me.BCheckEditVydajDoMinusu.HodnotaAutomatickyPamatat = True
        Me.BCheckEditVydajDoMinusu.Location = New System.Drawing.Point(12, 110)
        Me.BCheckEditVydajDoMinusu.Name = "BCheckEditVydajDoMinusu"
        Me.BCheckEditVydajDoMinusu.Properties.Caption = "Umožniť výdaj do mínusu"
        Me.BCheckEditVydajDoMinusu.Size = New System.Drawing.Size(284, 20)
        Me.BCheckEditVydajDoMinusu.StyleController = Me.lcRoot
        Me.BCheckEditVydajDoMinusu.TabIndex = 58
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatum.Location = New System.Drawing.Point(96, 158)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(141, 20)
        Me.BDateEditDatum.StyleController = Me.lcRoot
        Me.BDateEditDatum.TabIndex = 57
        '
        'BCalcEditDen
        '
        Me.BCalcEditDen.EnterIndex = 0
        Me.BCalcEditDen.EnterStop = False
        Me.BCalcEditDen.HodnotaAutomatickyPamatat = True
        Me.BCalcEditDen.Location = New System.Drawing.Point(96, 134)
        Me.BCalcEditDen.Name = "BCalcEditDen"
        Me.BCalcEditDen.NemenitDisabledColor = False
        Me.BCalcEditDen.NezobrazovatKalkulacku = True
        Me.BCalcEditDen.NezobrazovatNulu = False
        Me.BCalcEditDen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDen.Size = New System.Drawing.Size(93, 20)
        Me.BCalcEditDen.StyleController = Me.lcRoot
        Me.BCalcEditDen.TabIndex = 56
        Me.BCalcEditDen.ZobrazovatNulyZaDesCiarkou = False
        '
        'BRadioGroupFADL
        '
        Me.BRadioGroupFADL.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupFADL.Location = New System.Drawing.Point(12, 12)
        Me.BRadioGroupFADL.MinimumSize = New System.Drawing.Size(0, 60)
        Me.BRadioGroupFADL.Name = "BRadioGroupFADL"
        Me.BRadioGroupFADL.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupFADL.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupFADL.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupFADL.Size = New System.Drawing.Size(177, 60)
        Me.BRadioGroupFADL.StyleController = Me.lcRoot
        Me.BRadioGroupFADL.TabIndex = 55
        '
        'btnOk
        '
        Me.btnOk.EnterIndex = 0
        Me.btnOk.EnterMoveNextControl = False
        Me.btnOk.EnterStop = False
        Me.btnOk.ImageOptions.Image = My.Resources.apply_16x16
        Me.btnOk.Location = New System.Drawing.Point(185, 329)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.PaintDisabledAsEnabled = False
        Me.btnOk.Size = New System.Drawing.Size(135, 22)
        Me.btnOk.StyleController = Me.lcRoot
        Me.btnOk.TabIndex = 53
        Me.btnOk.Text = "Generovať"
        '
        'btnZrusit
        '
        Me.btnZrusit.EnterIndex = 0
        Me.btnZrusit.EnterMoveNextControl = False
        Me.btnZrusit.EnterStop = False
        Me.btnZrusit.ImageOptions.Image = My.Resources.Action_Close
        Me.btnZrusit.Location = New System.Drawing.Point(324, 329)
        Me.btnZrusit.Name = "btnZrusit"
        Me.btnZrusit.PaintDisabledAsEnabled = False
        Me.btnZrusit.Size = New System.Drawing.Size(155, 22)
        Me.btnZrusit.StyleController = Me.lcRoot
        Me.btnZrusit.TabIndex = 52
        Me.btnZrusit.Text = "&Zrušiť"
        '
        'BLookUpEditTypVyberu
        '
        Me.BLookUpEditTypVyberu.EnterIndex = 0
        Me.BLookUpEditTypVyberu.EnterMoveNextControl = True
        Me.BLookUpEditTypVyberu.EnterStop = False
        Me.BLookUpEditTypVyberu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypVyberu.Location = New System.Drawing.Point(96, 182)
        Me.BLookUpEditTypVyberu.Name = "BLookUpEditTypVyberu"
        Me.BLookUpEditTypVyberu.NoUpAndDown = True
        Me.BLookUpEditTypVyberu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypVyberu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypVyberu.Properties.NullText = "-"
        Me.BLookUpEditTypVyberu.Size = New System.Drawing.Size(255, 20)
        Me.BLookUpEditTypVyberu.StyleController = Me.lcRoot
        Me.BLookUpEditTypVyberu.TabIndex = 50
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladu.Location = New System.Drawing.Point(96, 230)
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu.Size = New System.Drawing.Size(255, 20)
        Me.BLookUpEditTypDokladu.StyleController = Me.lcRoot
        Me.BLookUpEditTypDokladu.TabIndex = 107
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.lcZrus, Me.lcVykonajZmenu, Me.lcSposobVyberu, Me.BLayoutControlItem2, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3, Me.BLayoutControlItemDen, Me.layDatum, Me.BEmptySpaceItem4, Me.layVydajDoMinusu, Me.layTypDokladu, Me.BEmptySpaceItem5, Me.BEmptySpaceItem7, Me.BEmptySpaceItem8, Me.BEmptySpaceItem9, Me.layIgnorovatPolSNulovymMnozstvom, Me.layFiltrovatDokladySoVsetkymiPolBezMnozstva, Me.laySposobVyberuRozsireny, Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(491, 363)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 317)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(173, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcZrus
        '
        Me.lcZrus.Control = Me.btnZrusit
        Me.lcZrus.Location = New System.Drawing.Point(312, 317)
        Me.lcZrus.Name = "lcZrus"
        Me.lcZrus.Size = New System.Drawing.Size(159, 26)
        Me.lcZrus.TextSize = New System.Drawing.Size(0, 0)
        Me.lcZrus.TextVisible = False
        '
        'lcVykonajZmenu
        '
        Me.lcVykonajZmenu.Control = Me.btnOk
        Me.lcVykonajZmenu.Location = New System.Drawing.Point(173, 317)
        Me.lcVykonajZmenu.Name = "lcVykonajZmenu"
        Me.lcVykonajZmenu.Size = New System.Drawing.Size(139, 26)
        Me.lcVykonajZmenu.TextSize = New System.Drawing.Size(0, 0)
        Me.lcVykonajZmenu.TextVisible = False
        '
        'lcSposobVyberu
        '
        Me.lcSposobVyberu.Control = Me.BLookUpEditTypVyberu
        Me.lcSposobVyberu.CustomizationFormText = "Spôsob výberu"
        Me.lcSposobVyberu.Location = New System.Drawing.Point(0, 170)
        Me.lcSposobVyberu.Name = "lcSposobVyberu"
        Me.lcSposobVyberu.Size = New System.Drawing.Size(343, 24)
        Me.lcSposobVyberu.Text = "Spôsob výberu"
        Me.lcSposobVyberu.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BRadioGroupFADL
        Me.BLayoutControlItem2.CustomizationFormText = "FADL"
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(181, 64)
        Me.BLayoutControlItem2.Text = "FADL"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 290)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(471, 27)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(343, 170)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(128, 72)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDen
        '
        Me.BLayoutControlItemDen.Control = Me.BCalcEditDen
        Me.BLayoutControlItemDen.Location = New System.Drawing.Point(0, 122)
        Me.BLayoutControlItemDen.Name = "BLayoutControlItemDen"
        Me.BLayoutControlItemDen.Size = New System.Drawing.Size(181, 24)
        Me.BLayoutControlItemDen.Text = "Deň (VS OBJ)"
        Me.BLayoutControlItemDen.TextSize = New System.Drawing.Size(72, 13)
        '
        'layDatum
        '
        Me.layDatum.Control = Me.BDateEditDatum
        Me.layDatum.Location = New System.Drawing.Point(0, 146)
        Me.layDatum.Name = "layDatum"
        Me.layDatum.Size = New System.Drawing.Size(229, 24)
        Me.layDatum.Text = "Dátum"
        Me.layDatum.TextSize = New System.Drawing.Size(72, 13)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(229, 146)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(242, 24)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'layVydajDoMinusu
        '
        Me.layVydajDoMinusu.Control = Me.BCheckEditVydajDoMinusu
        Me.layVydajDoMinusu.Location = New System.Drawing.Point(0, 98)
        Me.layVydajDoMinusu.Name = "layVydajDoMinusu"
        Me.layVydajDoMinusu.Size = New System.Drawing.Size(288, 24)
        Me.layVydajDoMinusu.Text = "Umožniť výdaj do mínusu"
        Me.layVydajDoMinusu.TextSize = New System.Drawing.Size(0, 0)
        Me.layVydajDoMinusu.TextVisible = False
        '
        'layTypDokladu
        '
        Me.layTypDokladu.Control = Me.BLookUpEditTypDokladu
        Me.layTypDokladu.CustomizationFormText = "Typ dokladu"
        Me.layTypDokladu.Location = New System.Drawing.Point(0, 218)
        Me.layTypDokladu.Name = "layTypDokladu"
        Me.layTypDokladu.Size = New System.Drawing.Size(343, 24)
        Me.layTypDokladu.Text = "Typ dokladu"
        Me.layTypDokladu.TextSize = New System.Drawing.Size(72, 13)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 64)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(181, 10)
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.AllowHotTrack = False
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(181, 122)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(290, 24)
        Me.BEmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem8
        '
        Me.BEmptySpaceItem8.AllowHotTrack = False
        Me.BEmptySpaceItem8.Location = New System.Drawing.Point(181, 0)
        Me.BEmptySpaceItem8.Name = "BEmptySpaceItem8"
        Me.BEmptySpaceItem8.Size = New System.Drawing.Size(290, 74)
        Me.BEmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem9
        '
        Me.BEmptySpaceItem9.AllowHotTrack = False
        Me.BEmptySpaceItem9.Location = New System.Drawing.Point(288, 74)
        Me.BEmptySpaceItem9.Name = "BEmptySpaceItem9"
        Me.BEmptySpaceItem9.Size = New System.Drawing.Size(183, 48)
        Me.BEmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'layIgnorovatPolSNulovymMnozstvom
        '
        Me.layIgnorovatPolSNulovymMnozstvom.Control = Me.BCheckEditIgnorovatPolozkySNulovymMnozstvom
        Me.layIgnorovatPolSNulovymMnozstvom.Location = New System.Drawing.Point(0, 242)
        Me.layIgnorovatPolSNulovymMnozstvom.Name = "layIgnorovatPolSNulovymMnozstvom"
        Me.layIgnorovatPolSNulovymMnozstvom.Size = New System.Drawing.Size(471, 24)
        Me.layIgnorovatPolSNulovymMnozstvom.Text = "Ignorovať položky s nulovým množstvom"
        Me.layIgnorovatPolSNulovymMnozstvom.TextSize = New System.Drawing.Size(0, 0)
        Me.layIgnorovatPolSNulovymMnozstvom.TextVisible = False
        '
        'layFiltrovatDokladySoVsetkymiPolBezMnozstva
        '
        Me.layFiltrovatDokladySoVsetkymiPolBezMnozstva.Control = Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo
        Me.layFiltrovatDokladySoVsetkymiPolBezMnozstva.Location = New System.Drawing.Point(0, 266)
        Me.layFiltrovatDokladySoVsetkymiPolBezMnozstva.Name = "layFiltrovatDokladySoVsetkymiPolBezMnozstva"
        Me.layFiltrovatDokladySoVsetkymiPolBezMnozstva.Size = New System.Drawing.Size(471, 24)
        Me.layFiltrovatDokladySoVsetkymiPolBezMnozstva.Text = "Preskočiť objednávky, ktorých všetky položky majú nulové množstvo"
        Me.layFiltrovatDokladySoVsetkymiPolBezMnozstva.TextSize = New System.Drawing.Size(0, 0)
        Me.layFiltrovatDokladySoVsetkymiPolBezMnozstva.TextVisible = False
        '
        'laySposobVyberuRozsireny
        '
        Me.laySposobVyberuRozsireny.Control = Me.BLookUpEditSposobVyberuRozsireny
        Me.laySposobVyberuRozsireny.Location = New System.Drawing.Point(0, 194)
        Me.laySposobVyberuRozsireny.Name = "laySposobVyberuRozsireny"
        Me.laySposobVyberuRozsireny.Size = New System.Drawing.Size(343, 24)
        Me.laySposobVyberuRozsireny.Text = "Spôsob výberu"
        Me.laySposobVyberuRozsireny.TextSize = New System.Drawing.Size(72, 13)
        '
        'BCheckEditPredGenerovanimAktualizovatCenyObj
        '
        Me.BCheckEditPredGenerovanimAktualizovatCenyObj.EnterIndex = 0
        Me.BCheckEditPredGenerovanimAktualizovatCenyObj.EnterStop = False
        Me.BCheckEditPredGenerovanimAktualizovatCenyObj.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPredGenerovanimAktualizovatCenyObj.Location = New System.Drawing.Point(12, 86)
        Me.BCheckEditPredGenerovanimAktualizovatCenyObj.Name = "BCheckEditPredGenerovanimAktualizovatCenyObj"
        Me.BCheckEditPredGenerovanimAktualizovatCenyObj.Properties.Caption = "Pred generovaním DL aktualizovať ceny na OBJ"
        Me.BCheckEditPredGenerovanimAktualizovatCenyObj.Size = New System.Drawing.Size(284, 20)
        Me.BCheckEditPredGenerovanimAktualizovatCenyObj.StyleController = Me.lcRoot
        Me.BCheckEditPredGenerovanimAktualizovatCenyObj.TabIndex = 111
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditPredGenerovanimAktualizovatCenyObj
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 74)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(288, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'FormTrvaleObjGenerovanieVE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(491, 363)
        Me.Controls.Add(Me.lcRoot)
        Me.IconOptions.Image = My.Resources.vedl
        Me.Name = "FormTrvaleObjGenerovanieVE"
        Me.Text = "Generovat VE z trvalých objednávok"
        CType(Me.lcRoot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcRoot.ResumeLayout(False)
        CType(Me.BLookUpEditSposobVyberuRozsireny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditIgnorovatPolozkySNulovymMnozstvom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVydajDoMinusu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupFADL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcZrus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcVykonajZmenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcSposobVyberu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVydajDoMinusu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layIgnorovatPolSNulovymMnozstvom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layFiltrovatDokladySoVsetkymiPolBezMnozstva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySposobVyberuRozsireny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPredGenerovanimAktualizovatCenyObj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcRoot As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnOk As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents lcZrus As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lcVykonajZmenu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTypVyberu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents lcSposobVyberu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BRadioGroupFADL As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDen As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemDen As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents layDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditVydajDoMinusu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layVydajDoMinusu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents layTypDokladu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditIgnorovatPolozkySNulovymMnozstvom As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layIgnorovatPolSNulovymMnozstvom As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditPreskocitObjKtorychVsetkyPolMajuNuloveMnozstvo As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layFiltrovatDokladySoVsetkymiPolBezMnozstva As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSposobVyberuRozsireny As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents laySposobVyberuRozsireny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPredGenerovanimAktualizovatCenyObj As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

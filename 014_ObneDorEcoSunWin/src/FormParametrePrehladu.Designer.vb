<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormParametrePrehladu
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormParametrePrehladu))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditCisloDokladuDo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCisloDokladuOd = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditSchovatPrazdneRiadky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BImageComboBoxEditZobrazitPo = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckedComboBoxSklady = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.CheckedComboEditOrganizacie = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxVytvoril = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxVytvorilFA = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layZobrazitPo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDatumOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySklady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layOrganizacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVytvoril = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVytvorilFA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySchovatPrazdneRiadky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layCisloDokladuOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDatumDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCisloDokladuDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCalcEditCisloDokladuDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCisloDokladuOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSchovatPrazdneRiadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZobrazitPo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxVytvoril.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxVytvorilFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZobrazitPo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOrganizacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVytvoril, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVytvorilFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySchovatPrazdneRiadky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCisloDokladuOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCisloDokladuDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditCisloDokladuDo)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditCisloDokladuOd)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditSchovatPrazdneRiadky)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumOd)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditZobrazitPo)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxSklady)
        Me.BLayoutControlMain.Controls.Add(Me.CheckedComboEditOrganizacie)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxVytvoril)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxVytvorilFA)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(611, 38, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(408, 267)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditCisloDokladuDo
        '
        Me.BCalcEditCisloDokladuDo.EnterIndex = 0
        Me.BCalcEditCisloDokladuDo.EnterStop = False
        Me.BCalcEditCisloDokladuDo.HodnotaAutomatickyPamatat = True
        Me.BCalcEditCisloDokladuDo.Location = New System.Drawing.Point(252, 60)
        Me.BCalcEditCisloDokladuDo.Name = "BCalcEditCisloDokladuDo"
        Me.BCalcEditCisloDokladuDo.NemenitDisabledColor = False
        Me.BCalcEditCisloDokladuDo.NezobrazovatKalkulacku = True
        Me.BCalcEditCisloDokladuDo.NezobrazovatNulu = False
        Me.BCalcEditCisloDokladuDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCisloDokladuDo.Size = New System.Drawing.Size(128, 20)
        Me.BCalcEditCisloDokladuDo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditCisloDokladuDo.TabIndex = 14
        Me.BCalcEditCisloDokladuDo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCisloDokladuOd
        '
        Me.BCalcEditCisloDokladuOd.EnterIndex = 0
        Me.BCalcEditCisloDokladuOd.EnterStop = False
        Me.BCalcEditCisloDokladuOd.HodnotaAutomatickyPamatat = True
        Me.BCalcEditCisloDokladuOd.Location = New System.Drawing.Point(101, 60)
        Me.BCalcEditCisloDokladuOd.Name = "BCalcEditCisloDokladuOd"
        Me.BCalcEditCisloDokladuOd.NemenitDisabledColor = False
        Me.BCalcEditCisloDokladuOd.NezobrazovatKalkulacku = True
        Me.BCalcEditCisloDokladuOd.NezobrazovatNulu = False
        Me.BCalcEditCisloDokladuOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCisloDokladuOd.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditCisloDokladuOd.StyleController = Me.BLayoutControlMain
        Me.BCalcEditCisloDokladuOd.TabIndex = 13
        Me.BCalcEditCisloDokladuOd.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditSchovatPrazdneRiadky
        '
        Me.BCheckEditSchovatPrazdneRiadky.EnterIndex = 0
        Me.BCheckEditSchovatPrazdneRiadky.EnterStop = False
        Me.BCheckEditSchovatPrazdneRiadky.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSchovatPrazdneRiadky.Location = New System.Drawing.Point(12, 180)
        Me.BCheckEditSchovatPrazdneRiadky.Name = "BCheckEditSchovatPrazdneRiadky"
        Me.BCheckEditSchovatPrazdneRiadky.Properties.Caption = "Schovať prázdne riadky"
        Me.BCheckEditSchovatPrazdneRiadky.Size = New System.Drawing.Size(213, 20)
        Me.BCheckEditSchovatPrazdneRiadky.StyleController = Me.BLayoutControlMain
        Me.BCheckEditSchovatPrazdneRiadky.TabIndex = 12
        '
        'BDateEditDatumDo
        '
        Me.BDateEditDatumDo.EditValue = Nothing
        Me.BDateEditDatumDo.EnterIndex = 0
        Me.BDateEditDatumDo.EnterStop = False
        Me.BDateEditDatumDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumDo.Location = New System.Drawing.Point(252, 36)
        Me.BDateEditDatumDo.Name = "BDateEditDatumDo"
        Me.BDateEditDatumDo.NoUpAndDown = True
        Me.BDateEditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDo.Properties.CalendarView = CType(2, DevExpress.XtraEditors.Repository.CalendarView)
        Me.BDateEditDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDo.Size = New System.Drawing.Size(128, 20)
        Me.BDateEditDatumDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumDo.TabIndex = 11
        '
        'BDateEditDatumOd
        '
        Me.BDateEditDatumOd.EditValue = Nothing
        Me.BDateEditDatumOd.EnterIndex = 0
        Me.BDateEditDatumOd.EnterStop = False
        Me.BDateEditDatumOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumOd.Location = New System.Drawing.Point(101, 36)
        Me.BDateEditDatumOd.Name = "BDateEditDatumOd"
        Me.BDateEditDatumOd.NoUpAndDown = True
        Me.BDateEditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOd.Properties.CalendarView = CType(2, DevExpress.XtraEditors.Repository.CalendarView)
        Me.BDateEditDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumOd.Size = New System.Drawing.Size(124, 20)
        Me.BDateEditDatumOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumOd.TabIndex = 10
        '
        'BImageComboBoxEditZobrazitPo
        '
        Me.BImageComboBoxEditZobrazitPo.EnterIndex = 0
        Me.BImageComboBoxEditZobrazitPo.EnterStop = False
        Me.BImageComboBoxEditZobrazitPo.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditZobrazitPo.Location = New System.Drawing.Point(101, 12)
        Me.BImageComboBoxEditZobrazitPo.Name = "BImageComboBoxEditZobrazitPo"
        Me.BImageComboBoxEditZobrazitPo.NoUpAndDown = True
        Me.BImageComboBoxEditZobrazitPo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditZobrazitPo.Size = New System.Drawing.Size(124, 20)
        Me.BImageComboBoxEditZobrazitPo.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditZobrazitPo.TabIndex = 9
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(260, 233)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(136, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(123, 233)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(133, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 4
        Me.BSimpleButtonOK.Text = "Potvrdiť"
        '
        'BCheckedComboBoxSklady
        '
        Me.BCheckedComboBoxSklady.EnterMoveNextControl = True
        Me.BCheckedComboBoxSklady.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxSklady.Location = New System.Drawing.Point(101, 84)
        Me.BCheckedComboBoxSklady.Name = "BCheckedComboBoxSklady"
        Me.BCheckedComboBoxSklady.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxSklady.NoUpAndDown = False
        Me.BCheckedComboBoxSklady.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxSklady.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxSklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxSklady.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxSklady.Properties.NullValuePrompt = "Všetky sklady"
        Me.BCheckedComboBoxSklady.Size = New System.Drawing.Size(279, 20)
        Me.BCheckedComboBoxSklady.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxSklady.TabIndex = 7
        '
        'CheckedComboEditOrganizacie
        '
        Me.CheckedComboEditOrganizacie.EnterMoveNextControl = True
        Me.CheckedComboEditOrganizacie.HodnotaAutomatickyPamatat = True
        Me.CheckedComboEditOrganizacie.Location = New System.Drawing.Point(101, 108)
        Me.CheckedComboEditOrganizacie.Name = "CheckedComboEditOrganizacie"
        Me.CheckedComboEditOrganizacie.NoCriteriaAutoHodnota = False
        Me.CheckedComboEditOrganizacie.NoUpAndDown = False
        Me.CheckedComboEditOrganizacie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.CheckedComboEditOrganizacie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CheckedComboEditOrganizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboEditOrganizacie.Properties.IncrementalSearch = True
        Me.CheckedComboEditOrganizacie.Properties.NullText = "Všetky organizácie"
        Me.CheckedComboEditOrganizacie.Properties.NullValuePrompt = "Všetky organizácie"
        Me.CheckedComboEditOrganizacie.Size = New System.Drawing.Size(279, 20)
        Me.CheckedComboEditOrganizacie.StyleController = Me.BLayoutControlMain
        Me.CheckedComboEditOrganizacie.TabIndex = 5
        '
        'BCheckedComboBoxVytvoril
        '
        Me.BCheckedComboBoxVytvoril.EnterMoveNextControl = True
        Me.BCheckedComboBoxVytvoril.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxVytvoril.Location = New System.Drawing.Point(101, 132)
        Me.BCheckedComboBoxVytvoril.Name = "BCheckedComboBoxVytvoril"
        Me.BCheckedComboBoxVytvoril.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxVytvoril.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxVytvoril.Properties.NullText = "Všetci používatelia"
        Me.BCheckedComboBoxVytvoril.Properties.NullValuePrompt = "Všetci používatelia"
        Me.BCheckedComboBoxVytvoril.Size = New System.Drawing.Size(279, 20)
        Me.BCheckedComboBoxVytvoril.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxVytvoril.TabIndex = 15
        '
        'BCheckedComboBoxVytvorilFA
        '
        Me.BCheckedComboBoxVytvorilFA.EnterMoveNextControl = True
        Me.BCheckedComboBoxVytvorilFA.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxVytvorilFA.Location = New System.Drawing.Point(101, 156)
        Me.BCheckedComboBoxVytvorilFA.Name = "BCheckedComboBoxVytvorilFA"
        Me.BCheckedComboBoxVytvorilFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxVytvorilFA.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxVytvorilFA.Properties.NullText = "Všetci používatelia"
        Me.BCheckedComboBoxVytvorilFA.Properties.NullValuePrompt = "Všetci používatelia"
        Me.BCheckedComboBoxVytvorilFA.Size = New System.Drawing.Size(279, 20)
        Me.BCheckedComboBoxVytvorilFA.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxVytvorilFA.TabIndex = 16
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.BLayoutControlItemOK, Me.BLayoutControlItemZrusit, Me.BEmptySpaceItem2, Me.BEmptySpaceItem1, Me.layZobrazitPo, Me.layDatumOd, Me.laySklady, Me.layOrganizacie, Me.layVytvoril, Me.layVytvorilFA, Me.laySchovatPrazdneRiadky, Me.BEmptySpaceItem4, Me.layCisloDokladuOd, Me.layDatumDo, Me.layCisloDokladuDo, Me.BEmptySpaceItem3, Me.BEmptySpaceItem5})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(408, 267)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 221)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(111, 26)
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(111, 221)
        Me.BLayoutControlItemOK.MaxSize = New System.Drawing.Size(137, 26)
        Me.BLayoutControlItemOK.MinSize = New System.Drawing.Size(137, 26)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(137, 26)
        Me.BLayoutControlItemOK.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(248, 221)
        Me.BLayoutControlItemZrusit.MaxSize = New System.Drawing.Size(140, 26)
        Me.BLayoutControlItemZrusit.MinSize = New System.Drawing.Size(140, 26)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(140, 26)
        Me.BLayoutControlItemZrusit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 192)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(388, 29)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(217, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(171, 24)
        '
        'layZobrazitPo
        '
        Me.layZobrazitPo.Control = Me.BImageComboBoxEditZobrazitPo
        Me.layZobrazitPo.Location = New System.Drawing.Point(0, 0)
        Me.layZobrazitPo.MaxSize = New System.Drawing.Size(217, 24)
        Me.layZobrazitPo.MinSize = New System.Drawing.Size(217, 24)
        Me.layZobrazitPo.Name = "layZobrazitPo"
        Me.layZobrazitPo.Size = New System.Drawing.Size(217, 24)
        Me.layZobrazitPo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layZobrazitPo.Text = "Zobraziť"
        Me.layZobrazitPo.TextSize = New System.Drawing.Size(77, 13)
        '
        'layDatumOd
        '
        Me.layDatumOd.Control = Me.BDateEditDatumOd
        Me.layDatumOd.Location = New System.Drawing.Point(0, 24)
        Me.layDatumOd.MaxSize = New System.Drawing.Size(217, 24)
        Me.layDatumOd.MinSize = New System.Drawing.Size(217, 24)
        Me.layDatumOd.Name = "layDatumOd"
        Me.layDatumOd.Size = New System.Drawing.Size(217, 24)
        Me.layDatumOd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layDatumOd.Text = "Dátum od"
        Me.layDatumOd.TextSize = New System.Drawing.Size(77, 13)
        '
        'laySklady
        '
        Me.laySklady.Control = Me.BCheckedComboBoxSklady
        Me.laySklady.CustomizationFormText = "Sklady"
        Me.laySklady.Location = New System.Drawing.Point(0, 72)
        Me.laySklady.Name = "laySklady"
        Me.laySklady.Size = New System.Drawing.Size(372, 24)
        Me.laySklady.Text = "Sklady"
        Me.laySklady.TextSize = New System.Drawing.Size(77, 13)
        '
        'layOrganizacie
        '
        Me.layOrganizacie.Control = Me.CheckedComboEditOrganizacie
        Me.layOrganizacie.CustomizationFormText = "Organizácie"
        Me.layOrganizacie.Location = New System.Drawing.Point(0, 96)
        Me.layOrganizacie.Name = "layOrganizacie"
        Me.layOrganizacie.Size = New System.Drawing.Size(372, 24)
        Me.layOrganizacie.Text = "Organizácie"
        Me.layOrganizacie.TextSize = New System.Drawing.Size(77, 13)
        '
        'layVytvoril
        '
        Me.layVytvoril.Control = Me.BCheckedComboBoxVytvoril
        Me.layVytvoril.Location = New System.Drawing.Point(0, 120)
        Me.layVytvoril.Name = "layVytvoril"
        Me.layVytvoril.Size = New System.Drawing.Size(372, 24)
        Me.layVytvoril.Text = "Vytvoril"
        Me.layVytvoril.TextSize = New System.Drawing.Size(77, 13)
        '
        'layVytvorilFA
        '
        Me.layVytvorilFA.Control = Me.BCheckedComboBoxVytvorilFA
        Me.layVytvorilFA.Location = New System.Drawing.Point(0, 144)
        Me.layVytvorilFA.Name = "layVytvorilFA"
        Me.layVytvorilFA.Size = New System.Drawing.Size(372, 24)
        Me.layVytvorilFA.Text = "Vytvoril FA"
        Me.layVytvorilFA.TextSize = New System.Drawing.Size(77, 13)
        '
        'laySchovatPrazdneRiadky
        '
        Me.laySchovatPrazdneRiadky.Control = Me.BCheckEditSchovatPrazdneRiadky
        Me.laySchovatPrazdneRiadky.Location = New System.Drawing.Point(0, 168)
        Me.laySchovatPrazdneRiadky.Name = "laySchovatPrazdneRiadky"
        Me.laySchovatPrazdneRiadky.Size = New System.Drawing.Size(217, 24)
        Me.laySchovatPrazdneRiadky.Text = "Schovať prázdne riadky"
        Me.laySchovatPrazdneRiadky.TextVisible = False
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(217, 168)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(171, 24)
        '
        'layCisloDokladuOd
        '
        Me.layCisloDokladuOd.Control = Me.BCalcEditCisloDokladuOd
        Me.layCisloDokladuOd.Location = New System.Drawing.Point(0, 48)
        Me.layCisloDokladuOd.MaxSize = New System.Drawing.Size(217, 24)
        Me.layCisloDokladuOd.MinSize = New System.Drawing.Size(217, 24)
        Me.layCisloDokladuOd.Name = "layCisloDokladuOd"
        Me.layCisloDokladuOd.Size = New System.Drawing.Size(217, 24)
        Me.layCisloDokladuOd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layCisloDokladuOd.Text = "Číslo dokladu od"
        Me.layCisloDokladuOd.TextSize = New System.Drawing.Size(77, 13)
        '
        'layDatumDo
        '
        Me.layDatumDo.Control = Me.BDateEditDatumDo
        Me.layDatumDo.CustomizationFormText = "Dátum do"
        Me.layDatumDo.Location = New System.Drawing.Point(217, 24)
        Me.layDatumDo.MaxSize = New System.Drawing.Size(155, 24)
        Me.layDatumDo.MinSize = New System.Drawing.Size(155, 24)
        Me.layDatumDo.Name = "layDatumDo"
        Me.layDatumDo.Size = New System.Drawing.Size(155, 24)
        Me.layDatumDo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layDatumDo.Text = "  do"
        Me.layDatumDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDatumDo.TextSize = New System.Drawing.Size(18, 13)
        Me.layDatumDo.TextToControlDistance = 5
        '
        'layCisloDokladuDo
        '
        Me.layCisloDokladuDo.Control = Me.BCalcEditCisloDokladuDo
        Me.layCisloDokladuDo.CustomizationFormText = "Číslo dokladu do"
        Me.layCisloDokladuDo.Location = New System.Drawing.Point(217, 48)
        Me.layCisloDokladuDo.MaxSize = New System.Drawing.Size(155, 24)
        Me.layCisloDokladuDo.MinSize = New System.Drawing.Size(155, 24)
        Me.layCisloDokladuDo.Name = "layCisloDokladuDo"
        Me.layCisloDokladuDo.Size = New System.Drawing.Size(155, 24)
        Me.layCisloDokladuDo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layCisloDokladuDo.Text = "  do"
        Me.layCisloDokladuDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layCisloDokladuDo.TextSize = New System.Drawing.Size(18, 13)
        Me.layCisloDokladuDo.TextToControlDistance = 5
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(372, 24)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(16, 48)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(372, 72)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(16, 96)
        '
        'FormParametrePrehladu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(408, 267)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FormParametrePrehladu"
        Me.Text = "Parametre prehľadu"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCalcEditCisloDokladuDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCisloDokladuOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSchovatPrazdneRiadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZobrazitPo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxVytvoril.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxVytvorilFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZobrazitPo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVytvoril, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVytvorilFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySchovatPrazdneRiadky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCisloDokladuOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCisloDokladuDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOK As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditZobrazitPo As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents layZobrazitPo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents layDatumOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layDatumDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxSklady As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents laySklady As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents CheckedComboEditOrganizacie As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents layOrganizacie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxVytvoril As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxVytvorilFA As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents layVytvoril As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layVytvorilFA As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSchovatPrazdneRiadky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents laySchovatPrazdneRiadky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditCisloDokladuDo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCisloDokladuOd As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layCisloDokladuOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layCisloDokladuDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem

End Class

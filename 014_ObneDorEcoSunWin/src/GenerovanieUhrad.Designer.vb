<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenerovanieUhrad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenerovanieUhrad))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BImageComboBoxEditFormaUhrady = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditRozdielDo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRozdielOd = New ObneDor.Fw.Win.bCalcEdit()
        Me.BRadioGroupVyberZGridu1 = New ObneDor.Fw.Win.bRadioGroupVyberZGridu()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditDruh = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditUcet = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGenerovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDruh = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemGenerovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEdit1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BImageComboBoxEditFormaUhrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRozdielDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRozdielOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVyberZGridu1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemGenerovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEdit1)
        Me.BLayoutControlMain.Controls.Add(Me.BLabel1)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditFormaUhrady)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditRozdielDo)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditRozdielOd)
        Me.BLayoutControlMain.Controls.Add(Me.BRadioGroupVyberZGridu1)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDruh)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUcet)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonGenerovat)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(913, 186, 450, 400)
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(626, 231)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLabel1
        '
        Me.BLabel1.Location = New System.Drawing.Point(12, 12)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(602, 20)
        Me.BLabel1.TabIndex = 17
        Me.BLabel1.Text = "Výber záznamov"
        '
        'BImageComboBoxEditFormaUhrady
        '
        Me.BImageComboBoxEditFormaUhrady.EnterIndex = 0
        Me.BImageComboBoxEditFormaUhrady.EnterStop = False
        Me.BImageComboBoxEditFormaUhrady.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditFormaUhrady.Location = New System.Drawing.Point(398, 163)
        Me.BImageComboBoxEditFormaUhrady.Name = "BImageComboBoxEditFormaUhrady"
        Me.BImageComboBoxEditFormaUhrady.NoUpAndDown = True
        Me.BImageComboBoxEditFormaUhrady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditFormaUhrady.Size = New System.Drawing.Size(216, 20)
        Me.BImageComboBoxEditFormaUhrady.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditFormaUhrady.TabIndex = 16
        '
        'BCalcEditRozdielDo
        '
        Me.BCalcEditRozdielDo.EnterIndex = 0
        Me.BCalcEditRozdielDo.EnterStop = False
        Me.BCalcEditRozdielDo.HodnotaAutomatickyPamatat = True
        Me.BCalcEditRozdielDo.Location = New System.Drawing.Point(547, 60)
        Me.BCalcEditRozdielDo.Name = "BCalcEditRozdielDo"
        Me.BCalcEditRozdielDo.NemenitDisabledColor = False
        Me.BCalcEditRozdielDo.NezobrazovatKalkulacku = True
        Me.BCalcEditRozdielDo.NezobrazovatNulu = False
        Me.BCalcEditRozdielDo.Size = New System.Drawing.Size(67, 20)
        Me.BCalcEditRozdielDo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditRozdielDo.TabIndex = 15
        Me.BCalcEditRozdielDo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRozdielOd
        '
        Me.BCalcEditRozdielOd.EnterIndex = 0
        Me.BCalcEditRozdielOd.EnterStop = False
        Me.BCalcEditRozdielOd.HodnotaAutomatickyPamatat = True
        Me.BCalcEditRozdielOd.Location = New System.Drawing.Point(398, 60)
        Me.BCalcEditRozdielOd.Name = "BCalcEditRozdielOd"
        Me.BCalcEditRozdielOd.NemenitDisabledColor = False
        Me.BCalcEditRozdielOd.NezobrazovatKalkulacku = True
        Me.BCalcEditRozdielOd.NezobrazovatNulu = False
        Me.BCalcEditRozdielOd.Size = New System.Drawing.Size(66, 20)
        Me.BCalcEditRozdielOd.StyleController = Me.BLayoutControlMain
        Me.BCalcEditRozdielOd.TabIndex = 14
        Me.BCalcEditRozdielOd.ZobrazovatNulyZaDesCiarkou = False
        '
        'BRadioGroupVyberZGridu1
        '
        Me.BRadioGroupVyberZGridu1.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupVyberZGridu1.Location = New System.Drawing.Point(12, 36)
        Me.BRadioGroupVyberZGridu1.Name = "BRadioGroupVyberZGridu1"
        Me.BRadioGroupVyberZGridu1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVyberZGridu1.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVyberZGridu1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVyberZGridu1.Properties.Columns = 2
        Me.BRadioGroupVyberZGridu1.Size = New System.Drawing.Size(293, 55)
        Me.BRadioGroupVyberZGridu1.StyleController = Me.BLayoutControlMain
        Me.BRadioGroupVyberZGridu1.TabIndex = 12
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatum.Location = New System.Drawing.Point(398, 139)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(216, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum.TabIndex = 9
        '
        'BLookUpEditDruh
        '
        Me.BLookUpEditDruh.DajLenPrezeranie = False
        Me.BLookUpEditDruh.EditValueObject = Nothing
        Me.BLookUpEditDruh.EnterIndex = 0
        Me.BLookUpEditDruh.EnterStop = False
        Me.BLookUpEditDruh.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditDruh.Location = New System.Drawing.Point(91, 139)
        Me.BLookUpEditDruh.Name = "BLookUpEditDruh"
        Me.BLookUpEditDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruh.NoUpAndDown = True
        Me.BLookUpEditDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDruh.Size = New System.Drawing.Size(214, 20)
        Me.BLookUpEditDruh.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditDruh.TabIndex = 8
        Me.BLookUpEditDruh.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcet
        '
        Me.BLookUpEditUcet.DajLenPrezeranie = False
        Me.BLookUpEditUcet.EditValueObject = Nothing
        Me.BLookUpEditUcet.EnterIndex = 0
        Me.BLookUpEditUcet.EnterStop = False
        Me.BLookUpEditUcet.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditUcet.Location = New System.Drawing.Point(91, 163)
        Me.BLookUpEditUcet.Name = "BLookUpEditUcet"
        Me.BLookUpEditUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcet.NoUpAndDown = True
        Me.BLookUpEditUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUcet.Size = New System.Drawing.Size(214, 20)
        Me.BLookUpEditUcet.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditUcet.TabIndex = 7
        Me.BLookUpEditUcet.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(314, 197)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(300, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonGenerovat
        '
        Me.BSimpleButtonGenerovat.EnterIndex = 0
        Me.BSimpleButtonGenerovat.EnterMoveNextControl = False
        Me.BSimpleButtonGenerovat.EnterStop = False
        Me.BSimpleButtonGenerovat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGenerovat.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonGenerovat.Location = New System.Drawing.Point(12, 197)
        Me.BSimpleButtonGenerovat.Name = "BSimpleButtonGenerovat"
        Me.BSimpleButtonGenerovat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerovat.Size = New System.Drawing.Size(298, 22)
        Me.BSimpleButtonGenerovat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonGenerovat.TabIndex = 4
        Me.BSimpleButtonGenerovat.Text = "Generovať"
        '
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemZrusit, Me.EmptySpaceItem2, Me.LayoutControlItemDruh, Me.LayoutControlItemGenerovat, Me.BEmptySpaceItem2, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.BEmptySpaceItem3, Me.BLayoutControlItem5, Me.BEmptySpaceItem4, Me.BLayoutControlItem6, Me.BLayoutControlItem3, Me.LayoutControlItemDatum, Me.LayoutControlItemUcet, Me.BLayoutControlItem1})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(626, 231)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'LayoutControlItemZrusit
        '
        Me.LayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItemZrusit.Location = New System.Drawing.Point(302, 185)
        Me.LayoutControlItemZrusit.Name = "LayoutControlItemZrusit"
        Me.LayoutControlItemZrusit.Size = New System.Drawing.Size(304, 26)
        Me.LayoutControlItemZrusit.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(297, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 151)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemDruh
        '
        Me.LayoutControlItemDruh.Control = Me.BLookUpEditDruh
        Me.LayoutControlItemDruh.Location = New System.Drawing.Point(0, 127)
        Me.LayoutControlItemDruh.Name = "LayoutControlItemDruh"
        Me.LayoutControlItemDruh.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItemDruh.Text = "Druh dokladu"
        Me.LayoutControlItemDruh.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItemGenerovat
        '
        Me.LayoutControlItemGenerovat.Control = Me.BSimpleButtonGenerovat
        Me.LayoutControlItemGenerovat.Location = New System.Drawing.Point(0, 185)
        Me.LayoutControlItemGenerovat.Name = "LayoutControlItemGenerovat"
        Me.LayoutControlItemGenerovat.Size = New System.Drawing.Size(302, 26)
        Me.LayoutControlItemGenerovat.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 175)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(606, 10)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BRadioGroupVyberZGridu1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(297, 59)
        Me.BLayoutControlItem2.Text = "Výber záznamov"
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditRozdielOd
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(307, 48)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(149, 24)
        Me.BLayoutControlItem4.Text = "rozdiel od"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(67, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 83)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(297, 44)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditRozdielDo
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(456, 48)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(150, 24)
        Me.BLayoutControlItem5.Text = "rozdiel do"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(67, 13)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(307, 72)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(299, 55)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BLabel1
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(606, 24)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BImageComboBoxEditFormaUhrady
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(307, 151)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(299, 24)
        Me.BLayoutControlItem3.Text = "Forma úhrady"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItemDatum
        '
        Me.LayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.LayoutControlItemDatum.Location = New System.Drawing.Point(307, 127)
        Me.LayoutControlItemDatum.Name = "LayoutControlItemDatum"
        Me.LayoutControlItemDatum.Size = New System.Drawing.Size(299, 24)
        Me.LayoutControlItemDatum.Text = "Dátum"
        Me.LayoutControlItemDatum.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItemUcet
        '
        Me.LayoutControlItemUcet.Control = Me.BLookUpEditUcet
        Me.LayoutControlItemUcet.Location = New System.Drawing.Point(0, 151)
        Me.LayoutControlItemUcet.Name = "LayoutControlItemUcet"
        Me.LayoutControlItemUcet.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItemUcet.Text = "Účet"
        Me.LayoutControlItemUcet.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(273, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(274, 96)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(302, 72)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(304, 113)
        '
        'BCheckEdit1
        '
        Me.BCheckEdit1.EnterIndex = 0
        Me.BCheckEdit1.EnterStop = False
        Me.BCheckEdit1.HodnotaAutomatickyPamatat = True
        Me.BCheckEdit1.Location = New System.Drawing.Point(319, 36)
        Me.BCheckEdit1.Name = "BCheckEdit1"
        Me.BCheckEdit1.Properties.Caption = "Použiť rozdiel"
        Me.BCheckEdit1.Size = New System.Drawing.Size(295, 20)
        Me.BCheckEdit1.StyleController = Me.BLayoutControlMain
        Me.BCheckEdit1.TabIndex = 18
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEdit1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(307, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(299, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GenerovanieUhrad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(626, 231)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GenerovanieUhrad"
        Me.Text = "Hromadné generovanie úhrad"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BImageComboBoxEditFormaUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRozdielDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRozdielOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVyberZGridu1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemGenerovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonGenerovat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemGenerovat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUcet As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemUcet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDruh As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemDruh As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Public WithEvents BRadioGroupVyberZGridu1 As ObneDor.Fw.Win.bRadioGroupVyberZGridu
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Public WithEvents BCalcEditRozdielDo As ObneDor.Fw.Win.bCalcEdit
    Public WithEvents BCalcEditRozdielOd As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BImageComboBoxEditFormaUhrady As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEdit1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class

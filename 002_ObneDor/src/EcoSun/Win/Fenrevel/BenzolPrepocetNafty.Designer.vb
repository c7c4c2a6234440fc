Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BenzolPrepocetNafty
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.ButtonResetTeplotu = New ObneDor.Fw.Win.bSimpleButton()
        Me.ButtonResetSucinitel = New ObneDor.Fw.Win.bSimpleButton()
        Me.LabelVyslMnozstvo = New ObneDor.Fw.Win.bLabel()
        Me.ButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.ButtonUloz = New ObneDor.Fw.Win.bSimpleButton()
        Me.EditVyslMnozstvo = New ObneDor.Fw.Win.bCalcEdit()
        Me.LabelTeplotnySucRoztaznosti = New ObneDor.Fw.Win.bLabel()
        Me.LabelRefTeplota = New ObneDor.Fw.Win.bLabel()
        Me.EditTeplotnySucRoztaznosti = New ObneDor.Fw.Win.bCalcEdit()
        Me.EditRefTeplota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabel3 = New ObneDor.Fw.Win.bLabel()
        Me.LabelHustota = New ObneDor.Fw.Win.bLabel()
        Me.LabelMnozstvo = New ObneDor.Fw.Win.bLabel()
        Me.EditTeplota = New ObneDor.Fw.Win.bCalcEdit()
        Me.EditHustota = New ObneDor.Fw.Win.bCalcEdit()
        Me.EditMnozstvo = New ObneDor.Fw.Win.bCalcEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutHustota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutTeplota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutJednotkaMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutJednotkaHustota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutJednotkaTeplota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutRefTeplota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.ControlTeplotnySucRoztaznosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutJednotkaRefTeplota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutJednotkaTeplSucRozt = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutVyslMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutUloz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZrus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutJednotkaVyslMnostvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutResetSucinitel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutResetTeplotu = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.EditVyslMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditTeplotnySucRoztaznosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditRefTeplota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditTeplota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditHustota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutHustota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutTeplota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutJednotkaMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutJednotkaHustota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutJednotkaTeplota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutRefTeplota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ControlTeplotnySucRoztaznosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutJednotkaRefTeplota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutJednotkaTeplSucRozt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutVyslMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutUloz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZrus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutJednotkaVyslMnostvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutResetSucinitel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutResetTeplotu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.ButtonResetTeplotu)
        Me.BLayoutControl1.Controls.Add(Me.ButtonResetSucinitel)
        Me.BLayoutControl1.Controls.Add(Me.LabelVyslMnozstvo)
        Me.BLayoutControl1.Controls.Add(Me.ButtonZrus)
        Me.BLayoutControl1.Controls.Add(Me.ButtonUloz)
        Me.BLayoutControl1.Controls.Add(Me.EditVyslMnozstvo)
        Me.BLayoutControl1.Controls.Add(Me.LabelTeplotnySucRoztaznosti)
        Me.BLayoutControl1.Controls.Add(Me.LabelRefTeplota)
        Me.BLayoutControl1.Controls.Add(Me.EditTeplotnySucRoztaznosti)
        Me.BLayoutControl1.Controls.Add(Me.EditRefTeplota)
        Me.BLayoutControl1.Controls.Add(Me.BLabel3)
        Me.BLayoutControl1.Controls.Add(Me.LabelHustota)
        Me.BLayoutControl1.Controls.Add(Me.LabelMnozstvo)
        Me.BLayoutControl1.Controls.Add(Me.EditTeplota)
        Me.BLayoutControl1.Controls.Add(Me.EditHustota)
        Me.BLayoutControl1.Controls.Add(Me.EditMnozstvo)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutResetTeplotu, Me.LayoutResetSucinitel})
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(783, 142, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(399, 258)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'ButtonResetTeplotu
        '
        Me.ButtonResetTeplotu.EnterIndex = 0
        Me.ButtonResetTeplotu.EnterMoveNextControl = False
        Me.ButtonResetTeplotu.EnterStop = False
        Me.ButtonResetTeplotu.Location = New System.Drawing.Point(322, 96)
        Me.ButtonResetTeplotu.Name = "ButtonResetTeplotu"
        Me.ButtonResetTeplotu.PaintDisabledAsEnabled = False
        Me.ButtonResetTeplotu.Size = New System.Drawing.Size(133, 22)
        Me.ButtonResetTeplotu.StyleController = Me.BLayoutControl1
        Me.ButtonResetTeplotu.TabIndex = 19
        Me.ButtonResetTeplotu.Text = "Reset referenčnej teploty"
        '
        'ButtonResetSucinitel
        '
        Me.ButtonResetSucinitel.EnterIndex = 0
        Me.ButtonResetSucinitel.EnterMoveNextControl = False
        Me.ButtonResetSucinitel.EnterStop = False
        Me.ButtonResetSucinitel.Location = New System.Drawing.Point(322, 96)
        Me.ButtonResetSucinitel.Name = "ButtonResetSucinitel"
        Me.ButtonResetSucinitel.PaintDisabledAsEnabled = False
        Me.ButtonResetSucinitel.Size = New System.Drawing.Size(133, 22)
        Me.ButtonResetSucinitel.StyleController = Me.BLayoutControl1
        Me.ButtonResetSucinitel.TabIndex = 18
        Me.ButtonResetSucinitel.Text = "Reset súčiniteľa"
        '
        'LabelVyslMnozstvo
        '
        Me.LabelVyslMnozstvo.Location = New System.Drawing.Point(332, 160)
        Me.LabelVyslMnozstvo.Name = "LabelVyslMnozstvo"
        Me.LabelVyslMnozstvo.Size = New System.Drawing.Size(36, 20)
        Me.LabelVyslMnozstvo.TabIndex = 17
        Me.LabelVyslMnozstvo.Text = "litre"
        Me.LabelVyslMnozstvo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonZrus
        '
        Me.ButtonZrus.EnterIndex = 0
        Me.ButtonZrus.EnterMoveNextControl = False
        Me.ButtonZrus.EnterStop = False
        Me.ButtonZrus.Location = New System.Drawing.Point(201, 223)
        Me.ButtonZrus.Name = "ButtonZrus"
        Me.ButtonZrus.PaintDisabledAsEnabled = False
        Me.ButtonZrus.Size = New System.Drawing.Size(186, 23)
        Me.ButtonZrus.StyleController = Me.BLayoutControl1
        Me.ButtonZrus.TabIndex = 16
        Me.ButtonZrus.Text = "Zrušiť"
        '
        'ButtonUloz
        '
        Me.ButtonUloz.EnterIndex = 0
        Me.ButtonUloz.EnterMoveNextControl = False
        Me.ButtonUloz.EnterStop = False
        Me.ButtonUloz.Location = New System.Drawing.Point(12, 223)
        Me.ButtonUloz.Name = "ButtonUloz"
        Me.ButtonUloz.PaintDisabledAsEnabled = False
        Me.ButtonUloz.Size = New System.Drawing.Size(185, 23)
        Me.ButtonUloz.StyleController = Me.BLayoutControl1
        Me.ButtonUloz.TabIndex = 15
        Me.ButtonUloz.Text = "Uložiť"
        '
        'EditVyslMnozstvo
        '
        Me.EditVyslMnozstvo.EnterIndex = 0
        Me.EditVyslMnozstvo.EnterStop = False
        Me.EditVyslMnozstvo.HodnotaAutomatickyPamatat = False
        Me.EditVyslMnozstvo.Location = New System.Drawing.Point(171, 160)
        Me.EditVyslMnozstvo.Name = "EditVyslMnozstvo"
        Me.EditVyslMnozstvo.NemenitDisabledColor = False
        Me.EditVyslMnozstvo.NezobrazovatKalkulacku = True
        Me.EditVyslMnozstvo.NezobrazovatNulu = False
        Me.EditVyslMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditVyslMnozstvo.Properties.Mask.EditMask = "n3"
        Me.EditVyslMnozstvo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EditVyslMnozstvo.Size = New System.Drawing.Size(157, 20)
        Me.EditVyslMnozstvo.StyleController = Me.BLayoutControl1
        Me.EditVyslMnozstvo.TabIndex = 14
        Me.EditVyslMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'LabelTeplotnySucRoztaznosti
        '
        Me.LabelTeplotnySucRoztaznosti.Location = New System.Drawing.Point(332, 120)
        Me.LabelTeplotnySucRoztaznosti.Name = "LabelTeplotnySucRoztaznosti"
        Me.LabelTeplotnySucRoztaznosti.Size = New System.Drawing.Size(33, 20)
        Me.LabelTeplotnySucRoztaznosti.TabIndex = 13
        Me.LabelTeplotnySucRoztaznosti.Text = "1/°C"
        Me.LabelTeplotnySucRoztaznosti.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRefTeplota
        '
        Me.LabelRefTeplota.Location = New System.Drawing.Point(332, 96)
        Me.LabelRefTeplota.Name = "LabelRefTeplota"
        Me.LabelRefTeplota.Size = New System.Drawing.Size(33, 20)
        Me.LabelRefTeplota.TabIndex = 12
        Me.LabelRefTeplota.Text = "°C"
        Me.LabelRefTeplota.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EditTeplotnySucRoztaznosti
        '
        Me.EditTeplotnySucRoztaznosti.EnterIndex = 0
        Me.EditTeplotnySucRoztaznosti.EnterStop = False
        Me.EditTeplotnySucRoztaznosti.HodnotaAutomatickyPamatat = False
        Me.EditTeplotnySucRoztaznosti.Location = New System.Drawing.Point(171, 120)
        Me.EditTeplotnySucRoztaznosti.Name = "EditTeplotnySucRoztaznosti"
        Me.EditTeplotnySucRoztaznosti.NemenitDisabledColor = False
        Me.EditTeplotnySucRoztaznosti.NezobrazovatKalkulacku = True
        Me.EditTeplotnySucRoztaznosti.NezobrazovatNulu = False
        Me.EditTeplotnySucRoztaznosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditTeplotnySucRoztaznosti.Properties.ReadOnly = True
        Me.EditTeplotnySucRoztaznosti.Size = New System.Drawing.Size(157, 20)
        Me.EditTeplotnySucRoztaznosti.StyleController = Me.BLayoutControl1
        Me.EditTeplotnySucRoztaznosti.TabIndex = 11
        Me.EditTeplotnySucRoztaznosti.ZobrazovatNulyZaDesCiarkou = False
        '
        'EditRefTeplota
        '
        Me.EditRefTeplota.EnterIndex = 0
        Me.EditRefTeplota.EnterStop = False
        Me.EditRefTeplota.HodnotaAutomatickyPamatat = False
        Me.EditRefTeplota.Location = New System.Drawing.Point(171, 96)
        Me.EditRefTeplota.Name = "EditRefTeplota"
        Me.EditRefTeplota.NemenitDisabledColor = False
        Me.EditRefTeplota.NezobrazovatKalkulacku = True
        Me.EditRefTeplota.NezobrazovatNulu = False
        Me.EditRefTeplota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditRefTeplota.Properties.ReadOnly = True
        Me.EditRefTeplota.Size = New System.Drawing.Size(157, 20)
        Me.EditRefTeplota.StyleController = Me.BLayoutControl1
        Me.EditRefTeplota.TabIndex = 10
        Me.EditRefTeplota.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabel3
        '
        Me.BLabel3.Location = New System.Drawing.Point(332, 60)
        Me.BLabel3.Name = "BLabel3"
        Me.BLabel3.Size = New System.Drawing.Size(45, 20)
        Me.BLabel3.TabIndex = 9
        Me.BLabel3.Text = "°C"
        Me.BLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelHustota
        '
        Me.LabelHustota.Location = New System.Drawing.Point(332, 36)
        Me.LabelHustota.Name = "LabelHustota"
        Me.LabelHustota.Size = New System.Drawing.Size(45, 20)
        Me.LabelHustota.TabIndex = 8
        Me.LabelHustota.Text = "kg/m³"
        Me.LabelHustota.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMnozstvo
        '
        Me.LabelMnozstvo.Location = New System.Drawing.Point(332, 12)
        Me.LabelMnozstvo.Name = "LabelMnozstvo"
        Me.LabelMnozstvo.Size = New System.Drawing.Size(45, 20)
        Me.LabelMnozstvo.TabIndex = 7
        Me.LabelMnozstvo.Text = "litre"
        Me.LabelMnozstvo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EditTeplota
        '
        Me.EditTeplota.EnterIndex = 0
        Me.EditTeplota.EnterStop = False
        Me.EditTeplota.HodnotaAutomatickyPamatat = False
        Me.EditTeplota.Location = New System.Drawing.Point(171, 60)
        Me.EditTeplota.Name = "EditTeplota"
        Me.EditTeplota.NemenitDisabledColor = False
        Me.EditTeplota.NezobrazovatKalkulacku = True
        Me.EditTeplota.NezobrazovatNulu = False
        Me.EditTeplota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditTeplota.Size = New System.Drawing.Size(157, 20)
        Me.EditTeplota.StyleController = Me.BLayoutControl1
        Me.EditTeplota.TabIndex = 6
        Me.EditTeplota.ZobrazovatNulyZaDesCiarkou = False
        '
        'EditHustota
        '
        Me.EditHustota.EnterIndex = 0
        Me.EditHustota.EnterStop = False
        Me.EditHustota.HodnotaAutomatickyPamatat = False
        Me.EditHustota.Location = New System.Drawing.Point(171, 36)
        Me.EditHustota.Name = "EditHustota"
        Me.EditHustota.NemenitDisabledColor = False
        Me.EditHustota.NezobrazovatKalkulacku = True
        Me.EditHustota.NezobrazovatNulu = False
        Me.EditHustota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditHustota.Size = New System.Drawing.Size(157, 20)
        Me.EditHustota.StyleController = Me.BLayoutControl1
        Me.EditHustota.TabIndex = 5
        Me.EditHustota.ZobrazovatNulyZaDesCiarkou = False
        '
        'EditMnozstvo
        '
        Me.EditMnozstvo.EnterIndex = 0
        Me.EditMnozstvo.EnterStop = False
        Me.EditMnozstvo.HodnotaAutomatickyPamatat = False
        Me.EditMnozstvo.Location = New System.Drawing.Point(171, 12)
        Me.EditMnozstvo.Name = "EditMnozstvo"
        Me.EditMnozstvo.NemenitDisabledColor = False
        Me.EditMnozstvo.NezobrazovatKalkulacku = True
        Me.EditMnozstvo.NezobrazovatNulu = False
        Me.EditMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditMnozstvo.Size = New System.Drawing.Size(157, 20)
        Me.EditMnozstvo.StyleController = Me.BLayoutControl1
        Me.EditMnozstvo.TabIndex = 4
        Me.EditMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutMnozstvo, Me.LayoutHustota, Me.LayoutTeplota, Me.LayoutJednotkaMnozstvo, Me.LayoutJednotkaHustota, Me.LayoutJednotkaTeplota, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutRefTeplota, Me.ControlTeplotnySucRoztaznosti, Me.EmptySpaceItem4, Me.LayoutJednotkaRefTeplota, Me.LayoutJednotkaTeplSucRozt, Me.LayoutVyslMnozstvo, Me.LayoutUloz, Me.LayoutZrus, Me.EmptySpaceItem1, Me.EmptySpaceItem6, Me.LayoutJednotkaVyslMnostvo, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem5, Me.EmptySpaceItem7})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(399, 258)
        Me.Root.TextVisible = False
        '
        'LayoutMnozstvo
        '
        Me.LayoutMnozstvo.Control = Me.EditMnozstvo
        Me.LayoutMnozstvo.Location = New System.Drawing.Point(10, 0)
        Me.LayoutMnozstvo.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutMnozstvo.MinSize = New System.Drawing.Size(203, 24)
        Me.LayoutMnozstvo.Name = "LayoutMnozstvo"
        Me.LayoutMnozstvo.Size = New System.Drawing.Size(310, 24)
        Me.LayoutMnozstvo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutMnozstvo.Text = "Množstvo:"
        Me.LayoutMnozstvo.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutHustota
        '
        Me.LayoutHustota.Control = Me.EditHustota
        Me.LayoutHustota.Location = New System.Drawing.Point(10, 24)
        Me.LayoutHustota.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutHustota.MinSize = New System.Drawing.Size(203, 24)
        Me.LayoutHustota.Name = "LayoutHustota"
        Me.LayoutHustota.Size = New System.Drawing.Size(310, 24)
        Me.LayoutHustota.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutHustota.Text = "Hustota:"
        Me.LayoutHustota.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutTeplota
        '
        Me.LayoutTeplota.Control = Me.EditTeplota
        Me.LayoutTeplota.Location = New System.Drawing.Point(10, 48)
        Me.LayoutTeplota.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutTeplota.MinSize = New System.Drawing.Size(203, 24)
        Me.LayoutTeplota.Name = "LayoutTeplota"
        Me.LayoutTeplota.Size = New System.Drawing.Size(310, 24)
        Me.LayoutTeplota.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutTeplota.Text = "Teplota:"
        Me.LayoutTeplota.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutJednotkaMnozstvo
        '
        Me.LayoutJednotkaMnozstvo.Control = Me.LabelMnozstvo
        Me.LayoutJednotkaMnozstvo.Location = New System.Drawing.Point(320, 0)
        Me.LayoutJednotkaMnozstvo.MaxSize = New System.Drawing.Size(49, 0)
        Me.LayoutJednotkaMnozstvo.MinSize = New System.Drawing.Size(49, 24)
        Me.LayoutJednotkaMnozstvo.Name = "LayoutJednotkaMnozstvo"
        Me.LayoutJednotkaMnozstvo.Size = New System.Drawing.Size(49, 24)
        Me.LayoutJednotkaMnozstvo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutJednotkaMnozstvo.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutJednotkaMnozstvo.TextVisible = False
        '
        'LayoutJednotkaHustota
        '
        Me.LayoutJednotkaHustota.Control = Me.LabelHustota
        Me.LayoutJednotkaHustota.Location = New System.Drawing.Point(320, 24)
        Me.LayoutJednotkaHustota.MaxSize = New System.Drawing.Size(49, 0)
        Me.LayoutJednotkaHustota.MinSize = New System.Drawing.Size(49, 24)
        Me.LayoutJednotkaHustota.Name = "LayoutJednotkaHustota"
        Me.LayoutJednotkaHustota.Size = New System.Drawing.Size(49, 24)
        Me.LayoutJednotkaHustota.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutJednotkaHustota.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutJednotkaHustota.TextVisible = False
        '
        'LayoutJednotkaTeplota
        '
        Me.LayoutJednotkaTeplota.Control = Me.BLabel3
        Me.LayoutJednotkaTeplota.Location = New System.Drawing.Point(320, 48)
        Me.LayoutJednotkaTeplota.MaxSize = New System.Drawing.Size(49, 0)
        Me.LayoutJednotkaTeplota.MinSize = New System.Drawing.Size(49, 24)
        Me.LayoutJednotkaTeplota.Name = "LayoutJednotkaTeplota"
        Me.LayoutJednotkaTeplota.Size = New System.Drawing.Size(49, 24)
        Me.LayoutJednotkaTeplota.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutJednotkaTeplota.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutJednotkaTeplota.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(369, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutRefTeplota
        '
        Me.LayoutRefTeplota.Control = Me.EditRefTeplota
        Me.LayoutRefTeplota.Location = New System.Drawing.Point(10, 84)
        Me.LayoutRefTeplota.Name = "LayoutRefTeplota"
        Me.LayoutRefTeplota.Size = New System.Drawing.Size(310, 24)
        Me.LayoutRefTeplota.Text = "Referenčná teplota:"
        Me.LayoutRefTeplota.TextSize = New System.Drawing.Size(146, 13)
        '
        'ControlTeplotnySucRoztaznosti
        '
        Me.ControlTeplotnySucRoztaznosti.Control = Me.EditTeplotnySucRoztaznosti
        Me.ControlTeplotnySucRoztaznosti.Location = New System.Drawing.Point(10, 108)
        Me.ControlTeplotnySucRoztaznosti.Name = "ControlTeplotnySucRoztaznosti"
        Me.ControlTeplotnySucRoztaznosti.Size = New System.Drawing.Size(310, 24)
        Me.ControlTeplotnySucRoztaznosti.Text = "Teplotný súčiniteľ rozťažnosti:"
        Me.ControlTeplotnySucRoztaznosti.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(357, 84)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(22, 48)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutJednotkaRefTeplota
        '
        Me.LayoutJednotkaRefTeplota.Control = Me.LabelRefTeplota
        Me.LayoutJednotkaRefTeplota.Location = New System.Drawing.Point(320, 84)
        Me.LayoutJednotkaRefTeplota.MaxSize = New System.Drawing.Size(37, 0)
        Me.LayoutJednotkaRefTeplota.MinSize = New System.Drawing.Size(37, 24)
        Me.LayoutJednotkaRefTeplota.Name = "LayoutJednotkaRefTeplota"
        Me.LayoutJednotkaRefTeplota.Size = New System.Drawing.Size(37, 24)
        Me.LayoutJednotkaRefTeplota.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutJednotkaRefTeplota.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutJednotkaRefTeplota.TextVisible = False
        '
        'LayoutJednotkaTeplSucRozt
        '
        Me.LayoutJednotkaTeplSucRozt.Control = Me.LabelTeplotnySucRoztaznosti
        Me.LayoutJednotkaTeplSucRozt.Location = New System.Drawing.Point(320, 108)
        Me.LayoutJednotkaTeplSucRozt.MaxSize = New System.Drawing.Size(37, 0)
        Me.LayoutJednotkaTeplSucRozt.MinSize = New System.Drawing.Size(37, 24)
        Me.LayoutJednotkaTeplSucRozt.Name = "LayoutJednotkaTeplSucRozt"
        Me.LayoutJednotkaTeplSucRozt.Size = New System.Drawing.Size(37, 24)
        Me.LayoutJednotkaTeplSucRozt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutJednotkaTeplSucRozt.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutJednotkaTeplSucRozt.TextVisible = False
        '
        'LayoutVyslMnozstvo
        '
        Me.LayoutVyslMnozstvo.Control = Me.EditVyslMnozstvo
        Me.LayoutVyslMnozstvo.Location = New System.Drawing.Point(10, 148)
        Me.LayoutVyslMnozstvo.Name = "LayoutVyslMnozstvo"
        Me.LayoutVyslMnozstvo.Size = New System.Drawing.Size(310, 24)
        Me.LayoutVyslMnozstvo.Text = "Výsledné množstvo:"
        Me.LayoutVyslMnozstvo.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutUloz
        '
        Me.LayoutUloz.Control = Me.ButtonUloz
        Me.LayoutUloz.Location = New System.Drawing.Point(0, 211)
        Me.LayoutUloz.MaxSize = New System.Drawing.Size(0, 27)
        Me.LayoutUloz.MinSize = New System.Drawing.Size(87, 27)
        Me.LayoutUloz.Name = "LayoutUloz"
        Me.LayoutUloz.Size = New System.Drawing.Size(189, 27)
        Me.LayoutUloz.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutUloz.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutUloz.TextVisible = False
        '
        'LayoutZrus
        '
        Me.LayoutZrus.Control = Me.ButtonZrus
        Me.LayoutZrus.Location = New System.Drawing.Point(189, 211)
        Me.LayoutZrus.MaxSize = New System.Drawing.Size(0, 27)
        Me.LayoutZrus.MinSize = New System.Drawing.Size(87, 27)
        Me.LayoutZrus.Name = "LayoutZrus"
        Me.LayoutZrus.Size = New System.Drawing.Size(190, 27)
        Me.LayoutZrus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutZrus.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutZrus.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 172)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(379, 39)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 132)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(379, 16)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutJednotkaVyslMnostvo
        '
        Me.LayoutJednotkaVyslMnostvo.Control = Me.LabelVyslMnozstvo
        Me.LayoutJednotkaVyslMnostvo.Location = New System.Drawing.Point(320, 148)
        Me.LayoutJednotkaVyslMnostvo.MaxSize = New System.Drawing.Size(40, 0)
        Me.LayoutJednotkaVyslMnostvo.MinSize = New System.Drawing.Size(40, 24)
        Me.LayoutJednotkaVyslMnostvo.Name = "LayoutJednotkaVyslMnostvo"
        Me.LayoutJednotkaVyslMnostvo.Size = New System.Drawing.Size(40, 24)
        Me.LayoutJednotkaVyslMnostvo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutJednotkaVyslMnostvo.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutJednotkaVyslMnostvo.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(360, 148)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(19, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 148)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 84)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(379, 12)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutResetSucinitel
        '
        Me.LayoutResetSucinitel.Control = Me.ButtonResetSucinitel
        Me.LayoutResetSucinitel.Location = New System.Drawing.Point(310, 84)
        Me.LayoutResetSucinitel.Name = "LayoutResetSucinitel"
        Me.LayoutResetSucinitel.Size = New System.Drawing.Size(137, 48)
        Me.LayoutResetSucinitel.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutResetSucinitel.TextVisible = False
        Me.LayoutResetSucinitel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutResetTeplotu
        '
        Me.LayoutResetTeplotu.Control = Me.ButtonResetTeplotu
        Me.LayoutResetTeplotu.Location = New System.Drawing.Point(310, 84)
        Me.LayoutResetTeplotu.Name = "LayoutResetTeplotu"
        Me.LayoutResetTeplotu.Size = New System.Drawing.Size(137, 26)
        Me.LayoutResetTeplotu.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutResetTeplotu.TextVisible = False
        Me.LayoutResetTeplotu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BenzolPrepocetNafty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(399, 258)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "BenzolPrepocetNafty"
        Me.Text = "Prepočet nafty"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.EditVyslMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditTeplotnySucRoztaznosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditRefTeplota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditTeplota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditHustota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutHustota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTeplota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutJednotkaMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutJednotkaHustota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutJednotkaTeplota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRefTeplota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ControlTeplotnySucRoztaznosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutJednotkaRefTeplota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutJednotkaTeplSucRozt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutVyslMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutUloz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZrus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutJednotkaVyslMnostvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutResetSucinitel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutResetTeplotu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLabel3 As ObneDor.Fw.Win.bLabel
    Friend WithEvents LabelHustota As ObneDor.Fw.Win.bLabel
    Friend WithEvents LabelMnozstvo As ObneDor.Fw.Win.bLabel
    Friend WithEvents EditTeplota As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents EditHustota As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents EditMnozstvo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutMnozstvo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutHustota As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutTeplota As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutJednotkaMnozstvo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutJednotkaHustota As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutJednotkaTeplota As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LabelVyslMnozstvo As ObneDor.Fw.Win.bLabel
    Friend WithEvents ButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents ButtonUloz As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EditVyslMnozstvo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LabelTeplotnySucRoztaznosti As ObneDor.Fw.Win.bLabel
    Friend WithEvents LabelRefTeplota As ObneDor.Fw.Win.bLabel
    Friend WithEvents EditTeplotnySucRoztaznosti As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents EditRefTeplota As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutRefTeplota As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ControlTeplotnySucRoztaznosti As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutJednotkaRefTeplota As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutJednotkaTeplSucRozt As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutVyslMnozstvo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutUloz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZrus As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutJednotkaVyslMnostvo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ButtonResetTeplotu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents ButtonResetSucinitel As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutResetSucinitel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutResetTeplotu As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

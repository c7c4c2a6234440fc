Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSpotrebnaDan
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
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.ButtonResetTeplotu = New ObneDor.Fw.Win.bSimpleButton()
        Me.ButtonResetSucinitel = New ObneDor.Fw.Win.bSimpleButton()
        Me.ButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.ButtonUloz = New ObneDor.Fw.Win.bSimpleButton()
        Me.EditVyslMnozstvo = New ObneDor.Fw.Win.bCalcEdit()
        Me.EditSpotrebnaDan = New ObneDor.Fw.Win.bCalcEdit()
        Me.EditDovozPrirPercento = New ObneDor.Fw.Win.bCalcEdit()
        Me.EditCloPercento = New ObneDor.Fw.Win.bCalcEdit()
        Me.EditVyslMnozstvo1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.EditCloHodnota = New ObneDor.Fw.Win.bCalcEdit()
        Me.EditDovozPrirHodnota = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutResetTeplotu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutResetSucinitel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutClo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutCloHodnota = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutDovoznaPrirazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutDovoznaPrirazkaHodnota = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutVyslMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutUloz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZrus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutVyslMnozstvo1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutTeplota = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.EditVyslMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditSpotrebnaDan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDovozPrirPercento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditCloPercento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditVyslMnozstvo1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditCloHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDovozPrirHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutResetTeplotu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutResetSucinitel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutClo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCloHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDovoznaPrirazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDovoznaPrirazkaHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutVyslMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutUloz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZrus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutVyslMnozstvo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutTeplota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.ButtonResetTeplotu)
        Me.BLayoutControl1.Controls.Add(Me.ButtonResetSucinitel)
        Me.BLayoutControl1.Controls.Add(Me.ButtonZrus)
        Me.BLayoutControl1.Controls.Add(Me.ButtonUloz)
        Me.BLayoutControl1.Controls.Add(Me.EditVyslMnozstvo)
        Me.BLayoutControl1.Controls.Add(Me.EditSpotrebnaDan)
        Me.BLayoutControl1.Controls.Add(Me.EditDovozPrirPercento)
        Me.BLayoutControl1.Controls.Add(Me.EditCloPercento)
        Me.BLayoutControl1.Controls.Add(Me.EditVyslMnozstvo1)
        Me.BLayoutControl1.Controls.Add(Me.EditCloHodnota)
        Me.BLayoutControl1.Controls.Add(Me.EditDovozPrirHodnota)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutResetTeplotu, Me.LayoutResetSucinitel, Me.LayoutClo, Me.LayoutCloHodnota, Me.BLayoutControlItem1, Me.LayoutDovoznaPrirazka, Me.BLayoutControlItem2, Me.LayoutDovoznaPrirazkaHodnota, Me.LayoutVyslMnozstvo})
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(362, 147, 650, 498)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(267, 118)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLabel2
        '
        Me.BLabel2.Location = New System.Drawing.Point(22, 12)
        Me.BLabel2.Name = "BLabel2"
        Me.BLabel2.Size = New System.Drawing.Size(224, 20)
        Me.BLabel2.TabIndex = 21
        Me.BLabel2.Text = "%"
        Me.BLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLabel1
        '
        Me.BLabel1.Location = New System.Drawing.Point(22, 12)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(224, 20)
        Me.BLabel1.TabIndex = 20
        Me.BLabel1.Text = "%"
        Me.BLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'ButtonZrus
        '
        Me.ButtonZrus.EnterIndex = 0
        Me.ButtonZrus.EnterMoveNextControl = False
        Me.ButtonZrus.EnterStop = False
        Me.ButtonZrus.Location = New System.Drawing.Point(125, 83)
        Me.ButtonZrus.Name = "ButtonZrus"
        Me.ButtonZrus.PaintDisabledAsEnabled = False
        Me.ButtonZrus.Size = New System.Drawing.Size(130, 23)
        Me.ButtonZrus.StyleController = Me.BLayoutControl1
        Me.ButtonZrus.TabIndex = 16
        Me.ButtonZrus.Text = "Zrušiť"
        '
        'ButtonUloz
        '
        Me.ButtonUloz.EnterIndex = 0
        Me.ButtonUloz.EnterMoveNextControl = False
        Me.ButtonUloz.EnterStop = False
        Me.ButtonUloz.Location = New System.Drawing.Point(12, 83)
        Me.ButtonUloz.Name = "ButtonUloz"
        Me.ButtonUloz.PaintDisabledAsEnabled = False
        Me.ButtonUloz.Size = New System.Drawing.Size(109, 23)
        Me.ButtonUloz.StyleController = Me.BLayoutControl1
        Me.ButtonUloz.TabIndex = 15
        Me.ButtonUloz.Text = "Uložiť"
        '
        'EditVyslMnozstvo
        '
        Me.EditVyslMnozstvo.EnterIndex = 0
        Me.EditVyslMnozstvo.EnterStop = False
        Me.EditVyslMnozstvo.HodnotaAutomatickyPamatat = False
        Me.EditVyslMnozstvo.Location = New System.Drawing.Point(120, 70)
        Me.EditVyslMnozstvo.Name = "EditVyslMnozstvo"
        Me.EditVyslMnozstvo.NemenitDisabledColor = False
        Me.EditVyslMnozstvo.NezobrazovatKalkulacku = True
        Me.EditVyslMnozstvo.NezobrazovatNulu = False
        Me.EditVyslMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditVyslMnozstvo.Properties.Mask.EditMask = "n3"
        Me.EditVyslMnozstvo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EditVyslMnozstvo.Size = New System.Drawing.Size(154, 20)
        Me.EditVyslMnozstvo.StyleController = Me.BLayoutControl1
        Me.EditVyslMnozstvo.TabIndex = 14
        Me.EditVyslMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'EditSpotrebnaDan
        '
        Me.EditSpotrebnaDan.EnterIndex = 0
        Me.EditSpotrebnaDan.EnterStop = False
        Me.EditSpotrebnaDan.HodnotaAutomatickyPamatat = False
        Me.EditSpotrebnaDan.Location = New System.Drawing.Point(120, 12)
        Me.EditSpotrebnaDan.Name = "EditSpotrebnaDan"
        Me.EditSpotrebnaDan.NemenitDisabledColor = False
        Me.EditSpotrebnaDan.NezobrazovatKalkulacku = True
        Me.EditSpotrebnaDan.NezobrazovatNulu = False
        Me.EditSpotrebnaDan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditSpotrebnaDan.Size = New System.Drawing.Size(96, 20)
        Me.EditSpotrebnaDan.StyleController = Me.BLayoutControl1
        Me.EditSpotrebnaDan.TabIndex = 6
        Me.EditSpotrebnaDan.ZobrazovatNulyZaDesCiarkou = False
        '
        'EditDovozPrirPercento
        '
        Me.EditDovozPrirPercento.EnterIndex = 0
        Me.EditDovozPrirPercento.EnterStop = False
        Me.EditDovozPrirPercento.HodnotaAutomatickyPamatat = False
        Me.EditDovozPrirPercento.Location = New System.Drawing.Point(125, 12)
        Me.EditDovozPrirPercento.Name = "EditDovozPrirPercento"
        Me.EditDovozPrirPercento.NemenitDisabledColor = False
        Me.EditDovozPrirPercento.NezobrazovatKalkulacku = True
        Me.EditDovozPrirPercento.NezobrazovatNulu = False
        Me.EditDovozPrirPercento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditDovozPrirPercento.Size = New System.Drawing.Size(96, 20)
        Me.EditDovozPrirPercento.StyleController = Me.BLayoutControl1
        Me.EditDovozPrirPercento.TabIndex = 5
        Me.EditDovozPrirPercento.ZobrazovatNulyZaDesCiarkou = False
        '
        'EditCloPercento
        '
        Me.EditCloPercento.EnterIndex = 0
        Me.EditCloPercento.EnterStop = False
        Me.EditCloPercento.HodnotaAutomatickyPamatat = False
        Me.EditCloPercento.Location = New System.Drawing.Point(125, 12)
        Me.EditCloPercento.Name = "EditCloPercento"
        Me.EditCloPercento.NemenitDisabledColor = False
        Me.EditCloPercento.NezobrazovatKalkulacku = True
        Me.EditCloPercento.NezobrazovatNulu = False
        Me.EditCloPercento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditCloPercento.Size = New System.Drawing.Size(96, 20)
        Me.EditCloPercento.StyleController = Me.BLayoutControl1
        Me.EditCloPercento.TabIndex = 4
        Me.EditCloPercento.ZobrazovatNulyZaDesCiarkou = False
        '
        'EditVyslMnozstvo1
        '
        Me.EditVyslMnozstvo1.EnterIndex = 0
        Me.EditVyslMnozstvo1.EnterStop = False
        Me.EditVyslMnozstvo1.HodnotaAutomatickyPamatat = False
        Me.EditVyslMnozstvo1.Location = New System.Drawing.Point(120, 49)
        Me.EditVyslMnozstvo1.Name = "EditVyslMnozstvo1"
        Me.EditVyslMnozstvo1.NemenitDisabledColor = False
        Me.EditVyslMnozstvo1.NezobrazovatKalkulacku = True
        Me.EditVyslMnozstvo1.NezobrazovatNulu = False
        Me.EditVyslMnozstvo1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditVyslMnozstvo1.Properties.Mask.EditMask = "n3"
        Me.EditVyslMnozstvo1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EditVyslMnozstvo1.Size = New System.Drawing.Size(96, 20)
        Me.EditVyslMnozstvo1.StyleController = Me.BLayoutControl1
        Me.EditVyslMnozstvo1.TabIndex = 14
        Me.EditVyslMnozstvo1.ZobrazovatNulyZaDesCiarkou = False
        '
        'EditCloHodnota
        '
        Me.EditCloHodnota.EnterIndex = 0
        Me.EditCloHodnota.EnterStop = False
        Me.EditCloHodnota.HodnotaAutomatickyPamatat = False
        Me.EditCloHodnota.Location = New System.Drawing.Point(353, 12)
        Me.EditCloHodnota.Name = "EditCloHodnota"
        Me.EditCloHodnota.NemenitDisabledColor = False
        Me.EditCloHodnota.NezobrazovatKalkulacku = True
        Me.EditCloHodnota.NezobrazovatNulu = False
        Me.EditCloHodnota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditCloHodnota.Size = New System.Drawing.Size(117, 20)
        Me.EditCloHodnota.StyleController = Me.BLayoutControl1
        Me.EditCloHodnota.TabIndex = 4
        Me.EditCloHodnota.ZobrazovatNulyZaDesCiarkou = False
        '
        'EditDovozPrirHodnota
        '
        Me.EditDovozPrirHodnota.EnterIndex = 0
        Me.EditDovozPrirHodnota.EnterStop = False
        Me.EditDovozPrirHodnota.HodnotaAutomatickyPamatat = False
        Me.EditDovozPrirHodnota.Location = New System.Drawing.Point(125, 12)
        Me.EditDovozPrirHodnota.Name = "EditDovozPrirHodnota"
        Me.EditDovozPrirHodnota.NemenitDisabledColor = False
        Me.EditDovozPrirHodnota.NezobrazovatKalkulacku = True
        Me.EditDovozPrirHodnota.NezobrazovatNulu = False
        Me.EditDovozPrirHodnota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditDovozPrirHodnota.Size = New System.Drawing.Size(345, 20)
        Me.EditDovozPrirHodnota.StyleController = Me.BLayoutControl1
        Me.EditDovozPrirHodnota.TabIndex = 5
        Me.EditDovozPrirHodnota.ZobrazovatNulyZaDesCiarkou = False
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
        'LayoutClo
        '
        Me.LayoutClo.Control = Me.EditCloPercento
        Me.LayoutClo.Location = New System.Drawing.Point(10, 0)
        Me.LayoutClo.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutClo.MinSize = New System.Drawing.Size(203, 24)
        Me.LayoutClo.Name = "LayoutClo"
        Me.LayoutClo.Size = New System.Drawing.Size(203, 24)
        Me.LayoutClo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutClo.Text = "Colná sadzba:"
        Me.LayoutClo.TextSize = New System.Drawing.Size(100, 13)
        '
        'LayoutCloHodnota
        '
        Me.LayoutCloHodnota.Control = Me.EditCloHodnota
        Me.LayoutCloHodnota.CustomizationFormText = "Colná sadzba:"
        Me.LayoutCloHodnota.Location = New System.Drawing.Point(238, 0)
        Me.LayoutCloHodnota.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutCloHodnota.MinSize = New System.Drawing.Size(203, 24)
        Me.LayoutCloHodnota.Name = "LayoutCloHodnota"
        Me.LayoutCloHodnota.Size = New System.Drawing.Size(224, 24)
        Me.LayoutCloHodnota.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutCloHodnota.Text = "Clo:"
        Me.LayoutCloHodnota.TextSize = New System.Drawing.Size(100, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLabel1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(10, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(228, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutDovoznaPrirazka
        '
        Me.LayoutDovoznaPrirazka.Control = Me.EditDovozPrirPercento
        Me.LayoutDovoznaPrirazka.Location = New System.Drawing.Point(10, 0)
        Me.LayoutDovoznaPrirazka.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutDovoznaPrirazka.MinSize = New System.Drawing.Size(203, 24)
        Me.LayoutDovoznaPrirazka.Name = "LayoutDovoznaPrirazka"
        Me.LayoutDovoznaPrirazka.Size = New System.Drawing.Size(203, 24)
        Me.LayoutDovoznaPrirazka.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutDovoznaPrirazka.Text = "Dovozná prirážka:"
        Me.LayoutDovoznaPrirazka.TextSize = New System.Drawing.Size(100, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLabel2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(10, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(228, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'LayoutDovoznaPrirazkaHodnota
        '
        Me.LayoutDovoznaPrirazkaHodnota.Control = Me.EditDovozPrirHodnota
        Me.LayoutDovoznaPrirazkaHodnota.CustomizationFormText = "Dovozná prirážka:"
        Me.LayoutDovoznaPrirazkaHodnota.Location = New System.Drawing.Point(10, 0)
        Me.LayoutDovoznaPrirazkaHodnota.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutDovoznaPrirazkaHodnota.MinSize = New System.Drawing.Size(203, 24)
        Me.LayoutDovoznaPrirazkaHodnota.Name = "LayoutDovoznaPrirazkaHodnota"
        Me.LayoutDovoznaPrirazkaHodnota.Size = New System.Drawing.Size(452, 24)
        Me.LayoutDovoznaPrirazkaHodnota.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutDovoznaPrirazkaHodnota.Text = "Dovozná prirážka:"
        Me.LayoutDovoznaPrirazkaHodnota.TextSize = New System.Drawing.Size(100, 13)
        '
        'LayoutVyslMnozstvo
        '
        Me.LayoutVyslMnozstvo.Control = Me.EditVyslMnozstvo
        Me.LayoutVyslMnozstvo.Location = New System.Drawing.Point(0, 58)
        Me.LayoutVyslMnozstvo.Name = "LayoutVyslMnozstvo"
        Me.LayoutVyslMnozstvo.Size = New System.Drawing.Size(266, 24)
        Me.LayoutVyslMnozstvo.Text = "Dovozné náklady:"
        Me.LayoutVyslMnozstvo.TextSize = New System.Drawing.Size(100, 13)
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.LayoutUloz, Me.LayoutZrus, Me.EmptySpaceItem1, Me.EmptySpaceItem5, Me.LayoutVyslMnozstvo1, Me.BEmptySpaceItem1, Me.LayoutTeplota})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(267, 118)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(208, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(39, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutUloz
        '
        Me.LayoutUloz.Control = Me.ButtonUloz
        Me.LayoutUloz.Location = New System.Drawing.Point(0, 71)
        Me.LayoutUloz.MaxSize = New System.Drawing.Size(0, 27)
        Me.LayoutUloz.MinSize = New System.Drawing.Size(87, 27)
        Me.LayoutUloz.Name = "LayoutUloz"
        Me.LayoutUloz.Size = New System.Drawing.Size(113, 27)
        Me.LayoutUloz.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutUloz.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutUloz.TextVisible = False
        '
        'LayoutZrus
        '
        Me.LayoutZrus.Control = Me.ButtonZrus
        Me.LayoutZrus.Location = New System.Drawing.Point(113, 71)
        Me.LayoutZrus.MaxSize = New System.Drawing.Size(0, 27)
        Me.LayoutZrus.MinSize = New System.Drawing.Size(87, 27)
        Me.LayoutZrus.Name = "LayoutZrus"
        Me.LayoutZrus.Size = New System.Drawing.Size(134, 27)
        Me.LayoutZrus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutZrus.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutZrus.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 61)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(247, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(247, 13)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutVyslMnozstvo1
        '
        Me.LayoutVyslMnozstvo1.Control = Me.EditVyslMnozstvo1
        Me.LayoutVyslMnozstvo1.CustomizationFormText = "Suma dovozných nákladov:"
        Me.LayoutVyslMnozstvo1.Location = New System.Drawing.Point(0, 37)
        Me.LayoutVyslMnozstvo1.Name = "LayoutVyslMnozstvo1"
        Me.LayoutVyslMnozstvo1.Size = New System.Drawing.Size(208, 24)
        Me.LayoutVyslMnozstvo1.Text = "SPOTREBNÁ DAŇ:"
        Me.LayoutVyslMnozstvo1.TextSize = New System.Drawing.Size(105, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(208, 37)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(39, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutTeplota
        '
        Me.LayoutTeplota.Control = Me.EditSpotrebnaDan
        Me.LayoutTeplota.Location = New System.Drawing.Point(0, 0)
        Me.LayoutTeplota.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutTeplota.MinSize = New System.Drawing.Size(203, 24)
        Me.LayoutTeplota.Name = "LayoutTeplota"
        Me.LayoutTeplota.Size = New System.Drawing.Size(208, 24)
        Me.LayoutTeplota.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutTeplota.Text = "Spotrebná daň za MJ:"
        Me.LayoutTeplota.TextSize = New System.Drawing.Size(105, 13)
        '
        'FormSpotrebnaDan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(267, 118)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormSpotrebnaDan"
        Me.Text = "Spotrebná daň"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.EditVyslMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditSpotrebnaDan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDovozPrirPercento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditCloPercento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditVyslMnozstvo1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditCloHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDovozPrirHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutResetTeplotu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutResetSucinitel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutClo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCloHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDovoznaPrirazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDovoznaPrirazkaHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutVyslMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutUloz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZrus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutVyslMnozstvo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTeplota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EditSpotrebnaDan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents EditDovozPrirPercento As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents EditCloPercento As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutClo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutDovoznaPrirazka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutTeplota As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents ButtonUloz As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EditVyslMnozstvo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutVyslMnozstvo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutUloz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZrus As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ButtonResetTeplotu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents ButtonResetSucinitel As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutResetSucinitel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutResetTeplotu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditVyslMnozstvo1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutVyslMnozstvo1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EditCloHodnota As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutCloHodnota As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EditDovozPrirHodnota As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutDovoznaPrirazkaHodnota As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLabel2 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

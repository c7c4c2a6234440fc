Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZadajZalohuODPFV
    Inherits bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZadajZalohuODPFV))
        Me.bLayoutControl = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSpinEditSumaZalohy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabelControlCiara1 = New ObneDor.Fw.Win.bLabelControlCiara()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.bSpinEditPercento = New ObneDor.Fw.Win.bSpinEdit()
        Me.cmdOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSpinEditSumaDokladu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSpinEditCmSumaDokladu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSpinEditCmSumaZalohy = New ObneDor.Fw.Win.bCalcEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.zakladCmLay = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.zalohaCmLay = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.bLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bLayoutControl.SuspendLayout()
        CType(Me.BSpinEditSumaZalohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditPercento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditSumaDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditCmSumaDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditCmSumaZalohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zakladCmLay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zalohaCmLay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bLayoutControl
        '
        Me.bLayoutControl.Controls.Add(Me.BSpinEditSumaZalohy)
        Me.bLayoutControl.Controls.Add(Me.BLabelControlCiara1)
        Me.bLayoutControl.Controls.Add(Me.cmdZrusit)
        Me.bLayoutControl.Controls.Add(Me.bSpinEditPercento)
        Me.bLayoutControl.Controls.Add(Me.cmdOK)
        Me.bLayoutControl.Controls.Add(Me.BSpinEditSumaDokladu)
        Me.bLayoutControl.Controls.Add(Me.BSpinEditCmSumaDokladu)
        Me.bLayoutControl.Controls.Add(Me.BSpinEditCmSumaZalohy)
        Me.bLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.bLayoutControl.Name = "bLayoutControl"
        Me.bLayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(835, 135, 250, 350))
        Me.bLayoutControl.OptionsFocus.AllowFocusGroups = False
        Me.bLayoutControl.OptionsView.UseSkinIndents = False
        Me.bLayoutControl.Root = Me.Root
        Me.bLayoutControl.Size = New System.Drawing.Size(516, 190)
        Me.bLayoutControl.TabIndex = 0
        Me.bLayoutControl.Text = "BLayoutControl1"
        '
        'BSpinEditSumaZalohy
        '
        Me.BSpinEditSumaZalohy.EditValue = New Decimal(New Integer(3) {0, 0, 0, 0})
        Me.BSpinEditSumaZalohy.EnterIndex = 0
        Me.BSpinEditSumaZalohy.EnterStop = False
        Me.BSpinEditSumaZalohy.HodnotaAutomatickyPamatat = False
        Me.BSpinEditSumaZalohy.Location = New System.Drawing.Point(127, 84)
        Me.BSpinEditSumaZalohy.Name = "BSpinEditSumaZalohy"
        Me.BSpinEditSumaZalohy.NemenitDisabledColor = False
        Me.BSpinEditSumaZalohy.NezobrazovatKalkulacku = True
        Me.BSpinEditSumaZalohy.NezobrazovatNulu = False
        Me.BSpinEditSumaZalohy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditSumaZalohy.Properties.Mask.EditMask = "f2"
        Me.BSpinEditSumaZalohy.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BSpinEditSumaZalohy.Size = New System.Drawing.Size(123, 20)
        Me.BSpinEditSumaZalohy.StyleController = Me.bLayoutControl
        Me.BSpinEditSumaZalohy.TabIndex = 5
        Me.BSpinEditSumaZalohy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabelControlCiara1
        '
        Me.BLabelControlCiara1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BLabelControlCiara1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BLabelControlCiara1.Appearance.Options.UseForeColor = True
        Me.BLabelControlCiara1.Appearance.Options.UseImageAlign = True
        Me.BLabelControlCiara1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BLabelControlCiara1.FlatStyle = True
        Me.BLabelControlCiara1.FontAutoSize = False
        Me.BLabelControlCiara1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BLabelControlCiara1.LineColor = System.Drawing.Color.Silver
        Me.BLabelControlCiara1.LineVisible = True
        Me.BLabelControlCiara1.Location = New System.Drawing.Point(0, 142)
        Me.BLabelControlCiara1.Name = "BLabelControlCiara1"
        Me.BLabelControlCiara1.Size = New System.Drawing.Size(516, 13)
        Me.BLabelControlCiara1.StyleController = Me.bLayoutControl
        Me.BLabelControlCiara1.TabIndex = 4
        '
        'cmdZrusit
        '
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        Me.cmdZrusit.ImageOptions.Image = CType(resources.GetObject("cmdZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdZrusit.Location = New System.Drawing.Point(366, 160)
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.Size = New System.Drawing.Size(145, 25)
        Me.cmdZrusit.StyleController = Me.bLayoutControl
        Me.cmdZrusit.TabIndex = 2
        Me.cmdZrusit.Text = "Zrušiť"
        '
        'bSpinEditPercento
        '
        Me.bSpinEditPercento.EditValue = New Decimal(New Integer(3) {0, 0, 0, 0})
        Me.bSpinEditPercento.Location = New System.Drawing.Point(200, 24)
        Me.bSpinEditPercento.Name = "bSpinEditPercento"
        Me.bSpinEditPercento.NoUpAndDown = True
        Me.bSpinEditPercento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bSpinEditPercento.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.bSpinEditPercento.Properties.Mask.EditMask = "f2"
        Me.bSpinEditPercento.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.bSpinEditPercento.Properties.MaxValue = New Decimal(New Integer(3) {100, 0, 0, 0})
        Me.bSpinEditPercento.Size = New System.Drawing.Size(50, 20)
        Me.bSpinEditPercento.StyleController = Me.bLayoutControl
        Me.bSpinEditPercento.TabIndex = 0
        '
        'cmdOK
        '
        Me.cmdOK.Appearance.Image = CType(resources.GetObject("cmdOK.Appearance.Image"), System.Drawing.Image)
        Me.cmdOK.Appearance.Options.UseImage = True
        Me.cmdOK.EnterIndex = 0
        Me.cmdOK.EnterMoveNextControl = False
        Me.cmdOK.EnterStop = False
        Me.cmdOK.ImageOptions.Image = CType(resources.GetObject("cmdOK.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOK.Location = New System.Drawing.Point(242, 160)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(114, 25)
        Me.cmdOK.StyleController = Me.bLayoutControl
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Zadať"
        '
        'BSpinEditSumaDokladu
        '
        Me.BSpinEditSumaDokladu.EditValue = New Decimal(New Integer(3) {0, 0, 0, 0})
        Me.BSpinEditSumaDokladu.EnterIndex = 0
        Me.BSpinEditSumaDokladu.EnterStop = False
        Me.BSpinEditSumaDokladu.HodnotaAutomatickyPamatat = False
        Me.BSpinEditSumaDokladu.Location = New System.Drawing.Point(127, 54)
        Me.BSpinEditSumaDokladu.Name = "BSpinEditSumaDokladu"
        Me.BSpinEditSumaDokladu.NemenitDisabledColor = False
        Me.BSpinEditSumaDokladu.NezobrazovatKalkulacku = True
        Me.BSpinEditSumaDokladu.NezobrazovatNulu = False
        Me.BSpinEditSumaDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditSumaDokladu.Properties.Mask.EditMask = "f2"
        Me.BSpinEditSumaDokladu.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BSpinEditSumaDokladu.Properties.ReadOnly = True
        Me.BSpinEditSumaDokladu.Size = New System.Drawing.Size(123, 20)
        Me.BSpinEditSumaDokladu.StyleController = Me.bLayoutControl
        Me.BSpinEditSumaDokladu.TabIndex = 5
        Me.BSpinEditSumaDokladu.TabStop = False
        Me.BSpinEditSumaDokladu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSpinEditCmSumaDokladu
        '
        Me.BSpinEditCmSumaDokladu.EditValue = New Decimal(New Integer(3) {0, 0, 0, 0})
        Me.BSpinEditCmSumaDokladu.EnterIndex = 0
        Me.BSpinEditCmSumaDokladu.EnterStop = False
        Me.BSpinEditCmSumaDokladu.HodnotaAutomatickyPamatat = False
        Me.BSpinEditCmSumaDokladu.Location = New System.Drawing.Point(372, 54)
        Me.BSpinEditCmSumaDokladu.Name = "BSpinEditCmSumaDokladu"
        Me.BSpinEditCmSumaDokladu.NemenitDisabledColor = False
        Me.BSpinEditCmSumaDokladu.NezobrazovatKalkulacku = True
        Me.BSpinEditCmSumaDokladu.NezobrazovatNulu = False
        Me.BSpinEditCmSumaDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditCmSumaDokladu.Properties.Mask.EditMask = "f2"
        Me.BSpinEditCmSumaDokladu.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BSpinEditCmSumaDokladu.Properties.ReadOnly = True
        Me.BSpinEditCmSumaDokladu.Size = New System.Drawing.Size(139, 20)
        Me.BSpinEditCmSumaDokladu.StyleController = Me.bLayoutControl
        Me.BSpinEditCmSumaDokladu.TabIndex = 5
        Me.BSpinEditCmSumaDokladu.TabStop = False
        Me.BSpinEditCmSumaDokladu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSpinEditCmSumaZalohy
        '
        Me.BSpinEditCmSumaZalohy.EditValue = New Decimal(New Integer(3) {0, 0, 0, 0})
        Me.BSpinEditCmSumaZalohy.EnterIndex = 0
        Me.BSpinEditCmSumaZalohy.EnterStop = False
        Me.BSpinEditCmSumaZalohy.HodnotaAutomatickyPamatat = False
        Me.BSpinEditCmSumaZalohy.Location = New System.Drawing.Point(372, 84)
        Me.BSpinEditCmSumaZalohy.Name = "BSpinEditCmSumaZalohy"
        Me.BSpinEditCmSumaZalohy.NemenitDisabledColor = False
        Me.BSpinEditCmSumaZalohy.NezobrazovatKalkulacku = True
        Me.BSpinEditCmSumaZalohy.NezobrazovatNulu = False
        Me.BSpinEditCmSumaZalohy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditCmSumaZalohy.Properties.Mask.EditMask = "f2"
        Me.BSpinEditCmSumaZalohy.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BSpinEditCmSumaZalohy.Size = New System.Drawing.Size(139, 20)
        Me.BSpinEditCmSumaZalohy.StyleController = Me.bLayoutControl
        Me.BSpinEditCmSumaZalohy.TabIndex = 5
        Me.BSpinEditCmSumaZalohy.ZobrazovatNulyZaDesCiarkou = False
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.EmptySpaceItem3, Me.LayoutControlItem4, Me.SimpleLabelItem1, Me.LayoutControlItem5, Me.EmptySpaceItem2, Me.LayoutControlItem6, Me.EmptySpaceItem5, Me.SimpleLabelItem2, Me.EmptySpaceItem6, Me.zakladCmLay, Me.zalohaCmLay})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(516, 190)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdOK
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(237, 155)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(68, 32)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(124, 35)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdZrusit
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Image = CType(resources.GetObject("LayoutControlItem3.Image"), System.Drawing.Image)
        Me.LayoutControlItem3.Location = New System.Drawing.Point(361, 155)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(67, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(155, 35)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.bSpinEditPercento
        Me.LayoutControlItem2.CustomizationFormText = "Percento zľavy"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(10, 19)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(245, 30)
        Me.LayoutControlItem2.Text = "Na predfaktúre tlačiť zálohu vo výške"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(180, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(10, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 19)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 19)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(506, 19)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLabelControlCiara1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 142)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(516, 13)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(255, 19)
        Me.SimpleLabelItem1.MinSize = New System.Drawing.Size(190, 23)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(261, 30)
        Me.SimpleLabelItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem1.Text = "% z ceny"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSpinEditSumaZalohy
        Me.LayoutControlItem5.Location = New System.Drawing.Point(10, 79)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(245, 30)
        Me.LayoutControlItem5.Text = "Suma samotnej zálohy"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(107, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 142)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSpinEditSumaDokladu
        Me.LayoutControlItem6.CustomizationFormText = "Suma samotnej zálohy"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(10, 49)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(245, 30)
        Me.LayoutControlItem6.Text = "Suma dokladu"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(107, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 155)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(237, 35)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.ForeColor = System.Drawing.Color.Blue
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseForeColor = True
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem2.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem2.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(10, 109)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(506, 23)
        Me.SimpleLabelItem2.Text = "Ak chcete zadať len hodnotu zalohy nie percenta, zadajte hodnot percent 0% a nase" & _
    "lne sumu zálohy"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(488, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(10, 132)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(506, 10)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'zakladCmLay
        '
        Me.zakladCmLay.Control = Me.BSpinEditCmSumaDokladu
        Me.zakladCmLay.CustomizationFormText = "Suma samotnej zálohy"
        Me.zakladCmLay.Location = New System.Drawing.Point(255, 49)
        Me.zakladCmLay.Name = "zakladCmLay"
        Me.zakladCmLay.Size = New System.Drawing.Size(261, 30)
        Me.zakladCmLay.Text = "Suma dokladu"
        Me.zakladCmLay.TextSize = New System.Drawing.Size(107, 13)
        '
        'zalohaCmLay
        '
        Me.zalohaCmLay.Control = Me.BSpinEditCmSumaZalohy
        Me.zalohaCmLay.CustomizationFormText = "Suma samotnej zálohy"
        Me.zalohaCmLay.Location = New System.Drawing.Point(255, 79)
        Me.zalohaCmLay.Name = "zalohaCmLay"
        Me.zalohaCmLay.Size = New System.Drawing.Size(261, 30)
        Me.zalohaCmLay.Text = "Suma samotnej zálohy"
        Me.zalohaCmLay.TextSize = New System.Drawing.Size(107, 13)
        '
        'ZadajZalohuODPFV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(516, 190)
        Me.Controls.Add(Me.bLayoutControl)
        Me.Name = "ZadajZalohuODPFV"
        Me.Text = "Záloha na doklad"
        CType(Me.bLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bLayoutControl.ResumeLayout(False)
        CType(Me.BSpinEditSumaZalohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditPercento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditSumaDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditCmSumaDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditCmSumaZalohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zakladCmLay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zalohaCmLay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Layout Control.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents bLayoutControl As ObneDor.Fw.Win.bLayoutControl

    ''' <summary>
    ''' Akcia: Zrušiť.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents cmdZrusit As ObneDor.Fw.Win.bSimpleButton

    ''' <summary>
    ''' Percento zľavy.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents bSpinEditPercento As ObneDor.Fw.Win.bSpinEdit

    ''' <summary>
    ''' Akcia: Ok.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents cmdOK As ObneDor.Fw.Win.bSimpleButton

    ''' <summary>
    ''' Root.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup

    ''' <summary>
    ''' Ukotvenie: Ako LayoutControlItem1.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Ukotvenie: Ako LayoutControlItem3.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Ukotvenie: Ako LayoutControlItem2.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Ukotvenie: Ako prázdne miesto 3.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem

    ''' <summary>
    ''' Ukotvenie: Ako prázdne miesto 2.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem

    ''' <summary>
    ''' Ukotvenie: Ako ciara 1.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents BLabelControlCiara1 As ObneDor.Fw.Win.bLabelControlCiara

    ''' <summary>
    ''' Ukotvenie: Ako LayoutControlItem4.
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem

    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSpinEditSumaZalohy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditSumaDokladu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSpinEditCmSumaDokladu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents zakladCmLay As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditCmSumaZalohy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents zalohaCmLay As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

Namespace EcoSun.Win.Fenrevel
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class ShopUzavierkaDennaForm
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
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopUzavierkaDennaForm))
            Me.bLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
            Me.lblInfo12 = New ObneDor.Fw.Win.bLabelControl()
            Me.cmdRiadok1 = New ObneDor.Fw.Win.bSimpleButton()
            Me.cmdPokracovat = New ObneDor.Fw.Win.bSimpleButton()
            Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
            Me.cmdRiadok2 = New ObneDor.Fw.Win.bSimpleButton()
            Me.cmdRiadok3 = New ObneDor.Fw.Win.bSimpleButton()
            Me.cmdRiadok4 = New ObneDor.Fw.Win.bSimpleButton()
            Me.lblInfo1 = New ObneDor.Fw.Win.bLabelControl()
            Me.lblInfo22 = New ObneDor.Fw.Win.bLabelControl()
            Me.lblInfo2 = New ObneDor.Fw.Win.bLabelControl()
            Me.lblInfo32 = New ObneDor.Fw.Win.bLabelControl()
            Me.lblInfo3 = New ObneDor.Fw.Win.bLabelControl()
            Me.lblInfo42 = New ObneDor.Fw.Win.bLabelControl()
            Me.lblInfo4 = New ObneDor.Fw.Win.bLabelControl()
            Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.LayoutControlItemPokracovat = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
            Me.EmptySpaceItemRiadok1 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.EmptySpaceItemRiadok2 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.EmptySpaceItemRiadok3 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.EmptySpaceItemRiadok4 = New ObneDor.Fw.Win.bEmptySpaceItem()
            Me.LayoutControlItemRiadok1 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemRiadok2 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemRiadok3 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.LayoutControlItemRiadok4 = New ObneDor.Fw.Win.bLayoutControlItem()
            Me.Obrazky = New DevExpress.Utils.ImageCollection(Me.components)
            CType(Me.bLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.bLayoutControlMain.SuspendLayout()
            CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemPokracovat, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItemRiadok1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItemRiadok2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItemRiadok3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItemRiadok4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemRiadok1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemRiadok2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemRiadok3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItemRiadok4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.Obrazky, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'bLayoutControlMain
            '
            Me.bLayoutControlMain.Controls.Add(Me.lblInfo12)
            Me.bLayoutControlMain.Controls.Add(Me.cmdRiadok1)
            Me.bLayoutControlMain.Controls.Add(Me.cmdPokracovat)
            Me.bLayoutControlMain.Controls.Add(Me.cmdZrusit)
            Me.bLayoutControlMain.Controls.Add(Me.cmdRiadok2)
            Me.bLayoutControlMain.Controls.Add(Me.cmdRiadok3)
            Me.bLayoutControlMain.Controls.Add(Me.cmdRiadok4)
            Me.bLayoutControlMain.Controls.Add(Me.lblInfo1)
            Me.bLayoutControlMain.Controls.Add(Me.lblInfo22)
            Me.bLayoutControlMain.Controls.Add(Me.lblInfo2)
            Me.bLayoutControlMain.Controls.Add(Me.lblInfo32)
            Me.bLayoutControlMain.Controls.Add(Me.lblInfo3)
            Me.bLayoutControlMain.Controls.Add(Me.lblInfo42)
            Me.bLayoutControlMain.Controls.Add(Me.lblInfo4)
            Me.bLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
            Me.bLayoutControlMain.Location = New System.Drawing.Point(0, 0)
            Me.bLayoutControlMain.Name = "bLayoutControlMain"
            Me.bLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(835, 135, 250, 350)
            Me.bLayoutControlMain.OptionsFocus.AllowFocusGroups = False
            Me.bLayoutControlMain.OptionsView.UseSkinIndents = False
            Me.bLayoutControlMain.Root = Me.Root
            Me.bLayoutControlMain.Size = New System.Drawing.Size(664, 362)
            Me.bLayoutControlMain.TabIndex = 0
            Me.bLayoutControlMain.Text = "BLayoutControl1"
            '
            'lblInfo12
            '
            Me.lblInfo12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
            Me.lblInfo12.FontAutoSize = False
            Me.lblInfo12.Location = New System.Drawing.Point(18, 18)
            Me.lblInfo12.Name = "lblInfo12"
            Me.lblInfo12.Size = New System.Drawing.Size(172, 13)
            Me.lblInfo12.StyleController = Me.bLayoutControlMain
            Me.lblInfo12.TabIndex = 7
            Me.lblInfo12.Text = "Obchodný deň:"
            '
            'cmdRiadok1
            '
            Me.cmdRiadok1.EnterIndex = 0
            Me.cmdRiadok1.EnterMoveNextControl = False
            Me.cmdRiadok1.EnterStop = False
            Me.cmdRiadok1.Location = New System.Drawing.Point(533, 123)
            Me.cmdRiadok1.Name = "cmdRiadok1"
            Me.cmdRiadok1.PaintDisabledAsEnabled = False
            Me.cmdRiadok1.Size = New System.Drawing.Size(106, 24)
            Me.cmdRiadok1.StyleController = Me.bLayoutControlMain
            Me.cmdRiadok1.TabIndex = 6
            Me.cmdRiadok1.Text = "Detail"
            '
            'cmdPokracovat
            '
            Me.cmdPokracovat.EnterIndex = 0
            Me.cmdPokracovat.EnterMoveNextControl = False
            Me.cmdPokracovat.EnterStop = False
            Me.cmdPokracovat.ImageOptions.Image = CType(resources.GetObject("cmdPokracovat.ImageOptions.Image"), System.Drawing.Image)
            Me.cmdPokracovat.Location = New System.Drawing.Point(345, 325)
            Me.cmdPokracovat.Name = "cmdPokracovat"
            Me.cmdPokracovat.PaintDisabledAsEnabled = False
            Me.cmdPokracovat.Size = New System.Drawing.Size(174, 22)
            Me.cmdPokracovat.StyleController = Me.bLayoutControlMain
            Me.cmdPokracovat.TabIndex = 5
            Me.cmdPokracovat.Text = "Pokračovať"
            '
            'cmdZrusit
            '
            Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.cmdZrusit.EnterIndex = 0
            Me.cmdZrusit.EnterMoveNextControl = False
            Me.cmdZrusit.EnterStop = False
            Me.cmdZrusit.ImageOptions.Image = CType(resources.GetObject("cmdZrusit.ImageOptions.Image"), System.Drawing.Image)
            Me.cmdZrusit.Location = New System.Drawing.Point(529, 325)
            Me.cmdZrusit.Name = "cmdZrusit"
            Me.cmdZrusit.PaintDisabledAsEnabled = False
            Me.cmdZrusit.Size = New System.Drawing.Size(120, 22)
            Me.cmdZrusit.StyleController = Me.bLayoutControlMain
            Me.cmdZrusit.TabIndex = 4
            Me.cmdZrusit.Text = "Zrušiť"
            '
            'cmdRiadok2
            '
            Me.cmdRiadok2.EnterIndex = 0
            Me.cmdRiadok2.EnterMoveNextControl = False
            Me.cmdRiadok2.EnterStop = False
            Me.cmdRiadok2.Location = New System.Drawing.Point(533, 171)
            Me.cmdRiadok2.Name = "cmdRiadok2"
            Me.cmdRiadok2.PaintDisabledAsEnabled = False
            Me.cmdRiadok2.Size = New System.Drawing.Size(106, 24)
            Me.cmdRiadok2.StyleController = Me.bLayoutControlMain
            Me.cmdRiadok2.TabIndex = 6
            Me.cmdRiadok2.Text = "Detail"
            '
            'cmdRiadok3
            '
            Me.cmdRiadok3.EnterIndex = 0
            Me.cmdRiadok3.EnterMoveNextControl = False
            Me.cmdRiadok3.EnterStop = False
            Me.cmdRiadok3.Location = New System.Drawing.Point(533, 219)
            Me.cmdRiadok3.Name = "cmdRiadok3"
            Me.cmdRiadok3.PaintDisabledAsEnabled = False
            Me.cmdRiadok3.Size = New System.Drawing.Size(106, 24)
            Me.cmdRiadok3.StyleController = Me.bLayoutControlMain
            Me.cmdRiadok3.TabIndex = 6
            Me.cmdRiadok3.Text = "Detail"
            '
            'cmdRiadok4
            '
            Me.cmdRiadok4.EnterIndex = 0
            Me.cmdRiadok4.EnterMoveNextControl = False
            Me.cmdRiadok4.EnterStop = False
            Me.cmdRiadok4.Location = New System.Drawing.Point(533, 267)
            Me.cmdRiadok4.Name = "cmdRiadok4"
            Me.cmdRiadok4.PaintDisabledAsEnabled = False
            Me.cmdRiadok4.Size = New System.Drawing.Size(106, 24)
            Me.cmdRiadok4.StyleController = Me.bLayoutControlMain
            Me.cmdRiadok4.TabIndex = 6
            Me.cmdRiadok4.Text = "Detail"
            '
            'lblInfo1
            '
            Me.lblInfo1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
            Me.lblInfo1.FontAutoSize = False
            Me.lblInfo1.Location = New System.Drawing.Point(200, 18)
            Me.lblInfo1.Name = "lblInfo1"
            Me.lblInfo1.Size = New System.Drawing.Size(446, 13)
            Me.lblInfo1.StyleController = Me.bLayoutControlMain
            Me.lblInfo1.TabIndex = 7
            Me.lblInfo1.Text = "-"
            '
            'lblInfo22
            '
            Me.lblInfo22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
            Me.lblInfo22.FontAutoSize = False
            Me.lblInfo22.Location = New System.Drawing.Point(18, 41)
            Me.lblInfo22.Name = "lblInfo22"
            Me.lblInfo22.Size = New System.Drawing.Size(172, 13)
            Me.lblInfo22.StyleController = Me.bLayoutControlMain
            Me.lblInfo22.TabIndex = 7
            Me.lblInfo22.Text = "Denný predaj / úhrady faktúr:"
            '
            'lblInfo2
            '
            Me.lblInfo2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
            Me.lblInfo2.FontAutoSize = False
            Me.lblInfo2.Location = New System.Drawing.Point(200, 41)
            Me.lblInfo2.Name = "lblInfo2"
            Me.lblInfo2.Size = New System.Drawing.Size(446, 13)
            Me.lblInfo2.StyleController = Me.bLayoutControlMain
            Me.lblInfo2.TabIndex = 7
            Me.lblInfo2.Text = "-"
            '
            'lblInfo32
            '
            Me.lblInfo32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
            Me.lblInfo32.FontAutoSize = False
            Me.lblInfo32.Location = New System.Drawing.Point(18, 64)
            Me.lblInfo32.Name = "lblInfo32"
            Me.lblInfo32.Size = New System.Drawing.Size(172, 13)
            Me.lblInfo32.StyleController = Me.bLayoutControlMain
            Me.lblInfo32.TabIndex = 7
            Me.lblInfo32.Text = "Denné vklady / výbery:"
            '
            'lblInfo3
            '
            Me.lblInfo3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
            Me.lblInfo3.FontAutoSize = False
            Me.lblInfo3.Location = New System.Drawing.Point(200, 64)
            Me.lblInfo3.Name = "lblInfo3"
            Me.lblInfo3.Size = New System.Drawing.Size(446, 13)
            Me.lblInfo3.StyleController = Me.bLayoutControlMain
            Me.lblInfo3.TabIndex = 7
            Me.lblInfo3.Text = "-"
            '
            'lblInfo42
            '
            Me.lblInfo42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
            Me.lblInfo42.FontAutoSize = False
            Me.lblInfo42.Location = New System.Drawing.Point(18, 87)
            Me.lblInfo42.Name = "lblInfo42"
            Me.lblInfo42.Size = New System.Drawing.Size(172, 13)
            Me.lblInfo42.StyleController = Me.bLayoutControlMain
            Me.lblInfo42.TabIndex = 7
            Me.lblInfo42.Text = "Počet dokladov / zásuvka:"
            '
            'lblInfo4
            '
            Me.lblInfo4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
            Me.lblInfo4.FontAutoSize = False
            Me.lblInfo4.Location = New System.Drawing.Point(200, 87)
            Me.lblInfo4.Name = "lblInfo4"
            Me.lblInfo4.Size = New System.Drawing.Size(446, 13)
            Me.lblInfo4.StyleController = Me.bLayoutControlMain
            Me.lblInfo4.TabIndex = 7
            Me.lblInfo4.Text = "-"
            '
            'Root
            '
            Me.Root.CustomizationFormText = "Root"
            Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
            Me.Root.GroupBordersVisible = False
            Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPokracovat, Me.LayoutControlItemZrusit, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlGroup1, Me.LayoutControlGroup2})
            Me.Root.Name = "Root"
            Me.Root.OptionsItemText.TextToControlDistance = 5
            Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
            Me.Root.Size = New System.Drawing.Size(664, 362)
            Me.Root.TextVisible = False
            '
            'LayoutControlItemPokracovat
            '
            Me.LayoutControlItemPokracovat.Control = Me.cmdPokracovat
            Me.LayoutControlItemPokracovat.Location = New System.Drawing.Point(330, 310)
            Me.LayoutControlItemPokracovat.MaxSize = New System.Drawing.Size(184, 32)
            Me.LayoutControlItemPokracovat.MinSize = New System.Drawing.Size(184, 32)
            Me.LayoutControlItemPokracovat.Name = "LayoutControlItemPokracovat"
            Me.LayoutControlItemPokracovat.Size = New System.Drawing.Size(184, 32)
            Me.LayoutControlItemPokracovat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItemPokracovat.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItemPokracovat.TextVisible = False
            '
            'LayoutControlItemZrusit
            '
            Me.LayoutControlItemZrusit.Control = Me.cmdZrusit
            Me.LayoutControlItemZrusit.Location = New System.Drawing.Point(514, 310)
            Me.LayoutControlItemZrusit.MaxSize = New System.Drawing.Size(130, 32)
            Me.LayoutControlItemZrusit.MinSize = New System.Drawing.Size(130, 32)
            Me.LayoutControlItemZrusit.Name = "LayoutControlItemZrusit"
            Me.LayoutControlItemZrusit.Size = New System.Drawing.Size(130, 32)
            Me.LayoutControlItemZrusit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItemZrusit.TextVisible = False
            '
            'EmptySpaceItem1
            '
            Me.EmptySpaceItem1.AllowHotTrack = False
            Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 296)
            Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
            Me.EmptySpaceItem1.Size = New System.Drawing.Size(644, 14)
            Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
            '
            'EmptySpaceItem2
            '
            Me.EmptySpaceItem2.AllowHotTrack = False
            Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 310)
            Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
            Me.EmptySpaceItem2.Size = New System.Drawing.Size(330, 32)
            Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
            '
            'LayoutControlGroup1
            '
            Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8})
            Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
            Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
            Me.LayoutControlGroup1.Size = New System.Drawing.Size(644, 98)
            Me.LayoutControlGroup1.Text = "Informácie o FM"
            Me.LayoutControlGroup1.TextVisible = False
            '
            'LayoutControlItem1
            '
            Me.LayoutControlItem1.Control = Me.lblInfo12
            Me.LayoutControlItem1.CustomizationFormText = "Obchodný deň"
            Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlItem1.Name = "LayoutControlItem1"
            Me.LayoutControlItem1.Size = New System.Drawing.Size(182, 23)
            Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem1.TextVisible = False
            '
            'LayoutControlItem2
            '
            Me.LayoutControlItem2.Control = Me.lblInfo1
            Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem1"
            Me.LayoutControlItem2.Location = New System.Drawing.Point(182, 0)
            Me.LayoutControlItem2.Name = "LayoutControlItem2"
            Me.LayoutControlItem2.Size = New System.Drawing.Size(456, 23)
            Me.LayoutControlItem2.Text = "LayoutControlItem1"
            Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem2.TextVisible = False
            '
            'LayoutControlItem3
            '
            Me.LayoutControlItem3.Control = Me.lblInfo22
            Me.LayoutControlItem3.CustomizationFormText = "Denný obrat"
            Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 23)
            Me.LayoutControlItem3.Name = "LayoutControlItem3"
            Me.LayoutControlItem3.Size = New System.Drawing.Size(182, 23)
            Me.LayoutControlItem3.Text = "LayoutControlItem1"
            Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem3.TextVisible = False
            '
            'LayoutControlItem4
            '
            Me.LayoutControlItem4.Control = Me.lblInfo2
            Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem1"
            Me.LayoutControlItem4.Location = New System.Drawing.Point(182, 23)
            Me.LayoutControlItem4.Name = "LayoutControlItem4"
            Me.LayoutControlItem4.Size = New System.Drawing.Size(456, 23)
            Me.LayoutControlItem4.Text = "LayoutControlItem1"
            Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem4.TextVisible = False
            '
            'LayoutControlItem5
            '
            Me.LayoutControlItem5.Control = Me.lblInfo32
            Me.LayoutControlItem5.CustomizationFormText = "Denné vklady"
            Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 46)
            Me.LayoutControlItem5.Name = "LayoutControlItem5"
            Me.LayoutControlItem5.Size = New System.Drawing.Size(182, 23)
            Me.LayoutControlItem5.Text = "LayoutControlItem1"
            Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem5.TextVisible = False
            '
            'LayoutControlItem6
            '
            Me.LayoutControlItem6.Control = Me.lblInfo3
            Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem1"
            Me.LayoutControlItem6.Location = New System.Drawing.Point(182, 46)
            Me.LayoutControlItem6.Name = "LayoutControlItem6"
            Me.LayoutControlItem6.Size = New System.Drawing.Size(456, 23)
            Me.LayoutControlItem6.Text = "LayoutControlItem1"
            Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem6.TextVisible = False
            '
            'LayoutControlItem7
            '
            Me.LayoutControlItem7.Control = Me.lblInfo42
            Me.LayoutControlItem7.CustomizationFormText = "Počet bločkov"
            Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 69)
            Me.LayoutControlItem7.Name = "LayoutControlItem7"
            Me.LayoutControlItem7.Size = New System.Drawing.Size(182, 23)
            Me.LayoutControlItem7.Text = "LayoutControlItem1"
            Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem7.TextVisible = False
            '
            'LayoutControlItem8
            '
            Me.LayoutControlItem8.Control = Me.lblInfo4
            Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem1"
            Me.LayoutControlItem8.Location = New System.Drawing.Point(182, 69)
            Me.LayoutControlItem8.Name = "LayoutControlItem8"
            Me.LayoutControlItem8.Size = New System.Drawing.Size(456, 23)
            Me.LayoutControlItem8.Text = "LayoutControlItem1"
            Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem8.TextVisible = False
            '
            'LayoutControlGroup2
            '
            Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItemRiadok1, Me.EmptySpaceItemRiadok2, Me.EmptySpaceItemRiadok3, Me.EmptySpaceItemRiadok4, Me.LayoutControlItemRiadok1, Me.LayoutControlItemRiadok2, Me.LayoutControlItemRiadok3, Me.LayoutControlItemRiadok4})
            Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 98)
            Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
            Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
            Me.LayoutControlGroup2.Size = New System.Drawing.Size(644, 198)
            Me.LayoutControlGroup2.Text = "Kroky dennej uzávierky"
            Me.LayoutControlGroup2.TextVisible = False
            '
            'EmptySpaceItemRiadok1
            '
            Me.EmptySpaceItemRiadok1.AllowHotTrack = False
            Me.EmptySpaceItemRiadok1.Location = New System.Drawing.Point(0, 0)
            Me.EmptySpaceItemRiadok1.MaxSize = New System.Drawing.Size(0, 48)
            Me.EmptySpaceItemRiadok1.MinSize = New System.Drawing.Size(10, 48)
            Me.EmptySpaceItemRiadok1.Name = "EmptySpaceItemRiadok1"
            Me.EmptySpaceItemRiadok1.Size = New System.Drawing.Size(508, 48)
            Me.EmptySpaceItemRiadok1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.EmptySpaceItemRiadok1.TextSize = New System.Drawing.Size(0, 0)
            Me.EmptySpaceItemRiadok1.TextVisible = True
            '
            'EmptySpaceItemRiadok2
            '
            Me.EmptySpaceItemRiadok2.AllowHotTrack = False
            Me.EmptySpaceItemRiadok2.Location = New System.Drawing.Point(0, 48)
            Me.EmptySpaceItemRiadok2.MaxSize = New System.Drawing.Size(0, 48)
            Me.EmptySpaceItemRiadok2.MinSize = New System.Drawing.Size(10, 48)
            Me.EmptySpaceItemRiadok2.Name = "EmptySpaceItemRiadok2"
            Me.EmptySpaceItemRiadok2.Size = New System.Drawing.Size(508, 48)
            Me.EmptySpaceItemRiadok2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.EmptySpaceItemRiadok2.TextSize = New System.Drawing.Size(0, 0)
            Me.EmptySpaceItemRiadok2.TextVisible = True
            '
            'EmptySpaceItemRiadok3
            '
            Me.EmptySpaceItemRiadok3.AllowHotTrack = False
            Me.EmptySpaceItemRiadok3.Location = New System.Drawing.Point(0, 96)
            Me.EmptySpaceItemRiadok3.MaxSize = New System.Drawing.Size(0, 48)
            Me.EmptySpaceItemRiadok3.MinSize = New System.Drawing.Size(10, 48)
            Me.EmptySpaceItemRiadok3.Name = "EmptySpaceItemRiadok3"
            Me.EmptySpaceItemRiadok3.Size = New System.Drawing.Size(508, 48)
            Me.EmptySpaceItemRiadok3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.EmptySpaceItemRiadok3.TextSize = New System.Drawing.Size(0, 0)
            Me.EmptySpaceItemRiadok3.TextVisible = True
            '
            'EmptySpaceItemRiadok4
            '
            Me.EmptySpaceItemRiadok4.AllowHotTrack = False
            Me.EmptySpaceItemRiadok4.Location = New System.Drawing.Point(0, 144)
            Me.EmptySpaceItemRiadok4.MaxSize = New System.Drawing.Size(0, 48)
            Me.EmptySpaceItemRiadok4.MinSize = New System.Drawing.Size(10, 48)
            Me.EmptySpaceItemRiadok4.Name = "EmptySpaceItemRiadok4"
            Me.EmptySpaceItemRiadok4.Size = New System.Drawing.Size(508, 48)
            Me.EmptySpaceItemRiadok4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.EmptySpaceItemRiadok4.TextSize = New System.Drawing.Size(0, 0)
            Me.EmptySpaceItemRiadok4.TextVisible = True
            '
            'LayoutControlItemRiadok1
            '
            Me.LayoutControlItemRiadok1.Control = Me.cmdRiadok1
            Me.LayoutControlItemRiadok1.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
            Me.LayoutControlItemRiadok1.Location = New System.Drawing.Point(508, 0)
            Me.LayoutControlItemRiadok1.MaxSize = New System.Drawing.Size(130, 0)
            Me.LayoutControlItemRiadok1.MinSize = New System.Drawing.Size(130, 32)
            Me.LayoutControlItemRiadok1.Name = "LayoutControlItemRiadok1"
            Me.LayoutControlItemRiadok1.Padding = New DevExpress.XtraLayout.Utils.Padding(12, 12, 12, 12)
            Me.LayoutControlItemRiadok1.Size = New System.Drawing.Size(130, 48)
            Me.LayoutControlItemRiadok1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItemRiadok1.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItemRiadok1.TextVisible = False
            '
            'LayoutControlItemRiadok2
            '
            Me.LayoutControlItemRiadok2.Control = Me.cmdRiadok2
            Me.LayoutControlItemRiadok2.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
            Me.LayoutControlItemRiadok2.CustomizationFormText = "LayoutControlItemRiadok1"
            Me.LayoutControlItemRiadok2.Location = New System.Drawing.Point(508, 48)
            Me.LayoutControlItemRiadok2.MaxSize = New System.Drawing.Size(130, 0)
            Me.LayoutControlItemRiadok2.MinSize = New System.Drawing.Size(130, 32)
            Me.LayoutControlItemRiadok2.Name = "LayoutControlItemRiadok2"
            Me.LayoutControlItemRiadok2.Padding = New DevExpress.XtraLayout.Utils.Padding(12, 12, 12, 12)
            Me.LayoutControlItemRiadok2.Size = New System.Drawing.Size(130, 48)
            Me.LayoutControlItemRiadok2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItemRiadok2.Text = "LayoutControlItemRiadok1"
            Me.LayoutControlItemRiadok2.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItemRiadok2.TextVisible = False
            '
            'LayoutControlItemRiadok3
            '
            Me.LayoutControlItemRiadok3.Control = Me.cmdRiadok3
            Me.LayoutControlItemRiadok3.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
            Me.LayoutControlItemRiadok3.CustomizationFormText = "LayoutControlItemRiadok1"
            Me.LayoutControlItemRiadok3.Location = New System.Drawing.Point(508, 96)
            Me.LayoutControlItemRiadok3.MaxSize = New System.Drawing.Size(130, 0)
            Me.LayoutControlItemRiadok3.MinSize = New System.Drawing.Size(130, 32)
            Me.LayoutControlItemRiadok3.Name = "LayoutControlItemRiadok3"
            Me.LayoutControlItemRiadok3.Padding = New DevExpress.XtraLayout.Utils.Padding(12, 12, 12, 12)
            Me.LayoutControlItemRiadok3.Size = New System.Drawing.Size(130, 48)
            Me.LayoutControlItemRiadok3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItemRiadok3.Text = "LayoutControlItemRiadok1"
            Me.LayoutControlItemRiadok3.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItemRiadok3.TextVisible = False
            '
            'LayoutControlItemRiadok4
            '
            Me.LayoutControlItemRiadok4.Control = Me.cmdRiadok4
            Me.LayoutControlItemRiadok4.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
            Me.LayoutControlItemRiadok4.CustomizationFormText = "LayoutControlItemRiadok1"
            Me.LayoutControlItemRiadok4.Location = New System.Drawing.Point(508, 144)
            Me.LayoutControlItemRiadok4.MaxSize = New System.Drawing.Size(130, 0)
            Me.LayoutControlItemRiadok4.MinSize = New System.Drawing.Size(130, 32)
            Me.LayoutControlItemRiadok4.Name = "LayoutControlItemRiadok4"
            Me.LayoutControlItemRiadok4.Padding = New DevExpress.XtraLayout.Utils.Padding(12, 12, 12, 12)
            Me.LayoutControlItemRiadok4.Size = New System.Drawing.Size(130, 48)
            Me.LayoutControlItemRiadok4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItemRiadok4.Text = "LayoutControlItemRiadok1"
            Me.LayoutControlItemRiadok4.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItemRiadok4.TextVisible = False
            '
            'Obrazky
            '
            Me.Obrazky.ImageSize = New System.Drawing.Size(32, 32)
            Me.Obrazky.ImageStream = CType(resources.GetObject("Obrazky.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
            Me.Obrazky.Images.SetKeyName(0, "Prazdny")
            Me.Obrazky.InsertGalleryImage("Aktualny", "images/arrows/next_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/arrows/next_32x32.png"), 1)
            Me.Obrazky.Images.SetKeyName(1, "Aktualny")
            Me.Obrazky.InsertGalleryImage("OK", "images/actions/apply_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/apply_32x32.png"), 2)
            Me.Obrazky.Images.SetKeyName(2, "OK")
            Me.Obrazky.InsertGalleryImage("Error", "images/actions/cancel_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/cancel_32x32.png"), 3)
            Me.Obrazky.Images.SetKeyName(3, "Error")
            Me.Obrazky.Images.SetKeyName(4, "Warning")
            '
            'ShopUzavierkaDennaForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.CancelButton = Me.cmdZrusit
            Me.ClientSize = New System.Drawing.Size(664, 362)
            Me.Controls.Add(Me.bLayoutControlMain)
            Me.Name = "ShopUzavierkaDennaForm"
            Me.Text = "Denná uzávierka fiškálnej tlačiarne a denného predaja"
            CType(Me.bLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
            Me.bLayoutControlMain.ResumeLayout(False)
            CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemPokracovat, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItemRiadok1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItemRiadok2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItemRiadok3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItemRiadok4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemRiadok1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemRiadok2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemRiadok3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItemRiadok4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.Obrazky, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents bLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
        Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
        Friend WithEvents cmdPokracovat As ObneDor.Fw.Win.bSimpleButton
        Friend WithEvents cmdZrusit As ObneDor.Fw.Win.bSimpleButton
        Friend WithEvents LayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItemPokracovat As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents Obrazky As DevExpress.Utils.ImageCollection
        Friend WithEvents EmptySpaceItemRiadok1 As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents EmptySpaceItemRiadok2 As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents EmptySpaceItemRiadok3 As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents EmptySpaceItemRiadok4 As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents cmdRiadok1 As ObneDor.Fw.Win.bSimpleButton
        Friend WithEvents LayoutControlItemRiadok1 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents cmdRiadok2 As ObneDor.Fw.Win.bSimpleButton
        Friend WithEvents cmdRiadok3 As ObneDor.Fw.Win.bSimpleButton
        Friend WithEvents cmdRiadok4 As ObneDor.Fw.Win.bSimpleButton
        Friend WithEvents LayoutControlItemRiadok2 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItemRiadok3 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItemRiadok4 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents lblInfo12 As ObneDor.Fw.Win.bLabelControl
        Friend WithEvents lblInfo1 As ObneDor.Fw.Win.bLabelControl
        Friend WithEvents lblInfo22 As ObneDor.Fw.Win.bLabelControl
        Friend WithEvents lblInfo2 As ObneDor.Fw.Win.bLabelControl
        Friend WithEvents lblInfo32 As ObneDor.Fw.Win.bLabelControl
        Friend WithEvents lblInfo3 As ObneDor.Fw.Win.bLabelControl
        Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents lblInfo42 As ObneDor.Fw.Win.bLabelControl
        Friend WithEvents lblInfo4 As ObneDor.Fw.Win.bLabelControl
        Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
        Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    End Class
End Namespace

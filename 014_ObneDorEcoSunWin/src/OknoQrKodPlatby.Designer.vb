<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OknoQrKodPlatby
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
        Me.btnZobrazQrKod2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BWebBrowser1 = New ObneDor.Fw.Win.bWebBrowser()
        Me.BRichEditControlQrKod4 = New ObneDor.Fw.Win.bRichEditControl()
        Me.btnOveritPrijatiePlatby = New ObneDor.Fw.Win.bSimpleButton()
        Me.BPictureEditQrKod3 = New ObneDor.Fw.Win.bPictureEdit()
        Me.BPictureEditQrKod2 = New ObneDor.Fw.Win.bPictureEdit()
        Me.BPictureEditQrKod1 = New ObneDor.Fw.Win.bPictureEdit()
        Me.btnZobrazQrKod3 = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZobrazQrKod4 = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZobrazQrKod5 = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZobrazQrKod1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layQrKod1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layQrKod2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layQrKod3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.labelNadpisQrKod1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.labelNadpisQrKod2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.labelNadpisQrKod3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layRichTextEditControlQrKod4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.labelNadpisQrKod4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layBrowser = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layOveritPrijatiePlatby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZobrazQrKod2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.labelPodQrKodmi = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItemPodQrKodmi = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layZobrazQrKod3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZobrazQrKod4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZobrazQrKod5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZobrazQrKod1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.btnPotvrdenieONerealizovanejPlatbe = New ObneDor.Fw.Win.bSimpleButton()
        Me.layPotvrdenieONerealizovanejPlatbe = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BPictureEditQrKod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPictureEditQrKod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPictureEditQrKod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layQrKod1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layQrKod2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layQrKod3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.labelNadpisQrKod1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.labelNadpisQrKod2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.labelNadpisQrKod3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRichTextEditControlQrKod4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.labelNadpisQrKod4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBrowser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOveritPrijatiePlatby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZobrazQrKod2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.labelPodQrKodmi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemPodQrKodmi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZobrazQrKod3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZobrazQrKod4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZobrazQrKod5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZobrazQrKod1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPotvrdenieONerealizovanejPlatbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.btnZobrazQrKod2)
        Me.BLayoutControl1.Controls.Add(Me.BWebBrowser1)
        Me.BLayoutControl1.Controls.Add(Me.BRichEditControlQrKod4)
        Me.BLayoutControl1.Controls.Add(Me.btnOveritPrijatiePlatby)
        Me.BLayoutControl1.Controls.Add(Me.BPictureEditQrKod3)
        Me.BLayoutControl1.Controls.Add(Me.BPictureEditQrKod2)
        Me.BLayoutControl1.Controls.Add(Me.BPictureEditQrKod1)
        Me.BLayoutControl1.Controls.Add(Me.btnZobrazQrKod3)
        Me.BLayoutControl1.Controls.Add(Me.btnZobrazQrKod4)
        Me.BLayoutControl1.Controls.Add(Me.btnZobrazQrKod5)
        Me.BLayoutControl1.Controls.Add(Me.btnZobrazQrKod1)
        Me.BLayoutControl1.Controls.Add(Me.btnPotvrdenieONerealizovanejPlatbe)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(486, 164, 650, 400)
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(1446, 774)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'btnZobrazQrKod2
        '
        Me.btnZobrazQrKod2.EnterIndex = 0
        Me.btnZobrazQrKod2.EnterMoveNextControl = False
        Me.btnZobrazQrKod2.EnterStop = False
        Me.btnZobrazQrKod2.Location = New System.Drawing.Point(602, 355)
        Me.btnZobrazQrKod2.Name = "btnZobrazQrKod2"
        Me.btnZobrazQrKod2.PaintDisabledAsEnabled = False
        Me.btnZobrazQrKod2.Size = New System.Drawing.Size(116, 22)
        Me.btnZobrazQrKod2.StyleController = Me.BLayoutControl1
        Me.btnZobrazQrKod2.TabIndex = 10
        Me.btnZobrazQrKod2.Text = "Zobraz QR kód 2"
        '
        'BWebBrowser1
        '
        Me.BWebBrowser1.Location = New System.Drawing.Point(12, 391)
        Me.BWebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.BWebBrowser1.Name = "BWebBrowser1"
        Me.BWebBrowser1.Size = New System.Drawing.Size(1389, 371)
        Me.BWebBrowser1.TabIndex = 9
        '
        'BRichEditControlQrKod4
        '
        Me.BRichEditControlQrKod4.Location = New System.Drawing.Point(909, 29)
        Me.BRichEditControlQrKod4.Name = "BRichEditControlQrKod4"
        Me.BRichEditControlQrKod4.Options.DocumentSaveOptions.CurrentFormat = DevExpress.XtraRichEdit.DocumentFormat.PlainText
        Me.BRichEditControlQrKod4.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.BRichEditControlQrKod4.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.BRichEditControlQrKod4.Size = New System.Drawing.Size(492, 295)
        Me.BRichEditControlQrKod4.TabIndex = 8
        Me.BRichEditControlQrKod4.Text = "BRichEditControl1"
        '
        'btnOveritPrijatiePlatby
        '
        Me.btnOveritPrijatiePlatby.EnterIndex = 0
        Me.btnOveritPrijatiePlatby.EnterMoveNextControl = False
        Me.btnOveritPrijatiePlatby.EnterStop = False
        Me.btnOveritPrijatiePlatby.Location = New System.Drawing.Point(12, 355)
        Me.btnOveritPrijatiePlatby.Name = "btnOveritPrijatiePlatby"
        Me.btnOveritPrijatiePlatby.PaintDisabledAsEnabled = False
        Me.btnOveritPrijatiePlatby.Size = New System.Drawing.Size(221, 22)
        Me.btnOveritPrijatiePlatby.StyleController = Me.BLayoutControl1
        Me.btnOveritPrijatiePlatby.TabIndex = 7
        Me.btnOveritPrijatiePlatby.Text = "Overiť prijatie platby"
        '
        'BPictureEditQrKod3
        '
        Me.BPictureEditQrKod3.Location = New System.Drawing.Point(610, 29)
        Me.BPictureEditQrKod3.Name = "BPictureEditQrKod3"
        Me.BPictureEditQrKod3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BPictureEditQrKod3.Properties.Appearance.Options.UseBackColor = True
        Me.BPictureEditQrKod3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BPictureEditQrKod3.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.BPictureEditQrKod3.Size = New System.Drawing.Size(295, 295)
        Me.BPictureEditQrKod3.StyleController = Me.BLayoutControl1
        Me.BPictureEditQrKod3.TabIndex = 6
        '
        'BPictureEditQrKod2
        '
        Me.BPictureEditQrKod2.Location = New System.Drawing.Point(311, 29)
        Me.BPictureEditQrKod2.Name = "BPictureEditQrKod2"
        Me.BPictureEditQrKod2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BPictureEditQrKod2.Properties.Appearance.Options.UseBackColor = True
        Me.BPictureEditQrKod2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BPictureEditQrKod2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.BPictureEditQrKod2.Size = New System.Drawing.Size(295, 295)
        Me.BPictureEditQrKod2.StyleController = Me.BLayoutControl1
        Me.BPictureEditQrKod2.TabIndex = 5
        '
        'BPictureEditQrKod1
        '
        Me.BPictureEditQrKod1.Location = New System.Drawing.Point(12, 29)
        Me.BPictureEditQrKod1.Name = "BPictureEditQrKod1"
        Me.BPictureEditQrKod1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BPictureEditQrKod1.Properties.Appearance.Options.UseBackColor = True
        Me.BPictureEditQrKod1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BPictureEditQrKod1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.BPictureEditQrKod1.Size = New System.Drawing.Size(295, 295)
        Me.BPictureEditQrKod1.StyleController = Me.BLayoutControl1
        Me.BPictureEditQrKod1.TabIndex = 4
        '
        'btnZobrazQrKod3
        '
        Me.btnZobrazQrKod3.EnterIndex = 0
        Me.btnZobrazQrKod3.EnterMoveNextControl = False
        Me.btnZobrazQrKod3.EnterStop = False
        Me.btnZobrazQrKod3.Location = New System.Drawing.Point(722, 355)
        Me.btnZobrazQrKod3.Name = "btnZobrazQrKod3"
        Me.btnZobrazQrKod3.PaintDisabledAsEnabled = False
        Me.btnZobrazQrKod3.Size = New System.Drawing.Size(116, 22)
        Me.btnZobrazQrKod3.StyleController = Me.BLayoutControl1
        Me.btnZobrazQrKod3.TabIndex = 10
        Me.btnZobrazQrKod3.Text = "Zobraz QR kód 3"
        '
        'btnZobrazQrKod4
        '
        Me.btnZobrazQrKod4.EnterIndex = 0
        Me.btnZobrazQrKod4.EnterMoveNextControl = False
        Me.btnZobrazQrKod4.EnterStop = False
        Me.btnZobrazQrKod4.Location = New System.Drawing.Point(842, 355)
        Me.btnZobrazQrKod4.Name = "btnZobrazQrKod4"
        Me.btnZobrazQrKod4.PaintDisabledAsEnabled = False
        Me.btnZobrazQrKod4.Size = New System.Drawing.Size(116, 22)
        Me.btnZobrazQrKod4.StyleController = Me.BLayoutControl1
        Me.btnZobrazQrKod4.TabIndex = 10
        Me.btnZobrazQrKod4.Text = "Zobraz QR kód 4"
        '
        'btnZobrazQrKod5
        '
        Me.btnZobrazQrKod5.EnterIndex = 0
        Me.btnZobrazQrKod5.EnterMoveNextControl = False
        Me.btnZobrazQrKod5.EnterStop = False
        Me.btnZobrazQrKod5.Location = New System.Drawing.Point(962, 355)
        Me.btnZobrazQrKod5.Name = "btnZobrazQrKod5"
        Me.btnZobrazQrKod5.PaintDisabledAsEnabled = False
        Me.btnZobrazQrKod5.Size = New System.Drawing.Size(116, 22)
        Me.btnZobrazQrKod5.StyleController = Me.BLayoutControl1
        Me.btnZobrazQrKod5.TabIndex = 10
        Me.btnZobrazQrKod5.Text = "Zobraz QR kód 5"
        '
        'btnZobrazQrKod1
        '
        Me.btnZobrazQrKod1.EnterIndex = 0
        Me.btnZobrazQrKod1.EnterMoveNextControl = False
        Me.btnZobrazQrKod1.EnterStop = False
        Me.btnZobrazQrKod1.Location = New System.Drawing.Point(482, 355)
        Me.btnZobrazQrKod1.Name = "btnZobrazQrKod1"
        Me.btnZobrazQrKod1.PaintDisabledAsEnabled = False
        Me.btnZobrazQrKod1.Size = New System.Drawing.Size(116, 22)
        Me.btnZobrazQrKod1.StyleController = Me.BLayoutControl1
        Me.btnZobrazQrKod1.TabIndex = 10
        Me.btnZobrazQrKod1.Text = "Zobraz QR kód 1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BEmptySpaceItem1, Me.layQrKod1, Me.layQrKod2, Me.layQrKod3, Me.labelNadpisQrKod1, Me.labelNadpisQrKod2, Me.labelNadpisQrKod3, Me.layRichTextEditControlQrKod4, Me.labelNadpisQrKod4, Me.layBrowser, Me.layOveritPrijatiePlatby, Me.layZobrazQrKod2, Me.BEmptySpaceItem3, Me.labelPodQrKodmi, Me.BEmptySpaceItemPodQrKodmi, Me.BEmptySpaceItem4, Me.BEmptySpaceItem5, Me.layZobrazQrKod3, Me.layZobrazQrKod4, Me.layZobrazQrKod5, Me.layZobrazQrKod1, Me.layPotvrdenieONerealizovanejPlatbe, Me.BEmptySpaceItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1446, 774)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(1393, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(33, 754)
        '
        'layQrKod1
        '
        Me.layQrKod1.Control = Me.BPictureEditQrKod1
        Me.layQrKod1.Location = New System.Drawing.Point(0, 17)
        Me.layQrKod1.MaxSize = New System.Drawing.Size(299, 299)
        Me.layQrKod1.MinSize = New System.Drawing.Size(299, 299)
        Me.layQrKod1.Name = "layQrKod1"
        Me.layQrKod1.Size = New System.Drawing.Size(299, 299)
        Me.layQrKod1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layQrKod1.Text = "QR kód 1"
        Me.layQrKod1.TextVisible = False
        '
        'layQrKod2
        '
        Me.layQrKod2.Control = Me.BPictureEditQrKod2
        Me.layQrKod2.Location = New System.Drawing.Point(299, 17)
        Me.layQrKod2.MaxSize = New System.Drawing.Size(299, 299)
        Me.layQrKod2.MinSize = New System.Drawing.Size(299, 299)
        Me.layQrKod2.Name = "layQrKod2"
        Me.layQrKod2.Size = New System.Drawing.Size(299, 299)
        Me.layQrKod2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layQrKod2.Text = "QR kód 2"
        Me.layQrKod2.TextVisible = False
        '
        'layQrKod3
        '
        Me.layQrKod3.Control = Me.BPictureEditQrKod3
        Me.layQrKod3.Location = New System.Drawing.Point(598, 17)
        Me.layQrKod3.MaxSize = New System.Drawing.Size(299, 299)
        Me.layQrKod3.MinSize = New System.Drawing.Size(299, 299)
        Me.layQrKod3.Name = "layQrKod3"
        Me.layQrKod3.Size = New System.Drawing.Size(299, 299)
        Me.layQrKod3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layQrKod3.Text = "QR kód 3"
        Me.layQrKod3.TextVisible = False
        '
        'labelNadpisQrKod1
        '
        Me.labelNadpisQrKod1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.labelNadpisQrKod1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.labelNadpisQrKod1.Location = New System.Drawing.Point(0, 0)
        Me.labelNadpisQrKod1.MaxSize = New System.Drawing.Size(299, 17)
        Me.labelNadpisQrKod1.MinSize = New System.Drawing.Size(299, 17)
        Me.labelNadpisQrKod1.Name = "labelNadpisQrKod1"
        Me.labelNadpisQrKod1.Size = New System.Drawing.Size(299, 17)
        Me.labelNadpisQrKod1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.labelNadpisQrKod1.Text = "Nadpis QR kód 1"
        Me.labelNadpisQrKod1.TextSize = New System.Drawing.Size(79, 13)
        '
        'labelNadpisQrKod2
        '
        Me.labelNadpisQrKod2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.labelNadpisQrKod2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.labelNadpisQrKod2.Location = New System.Drawing.Point(299, 0)
        Me.labelNadpisQrKod2.MaxSize = New System.Drawing.Size(299, 17)
        Me.labelNadpisQrKod2.MinSize = New System.Drawing.Size(299, 17)
        Me.labelNadpisQrKod2.Name = "labelNadpisQrKod2"
        Me.labelNadpisQrKod2.Size = New System.Drawing.Size(299, 17)
        Me.labelNadpisQrKod2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.labelNadpisQrKod2.Text = "Nadpis QR kód 2"
        Me.labelNadpisQrKod2.TextSize = New System.Drawing.Size(79, 13)
        '
        'labelNadpisQrKod3
        '
        Me.labelNadpisQrKod3.AppearanceItemCaption.Options.UseTextOptions = True
        Me.labelNadpisQrKod3.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.labelNadpisQrKod3.Location = New System.Drawing.Point(598, 0)
        Me.labelNadpisQrKod3.MaxSize = New System.Drawing.Size(299, 17)
        Me.labelNadpisQrKod3.MinSize = New System.Drawing.Size(299, 17)
        Me.labelNadpisQrKod3.Name = "labelNadpisQrKod3"
        Me.labelNadpisQrKod3.Size = New System.Drawing.Size(299, 17)
        Me.labelNadpisQrKod3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.labelNadpisQrKod3.Text = "Nadpis QR kód 3"
        Me.labelNadpisQrKod3.TextSize = New System.Drawing.Size(79, 13)
        '
        'layRichTextEditControlQrKod4
        '
        Me.layRichTextEditControlQrKod4.Control = Me.BRichEditControlQrKod4
        Me.layRichTextEditControlQrKod4.Location = New System.Drawing.Point(897, 17)
        Me.layRichTextEditControlQrKod4.MinSize = New System.Drawing.Size(104, 24)
        Me.layRichTextEditControlQrKod4.Name = "layRichTextEditControlQrKod4"
        Me.layRichTextEditControlQrKod4.Size = New System.Drawing.Size(496, 299)
        Me.layRichTextEditControlQrKod4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layRichTextEditControlQrKod4.Text = "Html rich text control"
        Me.layRichTextEditControlQrKod4.TextVisible = False
        '
        'labelNadpisQrKod4
        '
        Me.labelNadpisQrKod4.AppearanceItemCaption.Options.UseTextOptions = True
        Me.labelNadpisQrKod4.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.labelNadpisQrKod4.Location = New System.Drawing.Point(897, 0)
        Me.labelNadpisQrKod4.Name = "labelNadpisQrKod4"
        Me.labelNadpisQrKod4.Size = New System.Drawing.Size(496, 17)
        Me.labelNadpisQrKod4.Text = "Nadpis QR kód 4"
        Me.labelNadpisQrKod4.TextSize = New System.Drawing.Size(79, 13)
        '
        'layBrowser
        '
        Me.layBrowser.Control = Me.BWebBrowser1
        Me.layBrowser.Location = New System.Drawing.Point(0, 379)
        Me.layBrowser.Name = "layBrowser"
        Me.layBrowser.Size = New System.Drawing.Size(1393, 375)
        Me.layBrowser.Text = "Browser"
        Me.layBrowser.TextVisible = False
        '
        'layOveritPrijatiePlatby
        '
        Me.layOveritPrijatiePlatby.Control = Me.btnOveritPrijatiePlatby
        Me.layOveritPrijatiePlatby.Location = New System.Drawing.Point(0, 343)
        Me.layOveritPrijatiePlatby.MaxSize = New System.Drawing.Size(225, 26)
        Me.layOveritPrijatiePlatby.MinSize = New System.Drawing.Size(225, 26)
        Me.layOveritPrijatiePlatby.Name = "layOveritPrijatiePlatby"
        Me.layOveritPrijatiePlatby.Size = New System.Drawing.Size(225, 26)
        Me.layOveritPrijatiePlatby.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layOveritPrijatiePlatby.Text = "Overiť prijatie platby"
        Me.layOveritPrijatiePlatby.TextVisible = False
        '
        'layZobrazQrKod2
        '
        Me.layZobrazQrKod2.Control = Me.btnZobrazQrKod2
        Me.layZobrazQrKod2.Location = New System.Drawing.Point(590, 343)
        Me.layZobrazQrKod2.MaxSize = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod2.MinSize = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod2.Name = "layZobrazQrKod2"
        Me.layZobrazQrKod2.Size = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layZobrazQrKod2.Text = "Zobraz QR kód 2"
        Me.layZobrazQrKod2.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(1070, 343)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(323, 26)
        '
        'labelPodQrKodmi
        '
        Me.labelPodQrKodmi.CustomizationFormText = " Správa pod QR kódmi"
        Me.labelPodQrKodmi.Location = New System.Drawing.Point(0, 316)
        Me.labelPodQrKodmi.MaxSize = New System.Drawing.Size(0, 17)
        Me.labelPodQrKodmi.MinSize = New System.Drawing.Size(83, 17)
        Me.labelPodQrKodmi.Name = "labelPodQrKodmi"
        Me.labelPodQrKodmi.Size = New System.Drawing.Size(1393, 17)
        Me.labelPodQrKodmi.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.labelPodQrKodmi.Text = " "
        Me.labelPodQrKodmi.TextSize = New System.Drawing.Size(79, 13)
        '
        'BEmptySpaceItemPodQrKodmi
        '
        Me.BEmptySpaceItemPodQrKodmi.Location = New System.Drawing.Point(0, 333)
        Me.BEmptySpaceItemPodQrKodmi.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItemPodQrKodmi.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItemPodQrKodmi.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItemPodQrKodmi.Size = New System.Drawing.Size(1393, 10)
        Me.BEmptySpaceItemPodQrKodmi.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(0, 369)
        Me.BEmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(1393, 10)
        Me.BEmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(460, 343)
        Me.BEmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 26)
        Me.BEmptySpaceItem5.MinSize = New System.Drawing.Size(10, 26)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(10, 26)
        Me.BEmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layZobrazQrKod3
        '
        Me.layZobrazQrKod3.Control = Me.btnZobrazQrKod3
        Me.layZobrazQrKod3.CustomizationFormText = "Zobraz QR kód 3"
        Me.layZobrazQrKod3.Location = New System.Drawing.Point(710, 343)
        Me.layZobrazQrKod3.MaxSize = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod3.MinSize = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod3.Name = "layZobrazQrKod3"
        Me.layZobrazQrKod3.Size = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layZobrazQrKod3.Text = "Zobraz QR kód 3"
        Me.layZobrazQrKod3.TextVisible = False
        '
        'layZobrazQrKod4
        '
        Me.layZobrazQrKod4.Control = Me.btnZobrazQrKod4
        Me.layZobrazQrKod4.CustomizationFormText = "Zobraz QR kód 4"
        Me.layZobrazQrKod4.Location = New System.Drawing.Point(830, 343)
        Me.layZobrazQrKod4.MaxSize = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod4.MinSize = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod4.Name = "layZobrazQrKod4"
        Me.layZobrazQrKod4.Size = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layZobrazQrKod4.Text = "Zobraz QR kód 4"
        Me.layZobrazQrKod4.TextVisible = False
        '
        'layZobrazQrKod5
        '
        Me.layZobrazQrKod5.Control = Me.btnZobrazQrKod5
        Me.layZobrazQrKod5.CustomizationFormText = "Zobraz QR kód 5"
        Me.layZobrazQrKod5.Location = New System.Drawing.Point(950, 343)
        Me.layZobrazQrKod5.MaxSize = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod5.MinSize = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod5.Name = "layZobrazQrKod5"
        Me.layZobrazQrKod5.Size = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layZobrazQrKod5.Text = "Zobraz QR kód 5"
        Me.layZobrazQrKod5.TextVisible = False
        '
        'layZobrazQrKod1
        '
        Me.layZobrazQrKod1.Control = Me.btnZobrazQrKod1
        Me.layZobrazQrKod1.CustomizationFormText = "Zobraz QR kód 1"
        Me.layZobrazQrKod1.Location = New System.Drawing.Point(470, 343)
        Me.layZobrazQrKod1.MaxSize = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod1.MinSize = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod1.Name = "layZobrazQrKod1"
        Me.layZobrazQrKod1.Size = New System.Drawing.Size(120, 26)
        Me.layZobrazQrKod1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layZobrazQrKod1.Text = "Zobraz QR kód 1"
        Me.layZobrazQrKod1.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 316)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(932, 50)
        '
        'btnPotvrdenieONerealizovanejPlatbe
        '
        Me.btnPotvrdenieONerealizovanejPlatbe.EnterIndex = 0
        Me.btnPotvrdenieONerealizovanejPlatbe.EnterMoveNextControl = False
        Me.btnPotvrdenieONerealizovanejPlatbe.EnterStop = False
        Me.btnPotvrdenieONerealizovanejPlatbe.Location = New System.Drawing.Point(247, 355)
        Me.btnPotvrdenieONerealizovanejPlatbe.Name = "btnPotvrdenieONerealizovanejPlatbe"
        Me.btnPotvrdenieONerealizovanejPlatbe.PaintDisabledAsEnabled = False
        Me.btnPotvrdenieONerealizovanejPlatbe.Size = New System.Drawing.Size(221, 22)
        Me.btnPotvrdenieONerealizovanejPlatbe.StyleController = Me.BLayoutControl1
        Me.btnPotvrdenieONerealizovanejPlatbe.TabIndex = 7
        Me.btnPotvrdenieONerealizovanejPlatbe.Text = "Potvrdenie o nerealizovanej platbe"
        '
        'layPotvrdenieONerealizovanejPlatbe
        '
        Me.layPotvrdenieONerealizovanejPlatbe.Control = Me.btnPotvrdenieONerealizovanejPlatbe
        Me.layPotvrdenieONerealizovanejPlatbe.CustomizationFormText = "Potvrdenie o nerealizovanej platbe"
        Me.layPotvrdenieONerealizovanejPlatbe.Location = New System.Drawing.Point(235, 343)
        Me.layPotvrdenieONerealizovanejPlatbe.MaxSize = New System.Drawing.Size(225, 26)
        Me.layPotvrdenieONerealizovanejPlatbe.MinSize = New System.Drawing.Size(225, 26)
        Me.layPotvrdenieONerealizovanejPlatbe.Name = "layPotvrdenieONerealizovanejPlatbe"
        Me.layPotvrdenieONerealizovanejPlatbe.Size = New System.Drawing.Size(225, 26)
        Me.layPotvrdenieONerealizovanejPlatbe.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPotvrdenieONerealizovanejPlatbe.Text = "Potvrdenie o nerealizovanej platbe"
        Me.layPotvrdenieONerealizovanejPlatbe.TextVisible = False
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(225, 343)
        Me.BEmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 26)
        Me.BEmptySpaceItem6.MinSize = New System.Drawing.Size(10, 26)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(10, 26)
        Me.BEmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'OknoQrKodPlatby
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1446, 774)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Image = My.Resources.Resources.qr_code_32
        Me.Name = "OknoQrKodPlatby"
        Me.Text = "QR kód platby"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BPictureEditQrKod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPictureEditQrKod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPictureEditQrKod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layQrKod1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layQrKod2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layQrKod3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.labelNadpisQrKod1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.labelNadpisQrKod2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.labelNadpisQrKod3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRichTextEditControlQrKod4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.labelNadpisQrKod4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBrowser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOveritPrijatiePlatby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZobrazQrKod2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.labelPodQrKodmi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemPodQrKodmi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZobrazQrKod3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZobrazQrKod4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZobrazQrKod5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZobrazQrKod1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPotvrdenieONerealizovanejPlatbe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BPictureEditQrKod1 As ObneDor.Fw.Win.bPictureEdit
    Friend WithEvents layQrKod1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BPictureEditQrKod3 As ObneDor.Fw.Win.bPictureEdit
    Friend WithEvents BPictureEditQrKod2 As ObneDor.Fw.Win.bPictureEdit
    Friend WithEvents layQrKod2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layQrKod3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents labelNadpisQrKod1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents labelNadpisQrKod2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents labelNadpisQrKod3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemPodQrKodmi As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents labelPodQrKodmi As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents btnOveritPrijatiePlatby As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layOveritPrijatiePlatby As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents labelNadpisQrKod4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BRichEditControlQrKod4 As ObneDor.Fw.Win.bRichEditControl
    Friend WithEvents layRichTextEditControlQrKod4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BWebBrowser1 As ObneDor.Fw.Win.bWebBrowser
    Friend WithEvents layBrowser As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnZobrazQrKod2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layZobrazQrKod2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents btnZobrazQrKod3 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layZobrazQrKod3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnZobrazQrKod4 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layZobrazQrKod4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnZobrazQrKod5 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layZobrazQrKod5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnZobrazQrKod1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layZobrazQrKod1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnPotvrdenieONerealizovanejPlatbe As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layPotvrdenieONerealizovanejPlatbe As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditKontaktUdajeListBox
    Inherits Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKontaktUdajeListBox))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BLabel1 = New Fw.Win.bLabel()
        Me.BtnNoveTeleCislo = New Fw.Win.bSimpleButton()
        Me.BTextEditNTelCislo = New Fw.Win.bTextEdit()
        Me.BListBoxAdresy = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.BListBoxEmaily = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.BListBoxTelefCisla = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.BSimpleButton2 = New Fw.Win.bSimpleButton()
        Me.BSimpleButton3 = New Fw.Win.bSimpleButton()
        Me.BTextEditNEmail = New Fw.Win.bTextEdit()
        Me.BtnNovyEmail = New Fw.Win.bSimpleButton()
        Me.BTextEditNAdresa = New Fw.Win.bTextEdit()
        Me.BtnNovaAdresa = New Fw.Win.bSimpleButton()
        Me.BLabel2 = New Fw.Win.bLabel()
        Me.BLabel3 = New Fw.Win.bLabel()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New Fw.Win.bSplitterItem()
        Me.SplitterItem2 = New Fw.Win.bSplitterItem()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditNTelCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BListBoxAdresy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BListBoxEmaily, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BListBoxTelefCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BtnNoveTeleCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNTelCislo)
        Me.BLayoutControl1.Controls.Add(Me.BListBoxAdresy)
        Me.BLayoutControl1.Controls.Add(Me.BListBoxEmaily)
        Me.BLayoutControl1.Controls.Add(Me.BListBoxTelefCisla)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNEmail)
        Me.BLayoutControl1.Controls.Add(Me.BtnNovyEmail)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BtnNovaAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BLabel3)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(563, 282, 357, 335)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BtnNoveTeleCislo
        '
        Me.BtnNoveTeleCislo.EnterIndex = 0
        Me.BtnNoveTeleCislo.EnterMoveNextControl = False
        Me.BtnNoveTeleCislo.EnterStop = False
        Me.BtnNoveTeleCislo.ImageOptions.Image = My.Resources.Resources.Action_New
        resources.ApplyResources(Me.BtnNoveTeleCislo, "BtnNoveTeleCislo")
        Me.BtnNoveTeleCislo.Name = "BtnNoveTeleCislo"
        Me.BtnNoveTeleCislo.PaintDisabledAsEnabled = False
        Me.BtnNoveTeleCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditNTelCislo
        '
        Me.BTextEditNTelCislo.EnterIndex = 0
        Me.BTextEditNTelCislo.EnterMoveNextControl = True
        Me.BTextEditNTelCislo.EnterStop = False
        Me.BTextEditNTelCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNTelCislo, "BTextEditNTelCislo")
        Me.BTextEditNTelCislo.Name = "BTextEditNTelCislo"
        Me.BTextEditNTelCislo.NoUpAndDown = True
        Me.BTextEditNTelCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNTelCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNTelCislo.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditNTelCislo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditNTelCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditNTelCislo.StyleController = Me.BLayoutControl1
        '
        'BListBoxAdresy
        '
        Me.BListBoxAdresy.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BListBoxAdresy, "BListBoxAdresy")
        Me.BListBoxAdresy.Name = "BListBoxAdresy"
        Me.BListBoxAdresy.StyleController = Me.BLayoutControl1
        '
        'BListBoxEmaily
        '
        Me.BListBoxEmaily.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BListBoxEmaily, "BListBoxEmaily")
        Me.BListBoxEmaily.Name = "BListBoxEmaily"
        Me.BListBoxEmaily.StyleController = Me.BLayoutControl1
        '
        'BListBoxTelefCisla
        '
        Me.BListBoxTelefCisla.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BListBoxTelefCisla, "BListBoxTelefCisla")
        Me.BListBoxTelefCisla.Name = "BListBoxTelefCisla"
        Me.BListBoxTelefCisla.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Image = CType(resources.GetObject("BSimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton3
        '
        Me.BSimpleButton3.EnterIndex = 0
        Me.BSimpleButton3.EnterMoveNextControl = False
        Me.BSimpleButton3.EnterStop = False
        Me.BSimpleButton3.ImageOptions.Image = CType(resources.GetObject("BSimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButton3, "BSimpleButton3")
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.PaintDisabledAsEnabled = False
        Me.BSimpleButton3.StyleController = Me.BLayoutControl1
        '
        'BTextEditNEmail
        '
        Me.BTextEditNEmail.EnterIndex = 0
        Me.BTextEditNEmail.EnterMoveNextControl = True
        Me.BTextEditNEmail.EnterStop = False
        Me.BTextEditNEmail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNEmail, "BTextEditNEmail")
        Me.BTextEditNEmail.Name = "BTextEditNEmail"
        Me.BTextEditNEmail.NoUpAndDown = True
        Me.BTextEditNEmail.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNEmail.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNEmail.Properties.Mask.EditMask = resources.GetString("BTextEditNEmail.Properties.Mask.EditMask")
        Me.BTextEditNEmail.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditNEmail.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditNEmail.ReadOnlyKeepNormalColors = True
        Me.BTextEditNEmail.StyleController = Me.BLayoutControl1
        '
        'BtnNovyEmail
        '
        Me.BtnNovyEmail.EnterIndex = 0
        Me.BtnNovyEmail.EnterMoveNextControl = False
        Me.BtnNovyEmail.EnterStop = False
        Me.BtnNovyEmail.ImageOptions.Image = My.Resources.Resources.Action_New
        resources.ApplyResources(Me.BtnNovyEmail, "BtnNovyEmail")
        Me.BtnNovyEmail.Name = "BtnNovyEmail"
        Me.BtnNovyEmail.PaintDisabledAsEnabled = False
        Me.BtnNovyEmail.StyleController = Me.BLayoutControl1
        '
        'BTextEditNAdresa
        '
        Me.BTextEditNAdresa.EnterIndex = 0
        Me.BTextEditNAdresa.EnterMoveNextControl = True
        Me.BTextEditNAdresa.EnterStop = False
        Me.BTextEditNAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNAdresa, "BTextEditNAdresa")
        Me.BTextEditNAdresa.Name = "BTextEditNAdresa"
        Me.BTextEditNAdresa.NoUpAndDown = True
        Me.BTextEditNAdresa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNAdresa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNAdresa.ReadOnlyKeepNormalColors = True
        Me.BTextEditNAdresa.StyleController = Me.BLayoutControl1
        '
        'BtnNovaAdresa
        '
        Me.BtnNovaAdresa.EnterIndex = 0
        Me.BtnNovaAdresa.EnterMoveNextControl = False
        Me.BtnNovaAdresa.EnterStop = False
        Me.BtnNovaAdresa.ImageOptions.Image = My.Resources.Resources.Action_New
        resources.ApplyResources(Me.BtnNovaAdresa, "BtnNovaAdresa")
        Me.BtnNovaAdresa.Name = "BtnNovaAdresa"
        Me.BtnNovaAdresa.PaintDisabledAsEnabled = False
        Me.BtnNovaAdresa.StyleController = Me.BLayoutControl1
        '
        'BLabel2
        '
        resources.ApplyResources(Me.BLabel2, "BLabel2")
        Me.BLabel2.Name = "BLabel2"
        '
        'BLabel3
        '
        resources.ApplyResources(Me.BLabel3, "BLabel3")
        Me.BLabel3.Name = "BLabel3"
        '
        'LayoutControlItem3
        '
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(131, 361)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.EmptySpaceItem5, Me.LayoutControlItem5, Me.SplitterItem1, Me.SplitterItem2, Me.LayoutControlItem1, Me.LayoutControlItem8, Me.LayoutControlItem4, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem2, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem19, Me.LayoutControlItem7, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(614, 213)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButton3
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(436, 181)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(89, 32)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(89, 32)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(89, 32)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 181)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(436, 32)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(525, 181)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(89, 32)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(89, 32)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(89, 32)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(172, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 181)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem2, "SplitterItem2")
        Me.SplitterItem2.Location = New System.Drawing.Point(380, 0)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(10, 181)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BListBoxTelefCisla
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(172, 119)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BtnNoveTeleCislo
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(138, 149)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditNTelCislo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 149)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(138, 32)
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem15.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem15.Control = Me.BLabel1
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.ImageOptions.Image = My.Resources.Resources.Telephone
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(111, 30)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(172, 30)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(76, 16)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem16.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem16.Control = Me.BLabel2
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.ImageOptions.Image = My.Resources.Resources.Mail1
        Me.LayoutControlItem16.Location = New System.Drawing.Point(182, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(111, 30)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(198, 30)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(76, 16)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BListBoxEmaily
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(182, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(198, 119)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditNEmail
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(182, 149)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(164, 32)
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BtnNovyEmail
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(346, 149)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem19.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem19.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem19.Control = Me.BLabel3
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.ImageOptions.Image = My.Resources.Resources.BO_Address
        Me.LayoutControlItem19.Location = New System.Drawing.Point(390, 0)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(111, 30)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(224, 30)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(76, 16)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BListBoxAdresy
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(390, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(224, 119)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditNAdresa
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(390, 149)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(190, 32)
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BtnNovaAdresa
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(580, 149)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EditKontaktUdajeListBox
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditKontaktUdajeListBox"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditNTelCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BListBoxAdresy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BListBoxEmaily, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BListBoxTelefCisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButton3 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BListBoxTelefCisla As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents BListBoxEmaily As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BListBoxAdresy As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents BtnNoveTeleCislo As Fw.Win.bSimpleButton
    Friend WithEvents BTextEditNTelCislo As Fw.Win.bTextEdit
    Friend WithEvents BTextEditNEmail As Fw.Win.bTextEdit
    Friend WithEvents BtnNovyEmail As Fw.Win.bSimpleButton
    Friend WithEvents BTextEditNAdresa As Fw.Win.bTextEdit
    Friend WithEvents BtnNovaAdresa As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLabel1 As Fw.Win.bLabel
    Friend WithEvents BLabel3 As Fw.Win.bLabel
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents SplitterItem2 As Fw.Win.bSplitterItem
    Friend WithEvents BLabel2 As Fw.Win.bLabel
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem

End Class

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShopHlaseniePolohy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopHlaseniePolohy))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditEc = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditGpsLongitude = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditGpsLatitude = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditAdresaPSC = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditAdresaMesto = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditAdresaOrientacne = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditAdresaSupisne = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditAdresaUlica = New ObneDor.Fw.Win.bTextEdit()
        Me.BRadioGroupTyp = New ObneDor.Fw.Win.bRadioGroup()
        Me.BSimpleButtonPoslednaPoloha = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPoslednaPoloha = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemAdresa = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemAdresaUlica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresaMesto = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemGPS = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemGpsLatitude = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemGpsLongitude = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemEC = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemEc = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemNadpis = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemAdresaSupisne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresaOrientacne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresaPSC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditEc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditGpsLongitude.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditGpsLatitude.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAdresaPSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAdresaMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAdresaOrientacne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAdresaSupisne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAdresaUlica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoslednaPoloha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresaUlica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresaMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemGPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGpsLatitude, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGpsLongitude, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemEC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemEc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNadpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresaSupisne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresaOrientacne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresaPSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditEc)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditGpsLongitude)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditGpsLatitude)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditAdresaPSC)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditAdresaMesto)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditAdresaOrientacne)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditAdresaSupisne)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditAdresaUlica)
        Me.BLayoutControlMain.Controls.Add(Me.BRadioGroupTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonPoslednaPoloha)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1204, 252, 650, 400))
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(573, 320)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BTextEditEc
        '
        Me.BTextEditEc.EnterIndex = 0
        Me.BTextEditEc.EnterStop = False
        Me.BTextEditEc.HodnotaAutomatickyPamatat = False
        Me.BTextEditEc.Location = New System.Drawing.Point(68, 233)
        Me.BTextEditEc.Name = "BTextEditEc"
        Me.BTextEditEc.NoUpAndDown = True
        Me.BTextEditEc.ReadOnlyKeepNormalColors = True
        Me.BTextEditEc.Size = New System.Drawing.Size(216, 20)
        Me.BTextEditEc.StyleController = Me.BLayoutControlMain
        Me.BTextEditEc.TabIndex = 15
        '
        'BTextEditGpsLongitude
        '
        Me.BTextEditGpsLongitude.EnterIndex = 0
        Me.BTextEditGpsLongitude.EnterStop = False
        Me.BTextEditGpsLongitude.HodnotaAutomatickyPamatat = False
        Me.BTextEditGpsLongitude.Location = New System.Drawing.Point(68, 182)
        Me.BTextEditGpsLongitude.Name = "BTextEditGpsLongitude"
        Me.BTextEditGpsLongitude.NoUpAndDown = True
        Me.BTextEditGpsLongitude.Properties.Mask.EditMask = "(\-?\d+(\.\d+)?),\s*(\-?\d+(\.\d+)?)"
        Me.BTextEditGpsLongitude.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.BTextEditGpsLongitude.ReadOnlyKeepNormalColors = True
        Me.BTextEditGpsLongitude.Size = New System.Drawing.Size(216, 20)
        Me.BTextEditGpsLongitude.StyleController = Me.BLayoutControlMain
        Me.BTextEditGpsLongitude.TabIndex = 14
        '
        'BTextEditGpsLatitude
        '
        Me.BTextEditGpsLatitude.EnterIndex = 0
        Me.BTextEditGpsLatitude.EnterStop = False
        Me.BTextEditGpsLatitude.HodnotaAutomatickyPamatat = False
        Me.BTextEditGpsLatitude.Location = New System.Drawing.Point(68, 158)
        Me.BTextEditGpsLatitude.Name = "BTextEditGpsLatitude"
        Me.BTextEditGpsLatitude.NoUpAndDown = True
        Me.BTextEditGpsLatitude.Properties.Mask.EditMask = "(\-?\d+(\.\d+)?),\s*(\-?\d+(\.\d+)?)"
        Me.BTextEditGpsLatitude.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.BTextEditGpsLatitude.ReadOnlyKeepNormalColors = True
        Me.BTextEditGpsLatitude.Size = New System.Drawing.Size(216, 20)
        Me.BTextEditGpsLatitude.StyleController = Me.BLayoutControlMain
        Me.BTextEditGpsLatitude.TabIndex = 13
        '
        'BTextEditAdresaPSC
        '
        Me.BTextEditAdresaPSC.EnterIndex = 0
        Me.BTextEditAdresaPSC.EnterStop = False
        Me.BTextEditAdresaPSC.HodnotaAutomatickyPamatat = False
        Me.BTextEditAdresaPSC.Location = New System.Drawing.Point(354, 107)
        Me.BTextEditAdresaPSC.Name = "BTextEditAdresaPSC"
        Me.BTextEditAdresaPSC.NoUpAndDown = True
        Me.BTextEditAdresaPSC.Properties.Mask.EditMask = "\d\d\d\d\d"
        Me.BTextEditAdresaPSC.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.BTextEditAdresaPSC.ReadOnlyKeepNormalColors = True
        Me.BTextEditAdresaPSC.Size = New System.Drawing.Size(73, 20)
        Me.BTextEditAdresaPSC.StyleController = Me.BLayoutControlMain
        Me.BTextEditAdresaPSC.TabIndex = 12
        '
        'BTextEditAdresaMesto
        '
        Me.BTextEditAdresaMesto.EnterIndex = 0
        Me.BTextEditAdresaMesto.EnterStop = False
        Me.BTextEditAdresaMesto.HodnotaAutomatickyPamatat = False
        Me.BTextEditAdresaMesto.Location = New System.Drawing.Point(68, 107)
        Me.BTextEditAdresaMesto.Name = "BTextEditAdresaMesto"
        Me.BTextEditAdresaMesto.NoUpAndDown = True
        Me.BTextEditAdresaMesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditAdresaMesto.Size = New System.Drawing.Size(216, 20)
        Me.BTextEditAdresaMesto.StyleController = Me.BLayoutControlMain
        Me.BTextEditAdresaMesto.TabIndex = 11
        '
        'BTextEditAdresaOrientacne
        '
        Me.BTextEditAdresaOrientacne.EnterIndex = 0
        Me.BTextEditAdresaOrientacne.EnterStop = False
        Me.BTextEditAdresaOrientacne.HodnotaAutomatickyPamatat = False
        Me.BTextEditAdresaOrientacne.Location = New System.Drawing.Point(497, 83)
        Me.BTextEditAdresaOrientacne.Name = "BTextEditAdresaOrientacne"
        Me.BTextEditAdresaOrientacne.NoUpAndDown = True
        Me.BTextEditAdresaOrientacne.ReadOnlyKeepNormalColors = True
        Me.BTextEditAdresaOrientacne.Size = New System.Drawing.Size(64, 20)
        Me.BTextEditAdresaOrientacne.StyleController = Me.BLayoutControlMain
        Me.BTextEditAdresaOrientacne.TabIndex = 10
        '
        'BTextEditAdresaSupisne
        '
        Me.BTextEditAdresaSupisne.EnterIndex = 0
        Me.BTextEditAdresaSupisne.EnterStop = False
        Me.BTextEditAdresaSupisne.HodnotaAutomatickyPamatat = False
        Me.BTextEditAdresaSupisne.Location = New System.Drawing.Point(354, 83)
        Me.BTextEditAdresaSupisne.Name = "BTextEditAdresaSupisne"
        Me.BTextEditAdresaSupisne.NoUpAndDown = True
        Me.BTextEditAdresaSupisne.ReadOnlyKeepNormalColors = True
        Me.BTextEditAdresaSupisne.Size = New System.Drawing.Size(73, 20)
        Me.BTextEditAdresaSupisne.StyleController = Me.BLayoutControlMain
        Me.BTextEditAdresaSupisne.TabIndex = 9
        '
        'BTextEditAdresaUlica
        '
        Me.BTextEditAdresaUlica.EnterIndex = 0
        Me.BTextEditAdresaUlica.EnterStop = False
        Me.BTextEditAdresaUlica.HodnotaAutomatickyPamatat = False
        Me.BTextEditAdresaUlica.Location = New System.Drawing.Point(68, 83)
        Me.BTextEditAdresaUlica.Name = "BTextEditAdresaUlica"
        Me.BTextEditAdresaUlica.NoUpAndDown = True
        Me.BTextEditAdresaUlica.ReadOnlyKeepNormalColors = True
        Me.BTextEditAdresaUlica.Size = New System.Drawing.Size(216, 20)
        Me.BTextEditAdresaUlica.StyleController = Me.BLayoutControlMain
        Me.BTextEditAdresaUlica.TabIndex = 8
        '
        'BRadioGroupTyp
        '
        Me.BRadioGroupTyp.EditValue = 0
        Me.BRadioGroupTyp.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupTyp.Location = New System.Drawing.Point(12, 29)
        Me.BRadioGroupTyp.Name = "BRadioGroupTyp"
        Me.BRadioGroupTyp.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupTyp.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupTyp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupTyp.Properties.Columns = 3
        Me.BRadioGroupTyp.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Adresa"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "GPS"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "EČ vozidla")})
        Me.BRadioGroupTyp.Size = New System.Drawing.Size(549, 23)
        Me.BRadioGroupTyp.StyleController = Me.BLayoutControlMain
        Me.BRadioGroupTyp.TabIndex = 7
        '
        'BSimpleButtonPoslednaPoloha
        '
        Me.BSimpleButtonPoslednaPoloha.EnterIndex = 0
        Me.BSimpleButtonPoslednaPoloha.EnterMoveNextControl = False
        Me.BSimpleButtonPoslednaPoloha.EnterStop = False
        Me.BSimpleButtonPoslednaPoloha.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonPoslednaPoloha.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonPoslednaPoloha.Location = New System.Drawing.Point(12, 286)
        Me.BSimpleButtonPoslednaPoloha.Name = "BSimpleButtonPoslednaPoloha"
        Me.BSimpleButtonPoslednaPoloha.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPoslednaPoloha.Size = New System.Drawing.Size(210, 22)
        Me.BSimpleButtonPoslednaPoloha.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonPoslednaPoloha.TabIndex = 6
        Me.BSimpleButtonPoslednaPoloha.Text = "Zobraziť poslednú hlásenú polohu"
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(431, 286)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(130, 22)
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
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(288, 286)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(139, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 4
        Me.BSimpleButtonOK.Text = "Hlásenie"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItemOK, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemPoslednaPoloha, Me.BLayoutControlItemTyp, Me.EmptySpaceItem3, Me.SimpleLabelItemAdresa, Me.BLayoutControlItemAdresaUlica, Me.BLayoutControlItemAdresaMesto, Me.EmptySpaceItem4, Me.SimpleLabelItemGPS, Me.BLayoutControlItemGpsLatitude, Me.BLayoutControlItemGpsLongitude, Me.EmptySpaceItem5, Me.SimpleLabelItemEC, Me.BLayoutControlItemEc, Me.SimpleLabelItemNadpis, Me.BLayoutControlItemAdresaSupisne, Me.BLayoutControlItemAdresaOrientacne, Me.BLayoutControlItemAdresaPSC, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.EmptySpaceItem12})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(573, 320)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 245)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(553, 29)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(214, 274)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(62, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(276, 274)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(143, 26)
        Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(419, 274)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(134, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemPoslednaPoloha
        '
        Me.BLayoutControlItemPoslednaPoloha.Control = Me.BSimpleButtonPoslednaPoloha
        Me.BLayoutControlItemPoslednaPoloha.Location = New System.Drawing.Point(0, 274)
        Me.BLayoutControlItemPoslednaPoloha.Name = "BLayoutControlItemPoslednaPoloha"
        Me.BLayoutControlItemPoslednaPoloha.Size = New System.Drawing.Size(214, 26)
        Me.BLayoutControlItemPoslednaPoloha.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPoslednaPoloha.TextVisible = False
        '
        'BLayoutControlItemTyp
        '
        Me.BLayoutControlItemTyp.Control = Me.BRadioGroupTyp
        Me.BLayoutControlItemTyp.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemTyp.Name = "BLayoutControlItemTyp"
        Me.BLayoutControlItemTyp.Size = New System.Drawing.Size(553, 27)
        Me.BLayoutControlItemTyp.Text = "Hlásenie polohy pomocou"
        Me.BLayoutControlItemTyp.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTyp.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 44)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(553, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemAdresa
        '
        Me.SimpleLabelItemAdresa.AllowHotTrack = False
        Me.SimpleLabelItemAdresa.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemAdresa.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemAdresa.Location = New System.Drawing.Point(0, 54)
        Me.SimpleLabelItemAdresa.Name = "SimpleLabelItemAdresa"
        Me.SimpleLabelItemAdresa.Size = New System.Drawing.Size(553, 17)
        Me.SimpleLabelItemAdresa.Text = "Adresa:"
        Me.SimpleLabelItemAdresa.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemAdresa.TextSize = New System.Drawing.Size(43, 13)
        '
        'BLayoutControlItemAdresaUlica
        '
        Me.BLayoutControlItemAdresaUlica.Control = Me.BTextEditAdresaUlica
        Me.BLayoutControlItemAdresaUlica.Location = New System.Drawing.Point(0, 71)
        Me.BLayoutControlItemAdresaUlica.Name = "BLayoutControlItemAdresaUlica"
        Me.BLayoutControlItemAdresaUlica.Size = New System.Drawing.Size(276, 24)
        Me.BLayoutControlItemAdresaUlica.Text = "Ulica"
        Me.BLayoutControlItemAdresaUlica.TextSize = New System.Drawing.Size(53, 13)
        '
        'BLayoutControlItemAdresaMesto
        '
        Me.BLayoutControlItemAdresaMesto.Control = Me.BTextEditAdresaMesto
        Me.BLayoutControlItemAdresaMesto.Location = New System.Drawing.Point(0, 95)
        Me.BLayoutControlItemAdresaMesto.Name = "BLayoutControlItemAdresaMesto"
        Me.BLayoutControlItemAdresaMesto.Size = New System.Drawing.Size(276, 24)
        Me.BLayoutControlItemAdresaMesto.Text = "Mesto"
        Me.BLayoutControlItemAdresaMesto.TextSize = New System.Drawing.Size(53, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 119)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(553, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemGPS
        '
        Me.SimpleLabelItemGPS.AllowHotTrack = False
        Me.SimpleLabelItemGPS.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemGPS.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemGPS.Location = New System.Drawing.Point(0, 129)
        Me.SimpleLabelItemGPS.Name = "SimpleLabelItemGPS"
        Me.SimpleLabelItemGPS.Size = New System.Drawing.Size(553, 17)
        Me.SimpleLabelItemGPS.Text = "GPS:"
        Me.SimpleLabelItemGPS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemGPS.TextSize = New System.Drawing.Size(25, 13)
        '
        'BLayoutControlItemGpsLatitude
        '
        Me.BLayoutControlItemGpsLatitude.Control = Me.BTextEditGpsLatitude
        Me.BLayoutControlItemGpsLatitude.Location = New System.Drawing.Point(0, 146)
        Me.BLayoutControlItemGpsLatitude.Name = "BLayoutControlItemGpsLatitude"
        Me.BLayoutControlItemGpsLatitude.Size = New System.Drawing.Size(276, 24)
        Me.BLayoutControlItemGpsLatitude.Text = "Latitude"
        Me.BLayoutControlItemGpsLatitude.TextSize = New System.Drawing.Size(53, 13)
        '
        'BLayoutControlItemGpsLongitude
        '
        Me.BLayoutControlItemGpsLongitude.Control = Me.BTextEditGpsLongitude
        Me.BLayoutControlItemGpsLongitude.Location = New System.Drawing.Point(0, 170)
        Me.BLayoutControlItemGpsLongitude.Name = "BLayoutControlItemGpsLongitude"
        Me.BLayoutControlItemGpsLongitude.Size = New System.Drawing.Size(276, 24)
        Me.BLayoutControlItemGpsLongitude.Text = "Longitude"
        Me.BLayoutControlItemGpsLongitude.TextSize = New System.Drawing.Size(53, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 194)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(553, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemEC
        '
        Me.SimpleLabelItemEC.AllowHotTrack = False
        Me.SimpleLabelItemEC.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemEC.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemEC.Location = New System.Drawing.Point(0, 204)
        Me.SimpleLabelItemEC.Name = "SimpleLabelItemEC"
        Me.SimpleLabelItemEC.Size = New System.Drawing.Size(553, 17)
        Me.SimpleLabelItemEC.Text = "EČ vozidla:"
        Me.SimpleLabelItemEC.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemEC.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItemEc
        '
        Me.BLayoutControlItemEc.Control = Me.BTextEditEc
        Me.BLayoutControlItemEc.Location = New System.Drawing.Point(0, 221)
        Me.BLayoutControlItemEc.Name = "BLayoutControlItemEc"
        Me.BLayoutControlItemEc.Size = New System.Drawing.Size(276, 24)
        Me.BLayoutControlItemEc.Text = "EČ"
        Me.BLayoutControlItemEc.TextSize = New System.Drawing.Size(53, 13)
        '
        'SimpleLabelItemNadpis
        '
        Me.SimpleLabelItemNadpis.AllowHotTrack = False
        Me.SimpleLabelItemNadpis.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemNadpis.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemNadpis.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemNadpis.Name = "SimpleLabelItemNadpis"
        Me.SimpleLabelItemNadpis.Size = New System.Drawing.Size(553, 17)
        Me.SimpleLabelItemNadpis.Text = "Hlásenie polohy pomocou:"
        Me.SimpleLabelItemNadpis.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemNadpis.TextSize = New System.Drawing.Size(147, 13)
        '
        'BLayoutControlItemAdresaSupisne
        '
        Me.BLayoutControlItemAdresaSupisne.Control = Me.BTextEditAdresaSupisne
        Me.BLayoutControlItemAdresaSupisne.Location = New System.Drawing.Point(286, 71)
        Me.BLayoutControlItemAdresaSupisne.Name = "BLayoutControlItemAdresaSupisne"
        Me.BLayoutControlItemAdresaSupisne.Size = New System.Drawing.Size(133, 24)
        Me.BLayoutControlItemAdresaSupisne.Text = "Súpisné"
        Me.BLayoutControlItemAdresaSupisne.TextSize = New System.Drawing.Size(53, 13)
        '
        'BLayoutControlItemAdresaOrientacne
        '
        Me.BLayoutControlItemAdresaOrientacne.Control = Me.BTextEditAdresaOrientacne
        Me.BLayoutControlItemAdresaOrientacne.Location = New System.Drawing.Point(429, 71)
        Me.BLayoutControlItemAdresaOrientacne.Name = "BLayoutControlItemAdresaOrientacne"
        Me.BLayoutControlItemAdresaOrientacne.Size = New System.Drawing.Size(124, 24)
        Me.BLayoutControlItemAdresaOrientacne.Text = "Orientačné"
        Me.BLayoutControlItemAdresaOrientacne.TextSize = New System.Drawing.Size(53, 13)
        '
        'BLayoutControlItemAdresaPSC
        '
        Me.BLayoutControlItemAdresaPSC.Control = Me.BTextEditAdresaPSC
        Me.BLayoutControlItemAdresaPSC.Location = New System.Drawing.Point(286, 95)
        Me.BLayoutControlItemAdresaPSC.Name = "BLayoutControlItemAdresaPSC"
        Me.BLayoutControlItemAdresaPSC.Size = New System.Drawing.Size(133, 24)
        Me.BLayoutControlItemAdresaPSC.Text = "PSČ"
        Me.BLayoutControlItemAdresaPSC.TextSize = New System.Drawing.Size(53, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(419, 95)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(134, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(276, 146)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(277, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(276, 170)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(277, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(276, 221)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(277, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(276, 71)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(276, 95)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(419, 71)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'ShopHlaseniePolohy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(573, 320)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ShopHlaseniePolohy"
        Me.Text = "Hlásenie polohy"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditEc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditGpsLongitude.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditGpsLatitude.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAdresaPSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAdresaMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAdresaOrientacne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAdresaSupisne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAdresaUlica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoslednaPoloha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresaUlica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresaMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemGPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGpsLatitude, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGpsLongitude, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemEC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemEc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNadpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresaSupisne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresaOrientacne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresaPSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BRadioGroupTyp As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BSimpleButtonPoslednaPoloha As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOK As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPoslednaPoloha As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTyp As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditEc As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditGpsLongitude As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditGpsLatitude As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditAdresaPSC As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditAdresaMesto As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditAdresaOrientacne As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditAdresaSupisne As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditAdresaUlica As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents SimpleLabelItemAdresa As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemAdresaUlica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAdresaSupisne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAdresaOrientacne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAdresaMesto As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAdresaPSC As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemGPS As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemGpsLatitude As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemGpsLongitude As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemEC As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemEc As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemNadpis As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace

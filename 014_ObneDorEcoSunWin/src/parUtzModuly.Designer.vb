<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parUtzModuly
    Inherits _parEcoSun

    '删除 dispose 替代以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parUtzModuly))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.chkUtzModulyNedostatky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkUtzModulyPrehliadky = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkUtzModulyPoruchy = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkUtzModulyKontajnery = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkUtzModulyZdvihacieZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkUtzModulyTlakoveZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkUtzModulyPlynoveZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkUtzModulyDopravneZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkUtzModulyElektrickeZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemElektrickeZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDopravneZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPlynoveZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTlakoveZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZdvihacieZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKontajnery = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPoruchy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrehliadky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.chkUtzModulySkolenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.chkUtzModulyNedostatky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtzModulyPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtzModulyPoruchy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtzModulyKontajnery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtzModulyZdvihacieZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtzModulyTlakoveZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtzModulyPlynoveZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtzModulyDopravneZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtzModulyElektrickeZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemElektrickeZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDopravneZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPlynoveZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTlakoveZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZdvihacieZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKontajnery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPoruchy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrehliadky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtzModulySkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.chkUtzModulySkolenia)
        Me.BLayoutControl1.Controls.Add(Me.chkUtzModulyNedostatky)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.chkUtzModulyPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.chkUtzModulyPoruchy)
        Me.BLayoutControl1.Controls.Add(Me.chkUtzModulyKontajnery)
        Me.BLayoutControl1.Controls.Add(Me.chkUtzModulyZdvihacieZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.chkUtzModulyTlakoveZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.chkUtzModulyPlynoveZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.chkUtzModulyDopravneZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.chkUtzModulyElektrickeZariadenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'chkUtzModulyNedostatky
        '
        Me.chkUtzModulyNedostatky.EnterIndex = 0
        Me.chkUtzModulyNedostatky.EnterStop = False
        Me.chkUtzModulyNedostatky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUtzModulyNedostatky, "chkUtzModulyNedostatky")
        Me.chkUtzModulyNedostatky.Name = "chkUtzModulyNedostatky"
        Me.chkUtzModulyNedostatky.Properties.Caption = resources.GetString("chkUtzModulyNedostatky.Properties.Caption")
        Me.chkUtzModulyNedostatky.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'chkUtzModulyPrehliadky
        '
        Me.chkUtzModulyPrehliadky.EnterIndex = 0
        Me.chkUtzModulyPrehliadky.EnterMoveNextControl = True
        Me.chkUtzModulyPrehliadky.EnterStop = False
        Me.chkUtzModulyPrehliadky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUtzModulyPrehliadky, "chkUtzModulyPrehliadky")
        Me.chkUtzModulyPrehliadky.Name = "chkUtzModulyPrehliadky"
        Me.chkUtzModulyPrehliadky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkUtzModulyPrehliadky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkUtzModulyPrehliadky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkUtzModulyPrehliadky.Properties.Caption = resources.GetString("chkUtzModulyPrehliadky.Properties.Caption")
        Me.chkUtzModulyPrehliadky.StyleController = Me.BLayoutControl1
        '
        'chkUtzModulyPoruchy
        '
        Me.chkUtzModulyPoruchy.EnterIndex = 0
        Me.chkUtzModulyPoruchy.EnterMoveNextControl = True
        Me.chkUtzModulyPoruchy.EnterStop = False
        Me.chkUtzModulyPoruchy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUtzModulyPoruchy, "chkUtzModulyPoruchy")
        Me.chkUtzModulyPoruchy.Name = "chkUtzModulyPoruchy"
        Me.chkUtzModulyPoruchy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkUtzModulyPoruchy.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkUtzModulyPoruchy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkUtzModulyPoruchy.Properties.Caption = resources.GetString("chkUtzModulyPoruchy.Properties.Caption")
        Me.chkUtzModulyPoruchy.StyleController = Me.BLayoutControl1
        '
        'chkUtzModulyKontajnery
        '
        Me.chkUtzModulyKontajnery.EnterIndex = 0
        Me.chkUtzModulyKontajnery.EnterMoveNextControl = True
        Me.chkUtzModulyKontajnery.EnterStop = False
        Me.chkUtzModulyKontajnery.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUtzModulyKontajnery, "chkUtzModulyKontajnery")
        Me.chkUtzModulyKontajnery.Name = "chkUtzModulyKontajnery"
        Me.chkUtzModulyKontajnery.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkUtzModulyKontajnery.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkUtzModulyKontajnery.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkUtzModulyKontajnery.Properties.Caption = resources.GetString("chkUtzModulyKontajnery.Properties.Caption")
        Me.chkUtzModulyKontajnery.StyleController = Me.BLayoutControl1
        '
        'chkUtzModulyZdvihacieZariadenia
        '
        Me.chkUtzModulyZdvihacieZariadenia.EnterIndex = 0
        Me.chkUtzModulyZdvihacieZariadenia.EnterMoveNextControl = True
        Me.chkUtzModulyZdvihacieZariadenia.EnterStop = False
        Me.chkUtzModulyZdvihacieZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUtzModulyZdvihacieZariadenia, "chkUtzModulyZdvihacieZariadenia")
        Me.chkUtzModulyZdvihacieZariadenia.Name = "chkUtzModulyZdvihacieZariadenia"
        Me.chkUtzModulyZdvihacieZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkUtzModulyZdvihacieZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkUtzModulyZdvihacieZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkUtzModulyZdvihacieZariadenia.Properties.Caption = resources.GetString("chkUtzModulyZdvihacieZariadenia.Properties.Caption")
        Me.chkUtzModulyZdvihacieZariadenia.StyleController = Me.BLayoutControl1
        '
        'chkUtzModulyTlakoveZariadenia
        '
        Me.chkUtzModulyTlakoveZariadenia.EnterIndex = 0
        Me.chkUtzModulyTlakoveZariadenia.EnterMoveNextControl = True
        Me.chkUtzModulyTlakoveZariadenia.EnterStop = False
        Me.chkUtzModulyTlakoveZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUtzModulyTlakoveZariadenia, "chkUtzModulyTlakoveZariadenia")
        Me.chkUtzModulyTlakoveZariadenia.Name = "chkUtzModulyTlakoveZariadenia"
        Me.chkUtzModulyTlakoveZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkUtzModulyTlakoveZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkUtzModulyTlakoveZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkUtzModulyTlakoveZariadenia.Properties.Caption = resources.GetString("chkUtzModulyTlakoveZariadenia.Properties.Caption")
        Me.chkUtzModulyTlakoveZariadenia.StyleController = Me.BLayoutControl1
        '
        'chkUtzModulyPlynoveZariadenia
        '
        Me.chkUtzModulyPlynoveZariadenia.EnterIndex = 0
        Me.chkUtzModulyPlynoveZariadenia.EnterMoveNextControl = True
        Me.chkUtzModulyPlynoveZariadenia.EnterStop = False
        Me.chkUtzModulyPlynoveZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUtzModulyPlynoveZariadenia, "chkUtzModulyPlynoveZariadenia")
        Me.chkUtzModulyPlynoveZariadenia.Name = "chkUtzModulyPlynoveZariadenia"
        Me.chkUtzModulyPlynoveZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkUtzModulyPlynoveZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkUtzModulyPlynoveZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkUtzModulyPlynoveZariadenia.Properties.Caption = resources.GetString("chkUtzModulyPlynoveZariadenia.Properties.Caption")
        Me.chkUtzModulyPlynoveZariadenia.StyleController = Me.BLayoutControl1
        '
        'chkUtzModulyDopravneZariadenia
        '
        Me.chkUtzModulyDopravneZariadenia.EnterIndex = 0
        Me.chkUtzModulyDopravneZariadenia.EnterMoveNextControl = True
        Me.chkUtzModulyDopravneZariadenia.EnterStop = False
        Me.chkUtzModulyDopravneZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUtzModulyDopravneZariadenia, "chkUtzModulyDopravneZariadenia")
        Me.chkUtzModulyDopravneZariadenia.Name = "chkUtzModulyDopravneZariadenia"
        Me.chkUtzModulyDopravneZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkUtzModulyDopravneZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkUtzModulyDopravneZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkUtzModulyDopravneZariadenia.Properties.Caption = resources.GetString("chkUtzModulyDopravneZariadenia.Properties.Caption")
        Me.chkUtzModulyDopravneZariadenia.StyleController = Me.BLayoutControl1
        '
        'chkUtzModulyElektrickeZariadenia
        '
        Me.chkUtzModulyElektrickeZariadenia.EnterIndex = 0
        Me.chkUtzModulyElektrickeZariadenia.EnterMoveNextControl = True
        Me.chkUtzModulyElektrickeZariadenia.EnterStop = False
        Me.chkUtzModulyElektrickeZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUtzModulyElektrickeZariadenia, "chkUtzModulyElektrickeZariadenia")
        Me.chkUtzModulyElektrickeZariadenia.Name = "chkUtzModulyElektrickeZariadenia"
        Me.chkUtzModulyElektrickeZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkUtzModulyElektrickeZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkUtzModulyElektrickeZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkUtzModulyElektrickeZariadenia.Properties.Caption = resources.GetString("chkUtzModulyElektrickeZariadenia.Properties.Caption")
        Me.chkUtzModulyElektrickeZariadenia.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemElektrickeZariadenia, Me.LayoutControlItemDopravneZariadenia, Me.LayoutControlItemPlynoveZariadenia, Me.LayoutControlItemTlakoveZariadenia, Me.LayoutControlItemZdvihacieZariadenia, Me.LayoutControlItemKontajnery, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItemPoruchy, Me.LayoutControlItemPrehliadky, Me.LayoutControlItem14, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 346)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemElektrickeZariadenia
        '
        Me.LayoutControlItemElektrickeZariadenia.Control = Me.chkUtzModulyElektrickeZariadenia
        resources.ApplyResources(Me.LayoutControlItemElektrickeZariadenia, "LayoutControlItemElektrickeZariadenia")
        Me.LayoutControlItemElektrickeZariadenia.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControlItemElektrickeZariadenia.Name = "LayoutControlItemElektrickeZariadenia"
        Me.LayoutControlItemElektrickeZariadenia.Size = New System.Drawing.Size(240, 29)
        Me.LayoutControlItemElektrickeZariadenia.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemElektrickeZariadenia.TextVisible = False
        '
        'LayoutControlItemDopravneZariadenia
        '
        Me.LayoutControlItemDopravneZariadenia.Control = Me.chkUtzModulyDopravneZariadenia
        resources.ApplyResources(Me.LayoutControlItemDopravneZariadenia, "LayoutControlItemDopravneZariadenia")
        Me.LayoutControlItemDopravneZariadenia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDopravneZariadenia.Name = "LayoutControlItemDopravneZariadenia"
        Me.LayoutControlItemDopravneZariadenia.Size = New System.Drawing.Size(240, 29)
        Me.LayoutControlItemDopravneZariadenia.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDopravneZariadenia.TextVisible = False
        '
        'LayoutControlItemPlynoveZariadenia
        '
        Me.LayoutControlItemPlynoveZariadenia.Control = Me.chkUtzModulyPlynoveZariadenia
        resources.ApplyResources(Me.LayoutControlItemPlynoveZariadenia, "LayoutControlItemPlynoveZariadenia")
        Me.LayoutControlItemPlynoveZariadenia.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItemPlynoveZariadenia.Name = "LayoutControlItemPlynoveZariadenia"
        Me.LayoutControlItemPlynoveZariadenia.Size = New System.Drawing.Size(240, 29)
        Me.LayoutControlItemPlynoveZariadenia.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPlynoveZariadenia.TextVisible = False
        '
        'LayoutControlItemTlakoveZariadenia
        '
        Me.LayoutControlItemTlakoveZariadenia.Control = Me.chkUtzModulyTlakoveZariadenia
        resources.ApplyResources(Me.LayoutControlItemTlakoveZariadenia, "LayoutControlItemTlakoveZariadenia")
        Me.LayoutControlItemTlakoveZariadenia.Location = New System.Drawing.Point(0, 87)
        Me.LayoutControlItemTlakoveZariadenia.Name = "LayoutControlItemTlakoveZariadenia"
        Me.LayoutControlItemTlakoveZariadenia.Size = New System.Drawing.Size(240, 29)
        Me.LayoutControlItemTlakoveZariadenia.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTlakoveZariadenia.TextVisible = False
        '
        'LayoutControlItemZdvihacieZariadenia
        '
        Me.LayoutControlItemZdvihacieZariadenia.Control = Me.chkUtzModulyZdvihacieZariadenia
        resources.ApplyResources(Me.LayoutControlItemZdvihacieZariadenia, "LayoutControlItemZdvihacieZariadenia")
        Me.LayoutControlItemZdvihacieZariadenia.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItemZdvihacieZariadenia.Name = "LayoutControlItemZdvihacieZariadenia"
        Me.LayoutControlItemZdvihacieZariadenia.Size = New System.Drawing.Size(240, 29)
        Me.LayoutControlItemZdvihacieZariadenia.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZdvihacieZariadenia.TextVisible = False
        '
        'LayoutControlItemKontajnery
        '
        Me.LayoutControlItemKontajnery.Control = Me.chkUtzModulyKontajnery
        resources.ApplyResources(Me.LayoutControlItemKontajnery, "LayoutControlItemKontajnery")
        Me.LayoutControlItemKontajnery.Location = New System.Drawing.Point(0, 145)
        Me.LayoutControlItemKontajnery.Name = "LayoutControlItemKontajnery"
        Me.LayoutControlItemKontajnery.Size = New System.Drawing.Size(240, 29)
        Me.LayoutControlItemKontajnery.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemKontajnery.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(250, 116)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(270, 58)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 174)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPoruchy
        '
        Me.LayoutControlItemPoruchy.Control = Me.chkUtzModulyPoruchy
        resources.ApplyResources(Me.LayoutControlItemPoruchy, "LayoutControlItemPoruchy")
        Me.LayoutControlItemPoruchy.Location = New System.Drawing.Point(250, 29)
        Me.LayoutControlItemPoruchy.Name = "LayoutControlItemPoruchy"
        Me.LayoutControlItemPoruchy.Size = New System.Drawing.Size(270, 29)
        Me.LayoutControlItemPoruchy.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPoruchy.TextVisible = False
        '
        'LayoutControlItemPrehliadky
        '
        Me.LayoutControlItemPrehliadky.Control = Me.chkUtzModulyPrehliadky
        resources.ApplyResources(Me.LayoutControlItemPrehliadky, "LayoutControlItemPrehliadky")
        Me.LayoutControlItemPrehliadky.Location = New System.Drawing.Point(250, 0)
        Me.LayoutControlItemPrehliadky.Name = "LayoutControlItemPrehliadky"
        Me.LayoutControlItemPrehliadky.Size = New System.Drawing.Size(270, 29)
        Me.LayoutControlItemPrehliadky.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPrehliadky.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(320, 314)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 314)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(320, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 174)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(520, 140)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkUtzModulyNedostatky
        Me.LayoutControlItem1.Location = New System.Drawing.Point(250, 58)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(270, 29)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'chkUtzModulySkolenia
        '
        Me.chkUtzModulySkolenia.EnterIndex = 0
        Me.chkUtzModulySkolenia.EnterStop = False
        Me.chkUtzModulySkolenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUtzModulySkolenia, "chkUtzModulySkolenia")
        Me.chkUtzModulySkolenia.Name = "chkUtzModulySkolenia"
        Me.chkUtzModulySkolenia.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.chkUtzModulySkolenia.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkUtzModulySkolenia
        Me.LayoutControlItem2.Location = New System.Drawing.Point(250, 87)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(270, 29)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'parUtzModuly
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parUtzModuly"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.chkUtzModulyNedostatky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtzModulyPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtzModulyPoruchy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtzModulyKontajnery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtzModulyZdvihacieZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtzModulyTlakoveZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtzModulyPlynoveZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtzModulyDopravneZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtzModulyElektrickeZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemElektrickeZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDopravneZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPlynoveZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTlakoveZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZdvihacieZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKontajnery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPoruchy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrehliadky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtzModulySkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents chkUtzModulyElektrickeZariadenia As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemElektrickeZariadenia As Fw.Win.bLayoutControlItem
    Friend WithEvents chkUtzModulyDopravneZariadenia As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemDopravneZariadenia As Fw.Win.bLayoutControlItem
    Friend WithEvents chkUtzModulyKontajnery As Fw.Win.bCheckEdit
    Friend WithEvents chkUtzModulyZdvihacieZariadenia As Fw.Win.bCheckEdit
    Friend WithEvents chkUtzModulyTlakoveZariadenia As Fw.Win.bCheckEdit
    Friend WithEvents chkUtzModulyPlynoveZariadenia As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemPlynoveZariadenia As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemTlakoveZariadenia As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZdvihacieZariadenia As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemKontajnery As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents chkUtzModulyPoruchy As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemPoruchy As Fw.Win.bLayoutControlItem
    Friend WithEvents chkUtzModulyPrehliadky As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemPrehliadky As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents chkUtzModulyNedostatky As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkUtzModulySkolenia As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
End Class

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditKontrolnyVykazDefiniciaDetail
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKontrolnyVykazDefiniciaDetail))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditERP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditObcan = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditRiadok = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditPlnenie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BImageComboBoxEditTypDph = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditDobropis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZjednodusenyDoklad = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayTypDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayNezdanOsoba_obcan = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZjednodusenyDoklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDobropis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditERP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditObcan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRiadok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPlnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZjednodusenyDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayTypDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayNezdanOsoba_obcan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZjednodusenyDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDobropis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditERP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditObcan)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRiadok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPlnenie)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypDph)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDobropis)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZjednodusenyDoklad)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(89, 452, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditERP
        '
        Me.BCheckEditERP.EnterIndex = 0
        Me.BCheckEditERP.EnterStop = False
        Me.BCheckEditERP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditERP, "BCheckEditERP")
        Me.BCheckEditERP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditERP.Name = "BCheckEditERP"
        Me.BCheckEditERP.Properties.Caption = resources.GetString("BCheckEditERP.Properties.Caption")
        Me.BCheckEditERP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditObcan
        '
        Me.BCheckEditObcan.EnterIndex = 0
        Me.BCheckEditObcan.EnterStop = False
        Me.BCheckEditObcan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditObcan, "BCheckEditObcan")
        Me.BCheckEditObcan.Name = "BCheckEditObcan"
        Me.BCheckEditObcan.Properties.Caption = resources.GetString("BCheckEditObcan.Properties.Caption")
        Me.BCheckEditObcan.StyleController = Me.BLayoutControl1
        '
        'BTextEditRiadok
        '
        Me.BTextEditRiadok.EnterIndex = 0
        Me.BTextEditRiadok.EnterStop = False
        Me.BTextEditRiadok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRiadok, "BTextEditRiadok")
        Me.BTextEditRiadok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRiadok.Name = "BTextEditRiadok"
        Me.BTextEditRiadok.NoUpAndDown = True
        Me.BTextEditRiadok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRiadok.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditPlnenie
        '
        Me.BLookUpEditPlnenie.DajLenPrezeranie = False
        Me.BLookUpEditPlnenie.EditValueObject = Nothing
        Me.BLookUpEditPlnenie.EnterIndex = 0
        Me.BLookUpEditPlnenie.EnterMoveNextControl = True
        Me.BLookUpEditPlnenie.EnterStop = False
        Me.BLookUpEditPlnenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPlnenie, "BLookUpEditPlnenie")
        Me.BLookUpEditPlnenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditPlnenie.Name = "BLookUpEditPlnenie"
        Me.BLookUpEditPlnenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPlnenie.NoUpAndDown = True
        Me.BLookUpEditPlnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPlnenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditPlnenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditPlnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPlnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPlnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPlnenie.Properties.NullText = resources.GetString("BLookUpEditPlnenie.Properties.NullText")
        Me.BLookUpEditPlnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPlnenie.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditTypDph
        '
        Me.BImageComboBoxEditTypDph.EnterIndex = 0
        Me.BImageComboBoxEditTypDph.EnterMoveNextControl = True
        Me.BImageComboBoxEditTypDph.EnterStop = False
        Me.BImageComboBoxEditTypDph.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTypDph, "BImageComboBoxEditTypDph")
        Me.BImageComboBoxEditTypDph.Name = "BImageComboBoxEditTypDph"
        Me.BImageComboBoxEditTypDph.NoUpAndDown = True
        Me.BImageComboBoxEditTypDph.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxEditTypDph.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BImageComboBoxEditTypDph.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BImageComboBoxEditTypDph.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxEditTypDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTypDph.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTypDph.Properties.NullText = resources.GetString("BImageComboBoxEditTypDph.Properties.NullText")
        Me.BImageComboBoxEditTypDph.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDobropis
        '
        Me.BCheckEditDobropis.EnterIndex = 0
        Me.BCheckEditDobropis.EnterStop = False
        Me.BCheckEditDobropis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDobropis, "BCheckEditDobropis")
        Me.BCheckEditDobropis.Name = "BCheckEditDobropis"
        Me.BCheckEditDobropis.Properties.Caption = resources.GetString("BCheckEditDobropis.Properties.Caption")
        Me.BCheckEditDobropis.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZjednodusenyDoklad
        '
        Me.BCheckEditZjednodusenyDoklad.EnterIndex = 0
        Me.BCheckEditZjednodusenyDoklad.EnterStop = False
        Me.BCheckEditZjednodusenyDoklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZjednodusenyDoklad, "BCheckEditZjednodusenyDoklad")
        Me.BCheckEditZjednodusenyDoklad.Name = "BCheckEditZjednodusenyDoklad"
        Me.BCheckEditZjednodusenyDoklad.Properties.Caption = resources.GetString("BCheckEditZjednodusenyDoklad.Properties.Caption")
        Me.BCheckEditZjednodusenyDoklad.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayTypDph, Me.LayNezdanOsoba_obcan, Me.LayoutControlItem1, Me.layZjednodusenyDoklad, Me.layDobropis, Me.LayoutControlItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(408, 154)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditPlnenie
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(152, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(41, 13)
        '
        'LayTypDph
        '
        Me.LayTypDph.Control = Me.BImageComboBoxEditTypDph
        resources.ApplyResources(Me.LayTypDph, "LayTypDph")
        Me.LayTypDph.Location = New System.Drawing.Point(162, 0)
        Me.LayTypDph.Name = "LayTypDph"
        Me.LayTypDph.Size = New System.Drawing.Size(226, 24)
        Me.LayTypDph.TextSize = New System.Drawing.Size(41, 13)
        '
        'LayNezdanOsoba_obcan
        '
        Me.LayNezdanOsoba_obcan.Control = Me.BCheckEditObcan
        Me.LayNezdanOsoba_obcan.Location = New System.Drawing.Point(0, 47)
        Me.LayNezdanOsoba_obcan.Name = "LayNezdanOsoba_obcan"
        Me.LayNezdanOsoba_obcan.Size = New System.Drawing.Size(232, 24)
        Me.LayNezdanOsoba_obcan.TextSize = New System.Drawing.Size(0, 0)
        Me.LayNezdanOsoba_obcan.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditRiadok
        Me.LayoutControlItem1.Location = New System.Drawing.Point(232, 47)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(156, 24)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(41, 13)
        Me.LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'layZjednodusenyDoklad
        '
        Me.layZjednodusenyDoklad.Control = Me.BCheckEditZjednodusenyDoklad
        resources.ApplyResources(Me.layZjednodusenyDoklad, "layZjednodusenyDoklad")
        Me.layZjednodusenyDoklad.Location = New System.Drawing.Point(0, 71)
        Me.layZjednodusenyDoklad.Name = "layZjednodusenyDoklad"
        Me.layZjednodusenyDoklad.Size = New System.Drawing.Size(388, 23)
        Me.layZjednodusenyDoklad.TextSize = New System.Drawing.Size(0, 0)
        Me.layZjednodusenyDoklad.TextVisible = False
        '
        'layDobropis
        '
        Me.layDobropis.Control = Me.BCheckEditDobropis
        resources.ApplyResources(Me.layDobropis, "layDobropis")
        Me.layDobropis.Location = New System.Drawing.Point(0, 24)
        Me.layDobropis.Name = "layDobropis"
        Me.layDobropis.Size = New System.Drawing.Size(388, 23)
        Me.layDobropis.TextSize = New System.Drawing.Size(0, 0)
        Me.layDobropis.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditERP
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 94)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(388, 40)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(152, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditKontrolnyVykazDefiniciaDetail
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditKontrolnyVykazDefiniciaDetail"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditERP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditObcan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRiadok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPlnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZjednodusenyDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayTypDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayNezdanOsoba_obcan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZjednodusenyDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDobropis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditPlnenie As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditRiadok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTypDph As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayTypDph As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDobropis As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layDobropis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditObcan As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayNezdanOsoba_obcan As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZjednodusenyDoklad As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layZjednodusenyDoklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditERP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace

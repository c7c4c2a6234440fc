Imports ObneDor.Fw.Data.extensions
Imports ObneDor.Fw.Data
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditOpravnenieAgenda
    Inherits _frmEditDetail


    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOpravnenieAgenda))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditVymaz = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditZmena = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditNovy = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditUzivatel = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditCitanie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditTypId = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditVymaz.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZmena.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditNovy.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUzivatel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditCitanie.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypId.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypPopis.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), Drawing.Image)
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
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVymaz)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZmena)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditNovy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUzivatel)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditCitanie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypId)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypPopis)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditVymaz
        '
        Me.BLookUpEditVymaz.EnterIndex = 0
        Me.BLookUpEditVymaz.EnterMoveNextControl = True
        Me.BLookUpEditVymaz.EnterStop = False
        Me.BLookUpEditVymaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditVymaz, "BLookUpEditVymaz")
        Me.BLookUpEditVymaz.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditVymaz.Name = "BLookUpEditVymaz"
        Me.BLookUpEditVymaz.NoUpAndDown = True
        Me.BLookUpEditVymaz.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditVymaz.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditVymaz.Properties.AppearanceDisabled.ForeColor"), Drawing.Color)
        Me.BLookUpEditVymaz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVymaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVymaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVymaz.Properties.NullText = resources.GetString("BLookUpEditVymaz.Properties.NullText")
        Me.BLookUpEditVymaz.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditZmena
        '
        Me.BLookUpEditZmena.EnterIndex = 0
        Me.BLookUpEditZmena.EnterMoveNextControl = True
        Me.BLookUpEditZmena.EnterStop = False
        Me.BLookUpEditZmena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZmena, "BLookUpEditZmena")
        Me.BLookUpEditZmena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZmena.Name = "BLookUpEditZmena"
        Me.BLookUpEditZmena.NoUpAndDown = True
        Me.BLookUpEditZmena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditZmena.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditZmena.Properties.AppearanceDisabled.ForeColor"), Drawing.Color)
        Me.BLookUpEditZmena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZmena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZmena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZmena.Properties.NullText = resources.GetString("BLookUpEditZmena.Properties.NullText")
        Me.BLookUpEditZmena.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditNovy
        '
        Me.BLookUpEditNovy.EnterIndex = 0
        Me.BLookUpEditNovy.EnterMoveNextControl = True
        Me.BLookUpEditNovy.EnterStop = False
        Me.BLookUpEditNovy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditNovy, "BLookUpEditNovy")
        Me.BLookUpEditNovy.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditNovy.Name = "BLookUpEditNovy"
        Me.BLookUpEditNovy.NoUpAndDown = True
        Me.BLookUpEditNovy.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditNovy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditNovy.Properties.AppearanceDisabled.ForeColor"), Drawing.Color)
        Me.BLookUpEditNovy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditNovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNovy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditNovy.Properties.NullText = resources.GetString("BLookUpEditNovy.Properties.NullText")
        Me.BLookUpEditNovy.StyleController = Me.BLayoutControl1
        '
        'BTextEditUzivatel
        '
        Me.BTextEditUzivatel.EnterIndex = 0
        Me.BTextEditUzivatel.EnterMoveNextControl = True
        Me.BTextEditUzivatel.EnterStop = False
        Me.BTextEditUzivatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUzivatel, "BTextEditUzivatel")
        Me.BTextEditUzivatel.MenuManager = Me.BarManagerEdit
        Me.BTextEditUzivatel.Name = "BTextEditUzivatel"
        Me.BTextEditUzivatel.NoUpAndDown = True
        Me.BTextEditUzivatel.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditUzivatel.Properties.AppearanceDisabled.ForeColor"), Drawing.Color)
        Me.BTextEditUzivatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUzivatel.Properties.ReadOnly = True
        Me.BTextEditUzivatel.ReadOnlyKeepNormalColors = True
        Me.BTextEditUzivatel.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditCitanie
        '
        Me.BLookUpEditCitanie.EnterIndex = 0
        Me.BLookUpEditCitanie.EnterMoveNextControl = True
        Me.BLookUpEditCitanie.EnterStop = False
        Me.BLookUpEditCitanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditCitanie, "BLookUpEditCitanie")
        Me.BLookUpEditCitanie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditCitanie.Name = "BLookUpEditCitanie"
        Me.BLookUpEditCitanie.NoUpAndDown = True
        Me.BLookUpEditCitanie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditCitanie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditCitanie.Properties.AppearanceDisabled.ForeColor"), Drawing.Color)
        Me.BLookUpEditCitanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditCitanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditCitanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditCitanie.Properties.NullText = resources.GetString("BLookUpEditCitanie.Properties.NullText")
        Me.BLookUpEditCitanie.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypId
        '
        resources.ApplyResources(Me.BTextEditTypId, "BTextEditTypId")
        Me.BTextEditTypId.EnterIndex = 0
        Me.BTextEditTypId.EnterMoveNextControl = True
        Me.BTextEditTypId.EnterStop = False
        Me.BTextEditTypId.HodnotaAutomatickyPamatat = False
        Me.BTextEditTypId.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypId.Name = "BTextEditTypId"
        Me.BTextEditTypId.NoUpAndDown = True
        Me.BTextEditTypId.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTypId.Properties.AppearanceDisabled.ForeColor"), Drawing.Color)
        Me.BTextEditTypId.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypId.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypId.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypPopis
        '
        Me.BTextEditTypPopis.EnterIndex = 0
        Me.BTextEditTypPopis.EnterMoveNextControl = True
        Me.BTextEditTypPopis.EnterStop = False
        Me.BTextEditTypPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypPopis, "BTextEditTypPopis")
        Me.BTextEditTypPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypPopis.Name = "BTextEditTypPopis"
        Me.BTextEditTypPopis.NoUpAndDown = True
        Me.BTextEditTypPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTypPopis.Properties.AppearanceDisabled.ForeColor"), Drawing.Color)
        Me.BTextEditTypPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypPopis.Properties.ReadOnly = True
        Me.BTextEditTypPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypPopis.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem4, Me.LayoutControlItem7, Me.LayoutControlItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New Drawing.Size(482, 253)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditTypPopis
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New Drawing.Size(260, 30)
        Me.LayoutControlItem1.TextSize = New Drawing.Size(47, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditCitanie
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New Drawing.Point(0, 90)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New Drawing.Size(260, 30)
        Me.LayoutControlItem3.TextSize = New Drawing.Size(47, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditUzivatel
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New Drawing.Size(260, 30)
        Me.LayoutControlItem5.TextSize = New Drawing.Size(47, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditNovy
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New Drawing.Point(0, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New Drawing.Size(260, 30)
        Me.LayoutControlItem6.TextSize = New Drawing.Size(47, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditZmena
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New Drawing.Point(0, 150)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New Drawing.Size(260, 30)
        Me.LayoutControlItem4.TextSize = New Drawing.Size(47, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditVymaz
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New Drawing.Point(0, 180)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New Drawing.Size(260, 73)
        Me.LayoutControlItem7.TextSize = New Drawing.Size(47, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditTypId
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New Drawing.Size(260, 30)
        Me.LayoutControlItem2.TextSize = New Drawing.Size(47, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New Drawing.Point(260, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New Drawing.Size(222, 253)
        Me.EmptySpaceItem1.TextSize = New Drawing.Size(0, 0)
        '
        'EditOpravnenieAgenda
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditOpravnenieAgenda"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditVymaz.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZmena.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditNovy.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUzivatel.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditCitanie.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypId.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypPopis.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditTypPopis As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BTextEditTypId As bTextEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BLookUpEditCitanie As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BTextEditUzivatel As bTextEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BLookUpEditVymaz As bImageComboBoxEdit
    Friend WithEvents BLookUpEditZmena As bImageComboBoxEdit
    Friend WithEvents BLookUpEditNovy As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
End Class

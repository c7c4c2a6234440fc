Imports ObneDor.Fw.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDphSadzba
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDphSadzba))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPercento = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditPlatnostDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPlatnostOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditDphTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layPercento = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditDphUroven = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayDphUroven = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPercento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPercento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphUroven.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayDphUroven, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercento)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatnostDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatnostOd)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDphTyp)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDphUroven)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(841, 264, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditPercento
        '
        Me.BCalcEditPercento.EnterIndex = 0
        Me.BCalcEditPercento.EnterStop = False
        Me.BCalcEditPercento.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercento, "BCalcEditPercento")
        Me.BCalcEditPercento.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPercento.Name = "BCalcEditPercento"
        Me.BCalcEditPercento.NemenitDisabledColor = False
        Me.BCalcEditPercento.NezobrazovatKalkulacku = True
        Me.BCalcEditPercento.NezobrazovatNulu = False
        Me.BCalcEditPercento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercento.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercento.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercento.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditPlatnostDo
        '
        resources.ApplyResources(Me.BDateEditPlatnostDo, "BDateEditPlatnostDo")
        Me.BDateEditPlatnostDo.EnterIndex = 0
        Me.BDateEditPlatnostDo.EnterMoveNextControl = True
        Me.BDateEditPlatnostDo.EnterStop = False
        Me.BDateEditPlatnostDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatnostDo.Name = "BDateEditPlatnostDo"
        Me.BDateEditPlatnostDo.NoUpAndDown = True
        Me.BDateEditPlatnostDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnostDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnostDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditPlatnostDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditPlatnostDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnostDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPlatnostDo.Properties.Mask.EditMask = resources.GetString("BDateEditPlatnostDo.Properties.Mask.EditMask")
        Me.BDateEditPlatnostDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditPlatnostDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditPlatnostDo.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnostDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnostDo.StyleController = Me.BLayoutControl1
        '
        'BDateEditPlatnostOd
        '
        resources.ApplyResources(Me.BDateEditPlatnostOd, "BDateEditPlatnostOd")
        Me.BDateEditPlatnostOd.EnterIndex = 0
        Me.BDateEditPlatnostOd.EnterMoveNextControl = True
        Me.BDateEditPlatnostOd.EnterStop = False
        Me.BDateEditPlatnostOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatnostOd.Name = "BDateEditPlatnostOd"
        Me.BDateEditPlatnostOd.NoUpAndDown = True
        Me.BDateEditPlatnostOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnostOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnostOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditPlatnostOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditPlatnostOd.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnostOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPlatnostOd.Properties.Mask.EditMask = resources.GetString("BDateEditPlatnostOd.Properties.Mask.EditMask")
        Me.BDateEditPlatnostOd.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditPlatnostOd.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditPlatnostOd.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnostOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnostOd.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditDphTyp
        '
        Me.BLookUpEditDphTyp.EnterIndex = 0
        Me.BLookUpEditDphTyp.EnterMoveNextControl = True
        Me.BLookUpEditDphTyp.EnterStop = False
        Me.BLookUpEditDphTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDphTyp, "BLookUpEditDphTyp")
        Me.BLookUpEditDphTyp.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDphTyp.Name = "BLookUpEditDphTyp"
        Me.BLookUpEditDphTyp.NoUpAndDown = True
        Me.BLookUpEditDphTyp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditDphTyp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDphTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDphTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDphTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDphTyp.Properties.NullText = resources.GetString("BLookUpEditDphTyp.Properties.NullText")
        Me.BLookUpEditDphTyp.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem3, Me.layPercento, Me.LayDphUroven})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(439, 134)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(171, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(248, 90)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditDphTyp
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditPlatnostOd
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditPlatnostDo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(171, 42)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(47, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(111, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(60, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'layPercento
        '
        Me.layPercento.Control = Me.BCalcEditPercento
        Me.layPercento.Location = New System.Drawing.Point(0, 24)
        Me.layPercento.Name = "layPercento"
        Me.layPercento.Size = New System.Drawing.Size(111, 24)
        resources.ApplyResources(Me.layPercento, "layPercento")
        Me.layPercento.TextSize = New System.Drawing.Size(47, 13)
        '
        'BLookUpEditDphUroven
        '
        Me.BLookUpEditDphUroven.EnterIndex = 0
        Me.BLookUpEditDphUroven.EnterMoveNextControl = True
        Me.BLookUpEditDphUroven.EnterStop = False
        Me.BLookUpEditDphUroven.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDphUroven, "BLookUpEditDphUroven")
        Me.BLookUpEditDphUroven.Name = "BLookUpEditDphUroven"
        Me.BLookUpEditDphUroven.NoUpAndDown = True
        Me.BLookUpEditDphUroven.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditDphUroven.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDphUroven.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDphUroven.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDphTyp1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDphUroven.Properties.NullText = resources.GetString("BLookUpEditDphTyp1.Properties.NullText")
        Me.BLookUpEditDphUroven.StyleController = Me.BLayoutControl1
        '
        'LayDphUroven
        '
        Me.LayDphUroven.Control = Me.BLookUpEditDphUroven
        resources.ApplyResources(Me.LayDphUroven, "LayDphUroven")
        Me.LayDphUroven.Location = New System.Drawing.Point(171, 0)
        Me.LayDphUroven.Name = "LayDphUroven"
        Me.LayDphUroven.Size = New System.Drawing.Size(248, 24)
        Me.LayDphUroven.TextSize = New System.Drawing.Size(47, 13)
        '
        'EditDphSadzba
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDphSadzba"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPercento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPercento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphUroven.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayDphUroven, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BLookUpEditDphTyp As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BDateEditPlatnostDo As bDateEdit
    Friend WithEvents BDateEditPlatnostOd As bDateEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BCalcEditPercento As bCalcEdit
    Friend WithEvents layPercento As bLayoutControlItem
    Friend WithEvents BLookUpEditDphUroven As bImageComboBoxEdit
    Friend WithEvents LayDphUroven As bLayoutControlItem
End Class

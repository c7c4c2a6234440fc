Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPlanKalAppointment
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPlanKalAppointment))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditDoDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditOdDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditPocetHodin = New ObneDor.Fw.Win.bCalcEdit()
        Me.BEnumGridLookUpEditDruhSmeny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemDruhsmeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPocetHodin = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.RepositoryItemAppointmentResource1 = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BDateEditDoDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDoDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetHodin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDruhSmeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhsmeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPocetHodin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDoDatum)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOdDatum)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetHodin)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhSmeny)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 127, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BDateEditDoDatum
        '
        resources.ApplyResources(Me.BDateEditDoDatum, "BDateEditDoDatum")
        Me.BDateEditDoDatum.EnterIndex = 0
        Me.BDateEditDoDatum.EnterMoveNextControl = True
        Me.BDateEditDoDatum.EnterStop = False
        Me.BDateEditDoDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDoDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDoDatum.Name = "BDateEditDoDatum"
        Me.BDateEditDoDatum.NoUpAndDown = True
        Me.BDateEditDoDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDoDatum.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDoDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDoDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDoDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDoDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDoDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDoDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDoDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDoDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDoDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDoDatum.Properties.Mask.EditMask")
        Me.BDateEditDoDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDoDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDoDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDoDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDoDatum.StyleController = Me.BLayoutControl1
        '
        'BDateEditOdDatum
        '
        resources.ApplyResources(Me.BDateEditOdDatum, "BDateEditOdDatum")
        Me.BDateEditOdDatum.EnterIndex = 0
        Me.BDateEditOdDatum.EnterMoveNextControl = True
        Me.BDateEditOdDatum.EnterStop = False
        Me.BDateEditOdDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditOdDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditOdDatum.Name = "BDateEditOdDatum"
        Me.BDateEditOdDatum.NoUpAndDown = True
        Me.BDateEditOdDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditOdDatum.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditOdDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditOdDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOdDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOdDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOdDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOdDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOdDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditOdDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOdDatum.Properties.Mask.EditMask = resources.GetString("BDateEditOdDatum.Properties.Mask.EditMask")
        Me.BDateEditOdDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditOdDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditOdDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditOdDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOdDatum.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPocetHodin
        '
        Me.BCalcEditPocetHodin.EnterIndex = 0
        Me.BCalcEditPocetHodin.EnterMoveNextControl = True
        Me.BCalcEditPocetHodin.EnterStop = False
        Me.BCalcEditPocetHodin.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPocetHodin, "BCalcEditPocetHodin")
        Me.BCalcEditPocetHodin.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetHodin.Name = "BCalcEditPocetHodin"
        Me.BCalcEditPocetHodin.NemenitDisabledColor = False
        Me.BCalcEditPocetHodin.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetHodin.NezobrazovatNulu = False
        Me.BCalcEditPocetHodin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocetHodin.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocetHodin.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetHodin.ZobrazovatNulyZaDesCiarkou = False
        '
        'BEnumGridLookUpEditDruhSmeny
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditDruhSmeny, "BEnumGridLookUpEditDruhSmeny")
        Me.BEnumGridLookUpEditDruhSmeny.EnterIndex = 0
        Me.BEnumGridLookUpEditDruhSmeny.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDruhSmeny.EnterStop = False
        Me.BEnumGridLookUpEditDruhSmeny.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditDruhSmeny.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDruhSmeny.Name = "BEnumGridLookUpEditDruhSmeny"
        Me.BEnumGridLookUpEditDruhSmeny.NoUpAndDown = True
        Me.BEnumGridLookUpEditDruhSmeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDruhSmeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDruhSmeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditDruhSmeny.Properties.NullText = resources.GetString("BEnumGridLookUpEditDruhSmeny.Properties.NullText")
        Me.BEnumGridLookUpEditDruhSmeny.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDruhsmeny, Me.LayoutControlItemPocetHodin, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(546, 122)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemDruhsmeny
        '
        Me.LayoutControlItemDruhsmeny.Control = Me.BEnumGridLookUpEditDruhSmeny
        resources.ApplyResources(Me.LayoutControlItemDruhsmeny, "LayoutControlItemDruhsmeny")
        Me.LayoutControlItemDruhsmeny.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemDruhsmeny.MaxSize = New System.Drawing.Size(284, 30)
        Me.LayoutControlItemDruhsmeny.MinSize = New System.Drawing.Size(284, 30)
        Me.LayoutControlItemDruhsmeny.Name = "LayoutControlItemDruhsmeny"
        Me.LayoutControlItemDruhsmeny.Size = New System.Drawing.Size(284, 30)
        Me.LayoutControlItemDruhsmeny.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDruhsmeny.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItemPocetHodin
        '
        Me.LayoutControlItemPocetHodin.Control = Me.BCalcEditPocetHodin
        resources.ApplyResources(Me.LayoutControlItemPocetHodin, "LayoutControlItemPocetHodin")
        Me.LayoutControlItemPocetHodin.Location = New System.Drawing.Point(284, 30)
        Me.LayoutControlItemPocetHodin.MaxSize = New System.Drawing.Size(262, 30)
        Me.LayoutControlItemPocetHodin.MinSize = New System.Drawing.Size(262, 30)
        Me.LayoutControlItemPocetHodin.Name = "LayoutControlItemPocetHodin"
        Me.LayoutControlItemPocetHodin.Size = New System.Drawing.Size(262, 30)
        Me.LayoutControlItemPocetHodin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPocetHodin.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditOdDatum
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(284, 30)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(284, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(284, 30)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditDoDatum
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(262, 30)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(262, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(262, 30)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(57, 13)
        '
        'RepositoryItemAppointmentResource1
        '
        resources.ApplyResources(Me.RepositoryItemAppointmentResource1, "RepositoryItemAppointmentResource1")
        Me.RepositoryItemAppointmentResource1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemAppointmentResource1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemAppointmentResource1.Name = "RepositoryItemAppointmentResource1"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(284, 62)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(284, 60)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(262, 62)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPlanKalAppointment
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPlanKalAppointment"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BDateEditDoDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDoDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetHodin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDruhSmeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhsmeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPocetHodin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Private WithEvents RepositoryItemAppointmentResource1 As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource
    Friend WithEvents BCalcEditPocetHodin As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BEnumGridLookUpEditDruhSmeny As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemDruhsmeny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPocetHodin As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDoDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditOdDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace

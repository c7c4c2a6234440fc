<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PanelMapaBingZastavka
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelMapaBingZastavka))
        Me.LayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditOdchod = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPrichod = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXnoAdresa = New ObneDor.Fw.Win.bSearchLookUpEdit()
        Me.BMemoEditPoznamka = New ObneDor.Fw.Win.bMemoEdit()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.SpinEditZastavka = New ObneDor.Fw.Win.bSpinEdit()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrichod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOdchod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.LayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlMain.SuspendLayout()
        CType(Me.BDateEditOdchod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPrichod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPrichod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditZastavka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrichod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdchod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlMain
        '
        Me.LayoutControlMain.Controls.Add(Me.BDateEditOdchod)
        Me.LayoutControlMain.Controls.Add(Me.BDateEditPrichod)
        Me.LayoutControlMain.Controls.Add(Me.BLookUpEditXnoAdresa)
        Me.LayoutControlMain.Controls.Add(Me.BMemoEditPoznamka)
        Me.LayoutControlMain.Controls.Add(Me.cmdZrusit)
        Me.LayoutControlMain.Controls.Add(Me.cmdOK)
        Me.LayoutControlMain.Controls.Add(Me.SpinEditZastavka)
        resources.ApplyResources(Me.LayoutControlMain, "LayoutControlMain")
        Me.LayoutControlMain.Name = "LayoutControlMain"
        Me.LayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(731, 155, 250, 350)
        Me.LayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.LayoutControlMain.OptionsView.UseSkinIndents = False
        Me.LayoutControlMain.Root = Me.LayoutControlGroupMain
        '
        'BDateEditOdchod
        '
        resources.ApplyResources(Me.BDateEditOdchod, "BDateEditOdchod")
        Me.BDateEditOdchod.EnterIndex = 0
        Me.BDateEditOdchod.EnterStop = False
        Me.BDateEditOdchod.HodnotaAutomatickyPamatat = False
        Me.BDateEditOdchod.Name = "BDateEditOdchod"
        Me.BDateEditOdchod.NoUpAndDown = True
        Me.BDateEditOdchod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOdchod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOdchod.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOdchod.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOdchod.Properties.CalendarTimeProperties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOdchod.Properties.CalendarTimeProperties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOdchod.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOdchod.Properties.DisplayFormat.FormatString = ""
        Me.BDateEditOdchod.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOdchod.Properties.EditFormat.FormatString = ""
        Me.BDateEditOdchod.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOdchod.Properties.MaskSettings.Set("mask", "g")
        Me.BDateEditOdchod.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BDateEditOdchod.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BDateEditOdchod.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOdchod.StyleController = Me.LayoutControlMain
        '
        'BDateEditPrichod
        '
        resources.ApplyResources(Me.BDateEditPrichod, "BDateEditPrichod")
        Me.BDateEditPrichod.EnterIndex = 0
        Me.BDateEditPrichod.EnterStop = False
        Me.BDateEditPrichod.HodnotaAutomatickyPamatat = False
        Me.BDateEditPrichod.Name = "BDateEditPrichod"
        Me.BDateEditPrichod.NoUpAndDown = True
        Me.BDateEditPrichod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPrichod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPrichod.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPrichod.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPrichod.Properties.CalendarTimeProperties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPrichod.Properties.CalendarTimeProperties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPrichod.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPrichod.Properties.DisplayFormat.FormatString = ""
        Me.BDateEditPrichod.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPrichod.Properties.EditFormat.FormatString = ""
        Me.BDateEditPrichod.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPrichod.Properties.MaskSettings.Set("mask", "g")
        Me.BDateEditPrichod.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BDateEditPrichod.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BDateEditPrichod.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPrichod.StyleController = Me.LayoutControlMain
        '
        'BLookUpEditXnoAdresa
        '
        Me.BLookUpEditXnoAdresa.CriteriaIgnorovat = False
        Me.BLookUpEditXnoAdresa.DajLenPrezeranie = False
        Me.BLookUpEditXnoAdresa.EditValueObject = Nothing
        Me.BLookUpEditXnoAdresa.EnterIndex = 0
        Me.BLookUpEditXnoAdresa.EnterMoveNextControl = True
        Me.BLookUpEditXnoAdresa.EnterStop = False
        Me.BLookUpEditXnoAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoAdresa, "BLookUpEditXnoAdresa")
        Me.BLookUpEditXnoAdresa.Name = "BLookUpEditXnoAdresa"
        Me.BLookUpEditXnoAdresa.NoUpAndDown = True
        Me.BLookUpEditXnoAdresa.OknoZVonka = False
        Me.BLookUpEditXnoAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoAdresa.Properties.NullText = resources.GetString("BLookUpEditXnoAdresa.Properties.NullText")
        Me.BLookUpEditXnoAdresa.StyleController = Me.LayoutControlMain
        Me.BLookUpEditXnoAdresa.VypniTriBodkyTlacitka = True
        '
        'BMemoEditPoznamka
        '
        resources.ApplyResources(Me.BMemoEditPoznamka, "BMemoEditPoznamka")
        Me.BMemoEditPoznamka.Name = "BMemoEditPoznamka"
        Me.BMemoEditPoznamka.NoUpAndDown = False
        Me.BMemoEditPoznamka.StyleController = Me.LayoutControlMain
        '
        'cmdZrusit
        '
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        resources.ApplyResources(Me.cmdZrusit, "cmdZrusit")
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.PaintDisabledAsEnabled = False
        Me.cmdZrusit.StyleController = Me.LayoutControlMain
        '
        'cmdOK
        '
        Me.cmdOK.EnterIndex = 0
        Me.cmdOK.EnterMoveNextControl = False
        Me.cmdOK.EnterStop = False
        resources.ApplyResources(Me.cmdOK, "cmdOK")
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.PaintDisabledAsEnabled = False
        Me.cmdOK.StyleController = Me.LayoutControlMain
        '
        'SpinEditZastavka
        '
        resources.ApplyResources(Me.SpinEditZastavka, "SpinEditZastavka")
        Me.SpinEditZastavka.Name = "SpinEditZastavka"
        Me.SpinEditZastavka.NoUpAndDown = True
        Me.SpinEditZastavka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("SpinEditZastavka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.SpinEditZastavka.StyleController = Me.LayoutControlMain
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItemPoznamka, Me.BLayoutControlItemPrichod, Me.BLayoutControlItemAdresa, Me.BLayoutControlItemOdchod, Me.EmptySpaceItem3, Me.LayoutControlItem3})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(642, 202)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmdOK
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(459, 170)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(90, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cmdZrusit
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(549, 170)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(93, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 170)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(459, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 142)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(642, 28)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPoznamka
        '
        Me.BLayoutControlItemPoznamka.Control = Me.BMemoEditPoznamka
        Me.BLayoutControlItemPoznamka.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlItemPoznamka.Name = "BLayoutControlItemPoznamka"
        Me.BLayoutControlItemPoznamka.Size = New System.Drawing.Size(642, 52)
        resources.ApplyResources(Me.BLayoutControlItemPoznamka, "BLayoutControlItemPoznamka")
        Me.BLayoutControlItemPoznamka.TextLocation = DevExpress.Utils.Locations.Right
        Me.BLayoutControlItemPoznamka.TextSize = New System.Drawing.Size(75, 13)
        '
        'BLayoutControlItemPrichod
        '
        Me.BLayoutControlItemPrichod.Control = Me.BDateEditPrichod
        Me.BLayoutControlItemPrichod.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItemPrichod.Name = "BLayoutControlItemPrichod"
        Me.BLayoutControlItemPrichod.Size = New System.Drawing.Size(320, 30)
        resources.ApplyResources(Me.BLayoutControlItemPrichod, "BLayoutControlItemPrichod")
        Me.BLayoutControlItemPrichod.TextSize = New System.Drawing.Size(75, 13)
        '
        'BLayoutControlItemAdresa
        '
        Me.BLayoutControlItemAdresa.Control = Me.BLookUpEditXnoAdresa
        Me.BLayoutControlItemAdresa.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemAdresa.Name = "BLayoutControlItemAdresa"
        Me.BLayoutControlItemAdresa.Size = New System.Drawing.Size(642, 30)
        resources.ApplyResources(Me.BLayoutControlItemAdresa, "BLayoutControlItemAdresa")
        Me.BLayoutControlItemAdresa.TextSize = New System.Drawing.Size(75, 13)
        '
        'BLayoutControlItemOdchod
        '
        Me.BLayoutControlItemOdchod.Control = Me.BDateEditOdchod
        Me.BLayoutControlItemOdchod.Location = New System.Drawing.Point(320, 30)
        Me.BLayoutControlItemOdchod.Name = "BLayoutControlItemOdchod"
        Me.BLayoutControlItemOdchod.Size = New System.Drawing.Size(322, 30)
        resources.ApplyResources(Me.BLayoutControlItemOdchod, "BLayoutControlItemOdchod")
        Me.BLayoutControlItemOdchod.TextSize = New System.Drawing.Size(75, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(320, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.SpinEditZastavka
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(320, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(322, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(75, 13)
        '
        'PanelMapaBingZastavka
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LayoutControlMain)
        Me.Name = "PanelMapaBingZastavka"
        CType(Me.LayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlMain.ResumeLayout(False)
        CType(Me.BDateEditOdchod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPrichod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPrichod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditZastavka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrichod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdchod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlMain As bLayoutControl
    Friend WithEvents LayoutControlGroupMain As bLayoutControlGroup
    Friend WithEvents cmdZrusit As bSimpleButton
    Friend WithEvents cmdOK As bSimpleButton
    Friend WithEvents SpinEditZastavka As bSpinEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BMemoEditPoznamka As bMemoEdit
    Friend WithEvents BLayoutControlItemPoznamka As bLayoutControlItem
    Public WithEvents BLookUpEditXnoAdresa As bSearchLookUpEdit
    Friend WithEvents BLayoutControlItemAdresa As bLayoutControlItem
    Friend WithEvents BDateEditOdchod As bDateEdit
    Friend WithEvents BDateEditPrichod As bDateEdit
    Friend WithEvents BLayoutControlItemPrichod As bLayoutControlItem
    Friend WithEvents BLayoutControlItemOdchod As bLayoutControlItem
End Class

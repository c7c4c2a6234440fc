<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDochadzka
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDochadzka))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTimeEditZaciatok = New ObneDor.Fw.Win.bTimeEdit()
        Me.BDateEditZaciatok = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXnoVykonal = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoPrerusenie = New ObneDor.Fw.Win.bLookUpEditBase()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTimeEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVykonal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPrerusenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.NovyKopia = True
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
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'LayoutControlItem34
        '
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem36
        '
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(167, 92)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(60, 30)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem13
        '
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem13.Name = "LayoutControlItem4"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(275, 172)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(41, 13)
        '
        'LayoutControlItem17
        '
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(282, 92)
        Me.LayoutControlItem17.Name = "LayoutControlItem14"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(282, 32)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem10
        '
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem7"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(197, 38)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(75, 13)
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVykonal)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPrerusenie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(561, 512, 250, 529)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTimeEditZaciatok
        '
        resources.ApplyResources(Me.BTimeEditZaciatok, "BTimeEditZaciatok")
        Me.BTimeEditZaciatok.EnterMoveNextControl = True
        Me.BTimeEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BTimeEditZaciatok.Name = "BTimeEditZaciatok"
        Me.BTimeEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatok.Properties.Mask.EditMask = resources.GetString("BTimeEditZaciatok.Properties.Mask.EditMask")
        Me.BTimeEditZaciatok.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.BTimeEditZaciatok.StyleController = Me.BLayoutControl1
        '
        'BDateEditZaciatok
        '
        resources.ApplyResources(Me.BDateEditZaciatok, "BDateEditZaciatok")
        Me.BDateEditZaciatok.EnterIndex = 0
        Me.BDateEditZaciatok.EnterMoveNextControl = True
        Me.BDateEditZaciatok.EnterStop = False
        Me.BDateEditZaciatok.HodnotaAutomatickyPamatat = False
        Me.BDateEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BDateEditZaciatok.Name = "BDateEditZaciatok"
        Me.BDateEditZaciatok.NoUpAndDown = True
        Me.BDateEditZaciatok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditZaciatok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZaciatok.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatok.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.BDateEditZaciatok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatok.Properties.Mask.EditMask = resources.GetString("BDateEditZaciatok.Properties.Mask.EditMask")
        Me.BDateEditZaciatok.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZaciatok.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZaciatok.Properties.ShowWeekNumbers = True
        Me.BDateEditZaciatok.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZaciatok.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoVykonal
        '
        Me.BLookUpEditXnoVykonal.DajLenPrezeranie = False
        Me.BLookUpEditXnoVykonal.DetailMember = Nothing
        Me.BLookUpEditXnoVykonal.EditValueObject = Nothing
        Me.BLookUpEditXnoVykonal.EnterIndex = 0
        Me.BLookUpEditXnoVykonal.EnterMoveNextControl = True
        Me.BLookUpEditXnoVykonal.EnterStop = False
        Me.BLookUpEditXnoVykonal.Funkcie = Nothing
        Me.BLookUpEditXnoVykonal.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoVykonal, "BLookUpEditXnoVykonal")
        Me.BLookUpEditXnoVykonal.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVykonal.Name = "BLookUpEditXnoVykonal"
        Me.BLookUpEditXnoVykonal.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVykonal.NoUpAndDown = True
        Me.BLookUpEditXnoVykonal.ParentObject = Nothing
        Me.BLookUpEditXnoVykonal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoVykonal.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoVykonal.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoVykonal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoVykonal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVykonal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoVykonal.Properties.NullText = resources.GetString("BLookUpEditXnoVykonal.Properties.NullText")
        Me.BLookUpEditXnoVykonal.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVykonal.VypniEditTlacitka = False
        Me.BLookUpEditXnoVykonal.VypniGridTlacitko = False
        Me.BLookUpEditXnoVykonal.VypniNovy = False
        Me.BLookUpEditXnoVykonal.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoPrerusenie
        '
        Me.BLookUpEditXnoPrerusenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoPrerusenie.EditValueObject = Nothing
        Me.BLookUpEditXnoPrerusenie.EnterIndex = 0
        Me.BLookUpEditXnoPrerusenie.EnterMoveNextControl = True
        Me.BLookUpEditXnoPrerusenie.EnterStop = False
        Me.BLookUpEditXnoPrerusenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPrerusenie, "BLookUpEditXnoPrerusenie")
        Me.BLookUpEditXnoPrerusenie.Name = "BLookUpEditXnoPrerusenie"
        Me.BLookUpEditXnoPrerusenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPrerusenie.NoUpAndDown = True
        Me.BLookUpEditXnoPrerusenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPrerusenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPrerusenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrerusenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrerusenie.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoPrerusenie.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditXnoPrerusenie.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditXnoPrerusenie.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditXnoPrerusenie.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditXnoPrerusenie.Properties.Buttons6"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BLookUpEditXnoPrerusenie.Properties.Buttons7"), resources.GetString("BLookUpEditXnoPrerusenie.Properties.Buttons8"), CType(resources.GetObject("BLookUpEditXnoPrerusenie.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoPrerusenie.Properties.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.BLookUpEditXnoPrerusenie.Properties.NullText = resources.GetString("BLookUpEditXnoPrerusenie.Properties.NullText")
        Me.BLookUpEditXnoPrerusenie.Properties.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith
        Me.BLookUpEditXnoPrerusenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPrerusenie.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.EmptySpaceItem6, Me.EmptySpaceItem4, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(416, 124)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoVykonal
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(215, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BDateEditZaciatok
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTimeEditZaciatok
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(161, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(54, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(215, 32)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(215, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(181, 104)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoPrerusenie
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(215, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(51, 13)
        '
        'EditDochadzka
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDochadzka"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTimeEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVykonal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPrerusenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LayoutControlItem34 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem36 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents Timer1 As Timer
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BTimeEditZaciatok As Fw.Win.bTimeEdit
    Friend WithEvents BDateEditZaciatok As Fw.Win.bDateEdit
    Friend WithEvents BLookUpEditXnoVykonal As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXnoPrerusenie As Fw.Win.bLookUpEditBase
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class

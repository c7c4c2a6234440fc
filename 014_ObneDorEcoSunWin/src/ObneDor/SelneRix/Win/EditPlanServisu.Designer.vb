Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPlanServisu
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPlanServisu))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditKalendar = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditPrvyServis = New ObneDor.Fw.Win.bDateEdit()
        Me.BImageComboBoxEditMierka = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BGridLookUpEditZadanie = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditTrvanie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPeriodicita = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditZadanie = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemZadanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPeriodicita = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTrvanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrvyServis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditKalendar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPrvyServis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPrvyServis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditMierka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditZadanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPeriodicita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZadanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZadanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPeriodicita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTrvanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrvyServis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 285)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(523, 44)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKalendar)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPrvyServis)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditMierka)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditZadanie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTrvanie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPeriodicita)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZadanie)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(523, 254)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditKalendar
        '
        Me.BCheckEditKalendar.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKalendar.Location = New System.Drawing.Point(5, 205)
        Me.BCheckEditKalendar.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKalendar.Name = "BCheckEditKalendar"
        Me.BCheckEditKalendar.Properties.Caption = resources.GetString("BCheckEditKalendar.Properties.Caption")
        Me.BCheckEditKalendar.Size = New System.Drawing.Size(446, 19)
        Me.BCheckEditKalendar.StyleController = Me.BLayoutControl1
        Me.BCheckEditKalendar.TabIndex = 13
        '
        'BDateEditPrvyServis
        '
        Me.BDateEditPrvyServis.EditValue = Nothing
        Me.BDateEditPrvyServis.HodnotaAutomatickyPamatat = False
        Me.BDateEditPrvyServis.Location = New System.Drawing.Point(88, 75)
        Me.BDateEditPrvyServis.MenuManager = Me.BarManagerEdit
        Me.BDateEditPrvyServis.Name = "BDateEditPrvyServis"
        Me.BDateEditPrvyServis.NoUpAndDown = True
        Me.BDateEditPrvyServis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPrvyServis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPrvyServis.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPrvyServis.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPrvyServis.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPrvyServis.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditPrvyServis.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditPrvyServis.Properties.ShowWeekNumbers = True
        Me.BDateEditPrvyServis.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPrvyServis.Size = New System.Drawing.Size(130, 20)
        Me.BDateEditPrvyServis.StyleController = Me.BLayoutControl1
        Me.BDateEditPrvyServis.TabIndex = 12
        '
        'BImageComboBoxEditMierka
        '
        Me.BImageComboBoxEditMierka.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditMierka.Location = New System.Drawing.Point(88, 105)
        Me.BImageComboBoxEditMierka.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditMierka.Name = "BImageComboBoxEditMierka"
        Me.BImageComboBoxEditMierka.NoUpAndDown = True
        Me.BImageComboBoxEditMierka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditMierka.Size = New System.Drawing.Size(130, 20)
        Me.BImageComboBoxEditMierka.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditMierka.TabIndex = 11
        '
        'BGridLookUpEditZadanie
        '
        Me.BGridLookUpEditZadanie.DetailMember = Nothing
        Me.BGridLookUpEditZadanie.EditValue = "-"
        Me.BGridLookUpEditZadanie.EditValueObject = Nothing
        Me.BGridLookUpEditZadanie.EnterMoveNextControl = True
        Me.BGridLookUpEditZadanie.Funkcie = Nothing
        Me.BGridLookUpEditZadanie.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditZadanie.Location = New System.Drawing.Point(88, 5)
        Me.BGridLookUpEditZadanie.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditZadanie.Name = "BGridLookUpEditZadanie"
        Me.BGridLookUpEditZadanie.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditZadanie.NoUpAndDown = False
        Me.BGridLookUpEditZadanie.ParentObject = Nothing
        Me.BGridLookUpEditZadanie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditZadanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditZadanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditZadanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditZadanie.Properties.ImmediatePopup = True
        Me.BGridLookUpEditZadanie.Properties.NullText = "-"
        Me.BGridLookUpEditZadanie.Properties.View = Me.GridView
        Me.BGridLookUpEditZadanie.Size = New System.Drawing.Size(187, 20)
        Me.BGridLookUpEditZadanie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditZadanie.TabIndex = 10
        Me.BGridLookUpEditZadanie.VypniEditTlacitka = False
        Me.BGridLookUpEditZadanie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditZadanie.ZapniPictureButtons = False
        '
        'GridView
        '
        Me.GridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditTrvanie
        '
        Me.BCalcEditTrvanie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTrvanie.Location = New System.Drawing.Point(88, 165)
        Me.BCalcEditTrvanie.MaximumSize = New System.Drawing.Size(130, 0)
        Me.BCalcEditTrvanie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTrvanie.Name = "BCalcEditTrvanie"
        Me.BCalcEditTrvanie.NemenitDisabledColor = False
        Me.BCalcEditTrvanie.NezobrazovatKalkulacku = True
        Me.BCalcEditTrvanie.NezobrazovatNulu = False
        Me.BCalcEditTrvanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTrvanie.Properties.DisplayFormat.FormatString = "{0:0.# \h;0.# \h;0 \h}"
        Me.BCalcEditTrvanie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditTrvanie.Size = New System.Drawing.Size(130, 20)
        Me.BCalcEditTrvanie.StyleController = Me.BLayoutControl1
        Me.BCalcEditTrvanie.TabIndex = 9
        Me.BCalcEditTrvanie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPeriodicita
        '
        Me.BCalcEditPeriodicita.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPeriodicita.Location = New System.Drawing.Point(88, 135)
        Me.BCalcEditPeriodicita.MaximumSize = New System.Drawing.Size(130, 0)
        Me.BCalcEditPeriodicita.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPeriodicita.Name = "BCalcEditPeriodicita"
        Me.BCalcEditPeriodicita.NemenitDisabledColor = False
        Me.BCalcEditPeriodicita.NezobrazovatKalkulacku = True
        Me.BCalcEditPeriodicita.NezobrazovatNulu = False
        Me.BCalcEditPeriodicita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPeriodicita.Properties.DisplayFormat.FormatString = "{0:0}"
        Me.BCalcEditPeriodicita.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPeriodicita.Size = New System.Drawing.Size(130, 20)
        Me.BCalcEditPeriodicita.StyleController = Me.BLayoutControl1
        Me.BCalcEditPeriodicita.TabIndex = 8
        Me.BCalcEditPeriodicita.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditZadanie
        '
        Me.BTextEditZadanie.HodnotaAutomatickyPamatat = False
        Me.BTextEditZadanie.Location = New System.Drawing.Point(88, 35)
        Me.BTextEditZadanie.MenuManager = Me.BarManagerEdit
        Me.BTextEditZadanie.Name = "BTextEditZadanie"
        Me.BTextEditZadanie.NoUpAndDown = True
        Me.BTextEditZadanie.Size = New System.Drawing.Size(363, 20)
        Me.BTextEditZadanie.StyleController = Me.BLayoutControl1
        Me.BTextEditZadanie.TabIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemZadanie, Me.EmptySpaceItem3, Me.LayoutControlItemPeriodicita, Me.LayoutControlItemTrvanie, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItemPrvyServis, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(523, 254)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemZadanie
        '
        Me.LayoutControlItemZadanie.Control = Me.BTextEditZadanie
        Me.LayoutControlItemZadanie.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemZadanie.MaxSize = New System.Drawing.Size(456, 30)
        Me.LayoutControlItemZadanie.MinSize = New System.Drawing.Size(456, 30)
        Me.LayoutControlItemZadanie.Name = "LayoutControlItemZadanie"
        Me.LayoutControlItemZadanie.Size = New System.Drawing.Size(456, 30)
        Me.LayoutControlItemZadanie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemZadanie.Text = " "
        Me.LayoutControlItemZadanie.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(280, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(176, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPeriodicita
        '
        Me.LayoutControlItemPeriodicita.Control = Me.BCalcEditPeriodicita
        Me.LayoutControlItemPeriodicita.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItemPeriodicita.Name = "LayoutControlItemPeriodicita"
        Me.LayoutControlItemPeriodicita.Size = New System.Drawing.Size(223, 30)
        Me.LayoutControlItemPeriodicita.Text = resources.GetString("LayoutControlItemPeriodicita.Text")
        Me.LayoutControlItemPeriodicita.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItemTrvanie
        '
        Me.LayoutControlItemTrvanie.Control = Me.BCalcEditTrvanie
        Me.LayoutControlItemTrvanie.Location = New System.Drawing.Point(0, 160)
        Me.LayoutControlItemTrvanie.Name = "LayoutControlItemTrvanie"
        Me.LayoutControlItemTrvanie.Size = New System.Drawing.Size(223, 30)
        Me.LayoutControlItemTrvanie.Text = resources.GetString("LayoutControlItemTrvanie.Text")
        Me.LayoutControlItemTrvanie.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(223, 70)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(233, 120)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(456, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 229)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(456, 25)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BGridLookUpEditZadanie
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(280, 30)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BImageComboBoxEditMierka
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 100)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(223, 30)
        Me.LayoutControlItem2.Text = resources.GetString("LayoutControlItem2.Text")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItemPrvyServis
        '
        Me.LayoutControlItemPrvyServis.Control = Me.BDateEditPrvyServis
        Me.LayoutControlItemPrvyServis.Location = New System.Drawing.Point(0, 70)
        Me.LayoutControlItemPrvyServis.Name = "LayoutControlItemPrvyServis"
        Me.LayoutControlItemPrvyServis.Size = New System.Drawing.Size(223, 30)
        Me.LayoutControlItemPrvyServis.Text = resources.GetString("LayoutControlItemPrvyServis.Text")
        Me.LayoutControlItemPrvyServis.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 190)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(456, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(456, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(456, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditKalendar
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 200)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(456, 29)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(456, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(67, 254)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPlanServisu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 329)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPlanServisu"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditKalendar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPrvyServis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPrvyServis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditMierka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditZadanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPeriodicita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZadanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZadanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPeriodicita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTrvanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrvyServis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditZadanie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemZadanie As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditPeriodicita As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemPeriodicita As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditTrvanie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemTrvanie As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BGridLookUpEditZadanie As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditMierka As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditPrvyServis As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemPrvyServis As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKalendar As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
End Class
End Namespace

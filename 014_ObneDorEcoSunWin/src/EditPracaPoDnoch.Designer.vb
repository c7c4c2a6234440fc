<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPracaPoDnoch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPracaPoDnoch))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditXnoZakaznik = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoZamestnanec = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSimpleButtonZobrazitPracuPoDnoch = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditXnoZakaznik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoZakaznik)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZamestnanec)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZobrazitPracuPoDnoch)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOd)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(354, 132)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSearchLookUpEditXnoZakaznik
        '
        Me.BSearchLookUpEditXnoZakaznik.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoZakaznik.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoZakaznik.DetailMember = Nothing
        Me.BSearchLookUpEditXnoZakaznik.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoZakaznik.EnterIndex = 0
        Me.BSearchLookUpEditXnoZakaznik.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoZakaznik.EnterStop = False
        Me.BSearchLookUpEditXnoZakaznik.Funkcie = Nothing
        Me.BSearchLookUpEditXnoZakaznik.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoZakaznik.Location = New System.Drawing.Point(74, 35)
        Me.BSearchLookUpEditXnoZakaznik.Name = "BSearchLookUpEditXnoZakaznik"
        Me.BSearchLookUpEditXnoZakaznik.NoUpAndDown = True
        Me.BSearchLookUpEditXnoZakaznik.OknoZVonka = False
        Me.BSearchLookUpEditXnoZakaznik.ParentObject = Nothing
        Me.BSearchLookUpEditXnoZakaznik.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoZakaznik.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoZakaznik.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoZakaznik.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoZakaznik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoZakaznik.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoZakaznik.Properties.View = Me.GridView5
        Me.BSearchLookUpEditXnoZakaznik.Size = New System.Drawing.Size(275, 20)
        Me.BSearchLookUpEditXnoZakaznik.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoZakaznik.TabIndex = 133
        Me.BSearchLookUpEditXnoZakaznik.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoZakaznik.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditXnoZakaznik.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXnoZamestnanec
        '
        Me.BLookUpEditXnoZamestnanec.DajLenPrezeranie = False
        Me.BLookUpEditXnoZamestnanec.DetailMember = Nothing
        Me.BLookUpEditXnoZamestnanec.EditValueObject = Nothing
        Me.BLookUpEditXnoZamestnanec.EnterIndex = 0
        Me.BLookUpEditXnoZamestnanec.EnterMoveNextControl = True
        Me.BLookUpEditXnoZamestnanec.EnterStop = False
        Me.BLookUpEditXnoZamestnanec.Funkcie = Nothing
        Me.BLookUpEditXnoZamestnanec.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXnoZamestnanec.Location = New System.Drawing.Point(74, 5)
        Me.BLookUpEditXnoZamestnanec.Name = "BLookUpEditXnoZamestnanec"
        Me.BLookUpEditXnoZamestnanec.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZamestnanec.NoUpAndDown = True
        Me.BLookUpEditXnoZamestnanec.ParentObject = Nothing
        Me.BLookUpEditXnoZamestnanec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoZamestnanec.Properties.NullText = "-"
        Me.BLookUpEditXnoZamestnanec.Size = New System.Drawing.Size(275, 20)
        Me.BLookUpEditXnoZamestnanec.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZamestnanec.TabIndex = 71
        Me.BLookUpEditXnoZamestnanec.VypniEditTlacitka = True
        Me.BLookUpEditXnoZamestnanec.VypniGridTlacitko = False
        Me.BLookUpEditXnoZamestnanec.VypniTriBodkyTlacitka = True
        '
        'BSimpleButtonZobrazitPracuPoDnoch
        '
        Me.BSimpleButtonZobrazitPracuPoDnoch.EnterIndex = 0
        Me.BSimpleButtonZobrazitPracuPoDnoch.EnterMoveNextControl = False
        Me.BSimpleButtonZobrazitPracuPoDnoch.EnterStop = False
        Me.BSimpleButtonZobrazitPracuPoDnoch.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.graph_sales_employee
        Me.BSimpleButtonZobrazitPracuPoDnoch.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BSimpleButtonZobrazitPracuPoDnoch.Location = New System.Drawing.Point(182, 95)
        Me.BSimpleButtonZobrazitPracuPoDnoch.Name = "BSimpleButtonZobrazitPracuPoDnoch"
        Me.BSimpleButtonZobrazitPracuPoDnoch.Size = New System.Drawing.Size(167, 22)
        Me.BSimpleButtonZobrazitPracuPoDnoch.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZobrazitPracuPoDnoch.TabIndex = 94
        Me.BSimpleButtonZobrazitPracuPoDnoch.Text = resources.GetString("BSimpleButtonZobrazitPracuPoDnoch.Text")
        '
        'BDateEditDatumDo
        '
        Me.BDateEditDatumDo.EditValue = Nothing
        Me.BDateEditDatumDo.EnterIndex = 0
        Me.BDateEditDatumDo.EnterMoveNextControl = True
        Me.BDateEditDatumDo.EnterStop = False
        Me.BDateEditDatumDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDo.Location = New System.Drawing.Point(251, 65)
        Me.BDateEditDatumDo.Name = "BDateEditDatumDo"
        Me.BDateEditDatumDo.NoUpAndDown = True
        Me.BDateEditDatumDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumDo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumDo.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumDo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatumDo.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDo.Size = New System.Drawing.Size(98, 20)
        Me.BDateEditDatumDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumDo.TabIndex = 68
        '
        'BDateEditDatumOd
        '
        Me.BDateEditDatumOd.EditValue = Nothing
        Me.BDateEditDatumOd.EnterIndex = 0
        Me.BDateEditDatumOd.EnterMoveNextControl = True
        Me.BDateEditDatumOd.EnterStop = False
        Me.BDateEditDatumOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumOd.Location = New System.Drawing.Point(74, 65)
        Me.BDateEditDatumOd.Name = "BDateEditDatumOd"
        Me.BDateEditDatumOd.NoUpAndDown = True
        Me.BDateEditDatumOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumOd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumOd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumOd.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumOd.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumOd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatumOd.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumOd.Size = New System.Drawing.Size(98, 20)
        Me.BDateEditDatumOd.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumOd.TabIndex = 67
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(354, 132)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditDatumOd
        Me.LayoutControlItem2.CustomizationFormText = "Dátum od"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(177, 30)
        Me.LayoutControlItem2.Text = resources.GetString("LayoutControlItem2.Text")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BDateEditDatumDo
        Me.LayoutControlItem4.CustomizationFormText = "Dátum do"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(177, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(177, 30)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonZobrazitPracuPoDnoch
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(177, 90)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(177, 42)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 90)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(177, 42)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditXnoZamestnanec
        Me.LayoutControlItem8.CustomizationFormText = "Zamestnanec"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(354, 30)
        Me.LayoutControlItem8.Text = resources.GetString("LayoutControlItem8.Text")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSearchLookUpEditXnoZakaznik
        Me.LayoutControlItem9.CustomizationFormText = "Zákazník"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(354, 30)
        Me.LayoutControlItem9.Text = resources.GetString("LayoutControlItem9.Text")
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatumOd
        Me.LayoutControlItem1.CustomizationFormText = "Dátum od"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditDatumDo
        Me.LayoutControlItem3.CustomizationFormText = "Dátum do"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(250, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem2"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(251, 30)
        Me.LayoutControlItem3.Text = resources.GetString("LayoutControlItem3.Text")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(250, 265)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(251, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXnoZamestnanec
        Me.LayoutControlItem7.CustomizationFormText = "Vykonal"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem2"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(205, 30)
        Me.LayoutControlItem7.Text = resources.GetString("LayoutControlItem7.Text")
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BSearchLookUpEditXnoZakaznik
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem32"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItem32.Text = resources.GetString("LayoutControlItem32.Text")
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(56, 13)
        '
        'EditPracaPoDnoch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(354, 132)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditPracaPoDnoch"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditXnoZakaznik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
Friend WithEvents BDateEditDatumOd As ObneDor.Fw.Win.bDateEdit
Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
Friend WithEvents BDateEditDatumDo As ObneDor.Fw.Win.bDateEdit
Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
Friend WithEvents BSimpleButtonZobrazitPracuPoDnoch As ObneDor.Fw.Win.bSimpleButton
Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
Friend WithEvents BLookUpEditXnoZamestnanec As ObneDor.Fw.Win.bLookUpEditXno
Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
Friend WithEvents BSearchLookUpEditXnoZakaznik As ObneDor.Fw.Win.bSearchLookUpEditXno
Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
Friend WithEvents LayoutControlItem32 As ObneDor.Fw.Win.bLayoutControlItem
End Class

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditELDP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditELDP))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditImportovany = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditOdoslanyDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditOdoslany = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOpravny = New ObneDor.Fw.Win.bCheckEdit()
        Me.CalcEditDniVyluc = New ObneDor.Fw.Win.bCalcEdit()
        Me.CalcEditVZvyluc = New ObneDor.Fw.Win.bCalcEdit()
        Me.CalcEditVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.DateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.DateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.ComboBoxZnakPoistenia = New System.Windows.Forms.ComboBox()
        Me.BTextEditRok = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditImportovany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdoslanyDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdoslanyDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOdoslany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOpravny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditDniVyluc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditVZvyluc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditImportovany)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOdoslanyDatum)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOdoslany)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOpravny)
        Me.BLayoutControl1.Controls.Add(Me.CalcEditDniVyluc)
        Me.BLayoutControl1.Controls.Add(Me.CalcEditVZvyluc)
        Me.BLayoutControl1.Controls.Add(Me.CalcEditVZ)
        Me.BLayoutControl1.Controls.Add(Me.DateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.DateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxZnakPoistenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRok)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditImportovany
        '
        resources.ApplyResources(Me.BCheckEditImportovany, "BCheckEditImportovany")
        Me.BCheckEditImportovany.HodnotaAutomatickyPamatat = False
        Me.BCheckEditImportovany.MenuManager = Me.BarManagerEdit
        Me.BCheckEditImportovany.Name = "BCheckEditImportovany"
        Me.BCheckEditImportovany.Properties.Caption = resources.GetString("BCheckEditImportovany.Properties.Caption")
        Me.BCheckEditImportovany.StyleController = Me.BLayoutControl1
        '
        'BDateEditOdoslanyDatum
        '
        resources.ApplyResources(Me.BDateEditOdoslanyDatum, "BDateEditOdoslanyDatum")
        Me.BDateEditOdoslanyDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditOdoslanyDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditOdoslanyDatum.Name = "BDateEditOdoslanyDatum"
        Me.BDateEditOdoslanyDatum.NoUpAndDown = True
        Me.BDateEditOdoslanyDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOdoslanyDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOdoslanyDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOdoslanyDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOdoslanyDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOdoslanyDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOdoslanyDatum.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOdoslany
        '
        Me.BCheckEditOdoslany.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOdoslany, "BCheckEditOdoslany")
        Me.BCheckEditOdoslany.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOdoslany.Name = "BCheckEditOdoslany"
        Me.BCheckEditOdoslany.Properties.Caption = resources.GetString("BCheckEditOdoslany.Properties.Caption")
        Me.BCheckEditOdoslany.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOpravny
        '
        Me.BCheckEditOpravny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOpravny, "BCheckEditOpravny")
        Me.BCheckEditOpravny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOpravny.Name = "BCheckEditOpravny"
        Me.BCheckEditOpravny.Properties.Caption = resources.GetString("BCheckEditOpravny.Properties.Caption")
        Me.BCheckEditOpravny.StyleController = Me.BLayoutControl1
        '
        'CalcEditDniVyluc
        '
        Me.CalcEditDniVyluc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.CalcEditDniVyluc, "CalcEditDniVyluc")
        Me.CalcEditDniVyluc.MenuManager = Me.BarManagerEdit
        Me.CalcEditDniVyluc.Name = "CalcEditDniVyluc"
        Me.CalcEditDniVyluc.NemenitDisabledColor = False
        Me.CalcEditDniVyluc.NezobrazovatKalkulacku = True
        Me.CalcEditDniVyluc.NezobrazovatNulu = False
        Me.CalcEditDniVyluc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("CalcEditDniVyluc.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CalcEditDniVyluc.StyleController = Me.BLayoutControl1
        Me.CalcEditDniVyluc.ZobrazovatNulyZaDesCiarkou = False
        '
        'CalcEditVZvyluc
        '
        Me.CalcEditVZvyluc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.CalcEditVZvyluc, "CalcEditVZvyluc")
        Me.CalcEditVZvyluc.MenuManager = Me.BarManagerEdit
        Me.CalcEditVZvyluc.Name = "CalcEditVZvyluc"
        Me.CalcEditVZvyluc.NemenitDisabledColor = False
        Me.CalcEditVZvyluc.NezobrazovatKalkulacku = True
        Me.CalcEditVZvyluc.NezobrazovatNulu = False
        Me.CalcEditVZvyluc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("CalcEditVZvyluc.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CalcEditVZvyluc.StyleController = Me.BLayoutControl1
        Me.CalcEditVZvyluc.ZobrazovatNulyZaDesCiarkou = False
        '
        'CalcEditVZ
        '
        Me.CalcEditVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.CalcEditVZ, "CalcEditVZ")
        Me.CalcEditVZ.MenuManager = Me.BarManagerEdit
        Me.CalcEditVZ.Name = "CalcEditVZ"
        Me.CalcEditVZ.NemenitDisabledColor = False
        Me.CalcEditVZ.NezobrazovatKalkulacku = True
        Me.CalcEditVZ.NezobrazovatNulu = False
        Me.CalcEditVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("CalcEditVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CalcEditVZ.StyleController = Me.BLayoutControl1
        Me.CalcEditVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'DateEditDo
        '
        resources.ApplyResources(Me.DateEditDo, "DateEditDo")
        Me.DateEditDo.EnterMoveNextControl = True
        Me.DateEditDo.HodnotaAutomatickyPamatat = False
        Me.DateEditDo.MenuManager = Me.BarManagerEdit
        Me.DateEditDo.Name = "DateEditDo"
        Me.DateEditDo.NoUpAndDown = True
        Me.DateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("DateEditDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("DateEditDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.DateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEditDo.StyleController = Me.BLayoutControl1
        '
        'DateEditOd
        '
        resources.ApplyResources(Me.DateEditOd, "DateEditOd")
        Me.DateEditOd.EnterMoveNextControl = True
        Me.DateEditOd.HodnotaAutomatickyPamatat = False
        Me.DateEditOd.MenuManager = Me.BarManagerEdit
        Me.DateEditOd.Name = "DateEditOd"
        Me.DateEditOd.NoUpAndDown = True
        Me.DateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("DateEditOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("DateEditOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.DateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEditOd.StyleController = Me.BLayoutControl1
        '
        'ComboBoxZnakPoistenia
        '
        Me.ComboBoxZnakPoistenia.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxZnakPoistenia, "ComboBoxZnakPoistenia")
        Me.ComboBoxZnakPoistenia.Name = "ComboBoxZnakPoistenia"
        '
        'BTextEditRok
        '
        Me.BTextEditRok.EnterMoveNextControl = True
        Me.BTextEditRok.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditRok, "BTextEditRok")
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRok.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.EmptySpaceItem3, Me.LayoutControlGroup3, Me.LayoutControlItem4, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem2, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(517, 199)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 85)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(507, 54)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.CalcEditVZ
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CalcEditVZvyluc
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(167, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(168, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CalcEditDniVyluc
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(335, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(166, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(507, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 139)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.LayoutControlItem13})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(507, 85)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditRok
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(256, 31)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.ComboBoxZnakPoistenia
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(256, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(245, 31)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.DateEditDo
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(256, 31)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(245, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.DateEditOd
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(256, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditOpravny
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 139)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(258, 29)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditOdoslany
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(168, 31)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BDateEditOdoslanyDatum
        Me.LayoutControlItem8.Location = New System.Drawing.Point(168, 168)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(210, 31)
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(378, 168)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(139, 31)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditImportovany
        Me.LayoutControlItem10.Location = New System.Drawing.Point(258, 139)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(259, 29)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditRok
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(200, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(83, 13)
        '
        'EditELDP
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditELDP"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditImportovany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdoslanyDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdoslanyDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOdoslany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOpravny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditDniVyluc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditVZvyluc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditRok As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents CalcEditDniVyluc As Fw.Win.bCalcEdit
    Friend WithEvents CalcEditVZvyluc As Fw.Win.bCalcEdit
    Friend WithEvents CalcEditVZ As Fw.Win.bCalcEdit
    Friend WithEvents DateEditDo As Fw.Win.bDateEdit
    Friend WithEvents DateEditOd As Fw.Win.bDateEdit
    Friend WithEvents ComboBoxZnakPoistenia As System.Windows.Forms.ComboBox
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditOdoslany As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditOpravny As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditOdoslanyDatum As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditImportovany As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
End Class
End Namespace

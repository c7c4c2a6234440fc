Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechParamPoziarnyUzaverV3
    Inherits ObneDor.Fw.Win.bPanelData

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
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim GridLookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie3 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie4 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControlTechParamElektrickeVTZ = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditDatumZaradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumVyroby = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXnoPoziarnaOdolnost = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoVyhotovenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoVyrobca = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckEditSamozatvarac = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditkovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKoordinator = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextPoznamkaZariadenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoStav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPopisStavu = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditVyhovujePrevadzke = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem44 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem45 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlTechParamElektrickeVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlTechParamElektrickeVTZ.SuspendLayout()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPoziarnaOdolnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVyhotovenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSamozatvarac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditkovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKoordinator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPoznamkaZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlTechParamElektrickeVTZ
        '
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BDateEditDatumZaradenia)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BDateEditDatumVyroby)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BLookUpEditXnoPoziarnaOdolnost)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BLookUpEditXnoVyhotovenie)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BGridLookUpEditXnoVyrobca)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BCheckEditSamozatvarac)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BCheckEditkovanie)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BCheckEditKoordinator)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextPoznamkaZariadenia)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextEditPopisStavu)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BCheckEditVyhovujePrevadzke)
        Me.BLayoutControlTechParamElektrickeVTZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlTechParamElektrickeVTZ.Location = New System.Drawing.Point(10, 10)
        Me.BLayoutControlTechParamElektrickeVTZ.Name = "BLayoutControlTechParamElektrickeVTZ"
        Me.BLayoutControlTechParamElektrickeVTZ.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlTechParamElektrickeVTZ.OptionsView.UseSkinIndents = False
        Me.BLayoutControlTechParamElektrickeVTZ.Root = Me.LayoutControlGroup1
        Me.BLayoutControlTechParamElektrickeVTZ.Size = New System.Drawing.Size(780, 120)
        Me.BLayoutControlTechParamElektrickeVTZ.TabIndex = 0
        Me.BLayoutControlTechParamElektrickeVTZ.Text = "BLayoutControl1"
        Me.BLayoutControlTechParamElektrickeVTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BDateEditDatumZaradenia
        '
        Me.BDateEditDatumZaradenia.EditValue = Nothing
        Me.BDateEditDatumZaradenia.EnterIndex = 0
        Me.BDateEditDatumZaradenia.EnterMoveNextControl = True
        Me.BDateEditDatumZaradenia.EnterStop = False
        Me.BDateEditDatumZaradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZaradenia.Location = New System.Drawing.Point(134, 7)
        Me.BDateEditDatumZaradenia.Name = "BDateEditDatumZaradenia"
        Me.BDateEditDatumZaradenia.NoUpAndDown = True
        Me.BDateEditDatumZaradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumZaradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumZaradenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumZaradenia.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumZaradenia.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatumZaradenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumZaradenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZaradenia.Size = New System.Drawing.Size(147, 20)
        Me.BDateEditDatumZaradenia.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BDateEditDatumZaradenia.TabIndex = 97
        '
        'BDateEditDatumVyroby
        '
        Me.BDateEditDatumVyroby.EditValue = Nothing
        Me.BDateEditDatumVyroby.EnterIndex = 0
        Me.BDateEditDatumVyroby.EnterMoveNextControl = True
        Me.BDateEditDatumVyroby.EnterStop = False
        Me.BDateEditDatumVyroby.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyroby.Location = New System.Drawing.Point(415, 7)
        Me.BDateEditDatumVyroby.Name = "BDateEditDatumVyroby"
        Me.BDateEditDatumVyroby.NoUpAndDown = True
        Me.BDateEditDatumVyroby.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVyroby.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumVyroby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVyroby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVyroby.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVyroby.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVyroby.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVyroby.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVyroby.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatumVyroby.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVyroby.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyroby.Size = New System.Drawing.Size(138, 20)
        Me.BDateEditDatumVyroby.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BDateEditDatumVyroby.TabIndex = 98
        '
        'BLookUpEditXnoPoziarnaOdolnost
        '
        Me.BLookUpEditXnoPoziarnaOdolnost.DajLenPrezeranie = False
        Me.BLookUpEditXnoPoziarnaOdolnost.DetailMember = Nothing
        Me.BLookUpEditXnoPoziarnaOdolnost.EditValueObject = Nothing
        Me.BLookUpEditXnoPoziarnaOdolnost.EnterIndex = 0
        Me.BLookUpEditXnoPoziarnaOdolnost.EnterMoveNextControl = True
        Me.BLookUpEditXnoPoziarnaOdolnost.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoPoziarnaOdolnost.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoPoziarnaOdolnost.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoPoziarnaOdolnost.Location = New System.Drawing.Point(134, 31)
        Me.BLookUpEditXnoPoziarnaOdolnost.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BLookUpEditXnoPoziarnaOdolnost.Name = "BLookUpEditXnoPoziarnaOdolnost"
        Me.BLookUpEditXnoPoziarnaOdolnost.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPoziarnaOdolnost.NoUpAndDown = True
        Me.BLookUpEditXnoPoziarnaOdolnost.ParentObject = Nothing
        Me.BLookUpEditXnoPoziarnaOdolnost.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPoziarnaOdolnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoPoziarnaOdolnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPoziarnaOdolnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoPoziarnaOdolnost.Properties.NullText = "-"
        Me.BLookUpEditXnoPoziarnaOdolnost.Size = New System.Drawing.Size(304, 20)
        Me.BLookUpEditXnoPoziarnaOdolnost.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BLookUpEditXnoPoziarnaOdolnost.TabIndex = 94
        Me.BLookUpEditXnoPoziarnaOdolnost.VypniEditTlacitka = True
        Me.BLookUpEditXnoPoziarnaOdolnost.VypniGridTlacitko = False
        Me.BLookUpEditXnoPoziarnaOdolnost.VypniNovy = False
        Me.BLookUpEditXnoPoziarnaOdolnost.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoVyhotovenie
        '
        Me.BLookUpEditXnoVyhotovenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoVyhotovenie.DetailMember = Nothing
        Me.BLookUpEditXnoVyhotovenie.EditValueObject = Nothing
        Me.BLookUpEditXnoVyhotovenie.EnterIndex = 0
        Me.BLookUpEditXnoVyhotovenie.EnterMoveNextControl = True
        Me.BLookUpEditXnoVyhotovenie.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoVyhotovenie.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoVyhotovenie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoVyhotovenie.Location = New System.Drawing.Point(572, 31)
        Me.BLookUpEditXnoVyhotovenie.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BLookUpEditXnoVyhotovenie.Name = "BLookUpEditXnoVyhotovenie"
        Me.BLookUpEditXnoVyhotovenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVyhotovenie.NoUpAndDown = True
        Me.BLookUpEditXnoVyhotovenie.ParentObject = Nothing
        Me.BLookUpEditXnoVyhotovenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoVyhotovenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoVyhotovenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoVyhotovenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoVyhotovenie.Properties.NullText = "-"
        Me.BLookUpEditXnoVyhotovenie.Size = New System.Drawing.Size(208, 20)
        Me.BLookUpEditXnoVyhotovenie.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BLookUpEditXnoVyhotovenie.TabIndex = 95
        Me.BLookUpEditXnoVyhotovenie.VypniEditTlacitka = True
        Me.BLookUpEditXnoVyhotovenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoVyhotovenie.VypniNovy = False
        Me.BLookUpEditXnoVyhotovenie.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoVyrobca
        '
        Me.BGridLookUpEditXnoVyrobca.DetailMember = Nothing
        Me.BGridLookUpEditXnoVyrobca.EditValue = "-"
        Me.BGridLookUpEditXnoVyrobca.EditValueObject = Nothing
        Me.BGridLookUpEditXnoVyrobca.EnterIndex = 0
        Me.BGridLookUpEditXnoVyrobca.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoVyrobca.EnterStop = False
        GridLookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoVyrobca.Funkcie = GridLookUpEditFunkcie1
        Me.BGridLookUpEditXnoVyrobca.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoVyrobca.Location = New System.Drawing.Point(134, 55)
        Me.BGridLookUpEditXnoVyrobca.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BGridLookUpEditXnoVyrobca.Name = "BGridLookUpEditXnoVyrobca"
        Me.BGridLookUpEditXnoVyrobca.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoVyrobca.NoUpAndDown = False
        Me.BGridLookUpEditXnoVyrobca.ParentObject = Nothing
        Me.BGridLookUpEditXnoVyrobca.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoVyrobca.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoVyrobca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoVyrobca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoVyrobca.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoVyrobca.Properties.NullText = "-"
        Me.BGridLookUpEditXnoVyrobca.Properties.PopupView = Me.GridView2
        Me.BGridLookUpEditXnoVyrobca.Size = New System.Drawing.Size(304, 20)
        Me.BGridLookUpEditXnoVyrobca.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BGridLookUpEditXnoVyrobca.TabIndex = 87
        Me.BGridLookUpEditXnoVyrobca.ToolTip = "Číselník - F3"
        Me.BGridLookUpEditXnoVyrobca.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoVyrobca.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoVyrobca.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BCheckEditSamozatvarac
        '
        Me.BCheckEditSamozatvarac.EnterIndex = 0
        Me.BCheckEditSamozatvarac.EnterMoveNextControl = True
        Me.BCheckEditSamozatvarac.EnterStop = False
        Me.BCheckEditSamozatvarac.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSamozatvarac.Location = New System.Drawing.Point(448, 55)
        Me.BCheckEditSamozatvarac.Name = "BCheckEditSamozatvarac"
        Me.BCheckEditSamozatvarac.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditSamozatvarac.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditSamozatvarac.Properties.Caption = "Samozatvárač"
        Me.BCheckEditSamozatvarac.Size = New System.Drawing.Size(106, 20)
        Me.BCheckEditSamozatvarac.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BCheckEditSamozatvarac.TabIndex = 88
        '
        'BCheckEditkovanie
        '
        Me.BCheckEditkovanie.EnterIndex = 0
        Me.BCheckEditkovanie.EnterMoveNextControl = True
        Me.BCheckEditkovanie.EnterStop = False
        Me.BCheckEditkovanie.HodnotaAutomatickyPamatat = False
        Me.BCheckEditkovanie.Location = New System.Drawing.Point(564, 55)
        Me.BCheckEditkovanie.Name = "BCheckEditkovanie"
        Me.BCheckEditkovanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditkovanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditkovanie.Properties.Caption = "Panikové kovanie"
        Me.BCheckEditkovanie.Size = New System.Drawing.Size(113, 20)
        Me.BCheckEditkovanie.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BCheckEditkovanie.TabIndex = 90
        '
        'BCheckEditKoordinator
        '
        Me.BCheckEditKoordinator.EnterIndex = 0
        Me.BCheckEditKoordinator.EnterMoveNextControl = True
        Me.BCheckEditKoordinator.EnterStop = False
        Me.BCheckEditKoordinator.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKoordinator.Location = New System.Drawing.Point(687, 55)
        Me.BCheckEditKoordinator.Name = "BCheckEditKoordinator"
        Me.BCheckEditKoordinator.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditKoordinator.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditKoordinator.Properties.Caption = "Koordinátor"
        Me.BCheckEditKoordinator.Size = New System.Drawing.Size(93, 20)
        Me.BCheckEditKoordinator.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BCheckEditKoordinator.TabIndex = 89
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterIndex = 0
        Me.BLookUpEditXnoZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditXnoZodpovedny.EnterStop = False
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BLookUpEditXnoZodpovedny.Funkcie = LookUpEditFunkcie3
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoZodpovedny.Location = New System.Drawing.Point(134, 79)
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = "-"
        Me.BLookUpEditXnoZodpovedny.Size = New System.Drawing.Size(147, 20)
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BLookUpEditXnoZodpovedny.TabIndex = 84
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = True
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovedny.VypniNovy = False
        Me.BLookUpEditXnoZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BTextPoznamkaZariadenia
        '
        Me.BTextPoznamkaZariadenia.EnterIndex = 0
        Me.BTextPoznamkaZariadenia.EnterMoveNextControl = True
        Me.BTextPoznamkaZariadenia.EnterStop = False
        Me.BTextPoznamkaZariadenia.HodnotaAutomatickyPamatat = False
        Me.BTextPoznamkaZariadenia.Location = New System.Drawing.Point(415, 79)
        Me.BTextPoznamkaZariadenia.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BTextPoznamkaZariadenia.Name = "BTextPoznamkaZariadenia"
        Me.BTextPoznamkaZariadenia.NoUpAndDown = True
        Me.BTextPoznamkaZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPoznamkaZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPoznamkaZariadenia.ReadOnlyKeepNormalColors = True
        Me.BTextPoznamkaZariadenia.Size = New System.Drawing.Size(365, 20)
        Me.BTextPoznamkaZariadenia.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextPoznamkaZariadenia.TabIndex = 69
        '
        'BLookUpEditXnoStav
        '
        Me.BLookUpEditXnoStav.DajLenPrezeranie = False
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EditValueObject = Nothing
        Me.BLookUpEditXnoStav.EnterIndex = 0
        Me.BLookUpEditXnoStav.EnterMoveNextControl = True
        Me.BLookUpEditXnoStav.EnterStop = False
        LookUpEditFunkcie4.LookUpEdit = Nothing
        Me.BLookUpEditXnoStav.Funkcie = LookUpEditFunkcie4
        Me.BLookUpEditXnoStav.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoStav.Location = New System.Drawing.Point(134, 103)
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStav.NoUpAndDown = True
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoStav.Properties.NullText = "-"
        Me.BLookUpEditXnoStav.Size = New System.Drawing.Size(147, 20)
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BLookUpEditXnoStav.TabIndex = 91
        Me.BLookUpEditXnoStav.VypniEditTlacitka = True
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        Me.BLookUpEditXnoStav.VypniNovy = False
        Me.BLookUpEditXnoStav.VypniTriBodkyTlacitka = False
        '
        'BTextEditPopisStavu
        '
        Me.BTextEditPopisStavu.EnterIndex = 0
        Me.BTextEditPopisStavu.EnterMoveNextControl = True
        Me.BTextEditPopisStavu.EnterStop = False
        Me.BTextEditPopisStavu.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopisStavu.Location = New System.Drawing.Point(415, 103)
        Me.BTextEditPopisStavu.Name = "BTextEditPopisStavu"
        Me.BTextEditPopisStavu.NoUpAndDown = True
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopisStavu.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisStavu.Size = New System.Drawing.Size(146, 20)
        Me.BTextEditPopisStavu.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextEditPopisStavu.TabIndex = 93
        '
        'BCheckEditVyhovujePrevadzke
        '
        Me.BCheckEditVyhovujePrevadzke.EnterIndex = 0
        Me.BCheckEditVyhovujePrevadzke.EnterMoveNextControl = True
        Me.BCheckEditVyhovujePrevadzke.EnterStop = False
        Me.BCheckEditVyhovujePrevadzke.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVyhovujePrevadzke.Location = New System.Drawing.Point(571, 103)
        Me.BCheckEditVyhovujePrevadzke.Name = "BCheckEditVyhovujePrevadzke"
        Me.BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVyhovujePrevadzke.Properties.Caption = "Zariadenie vyhovuje prevádzke"
        Me.BCheckEditVyhovujePrevadzke.Size = New System.Drawing.Size(209, 20)
        Me.BCheckEditVyhovujePrevadzke.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BCheckEditVyhovujePrevadzke.TabIndex = 92
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem35, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem34, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem41, Me.LayoutControlItem44, Me.LayoutControlItemZodpovedny, Me.EmptySpaceItem9, Me.LayoutControlItem42, Me.LayoutControlItem45})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(780, 120)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BTextPoznamkaZariadenia
        Me.LayoutControlItem35.CustomizationFormText = "Poznámka"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(281, 72)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem35.Size = New System.Drawing.Size(499, 24)
        Me.LayoutControlItem35.Text = "Poznámka"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BGridLookUpEditXnoVyrobca
        Me.LayoutControlItem10.CustomizationFormText = "Výrobca"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(438, 24)
        Me.LayoutControlItem10.Text = "Výrobca"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCheckEditSamozatvarac
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(438, 48)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(116, 24)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCheckEditKoordinator
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(677, 48)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(103, 24)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCheckEditkovanie
        Me.LayoutControlItem15.CustomizationFormText = "Panikové kovanie"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(554, 48)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(123, 24)
        Me.LayoutControlItem15.Text = "Panikové kovanie"
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BLookUpEditXnoStav
        Me.LayoutControlItem34.CustomizationFormText = "Stav"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem34.Size = New System.Drawing.Size(281, 24)
        Me.LayoutControlItem34.Text = "Stav"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BCheckEditVyhovujePrevadzke
        Me.LayoutControlItem37.CustomizationFormText = "LayoutControlItem37"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(561, 96)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem37.Size = New System.Drawing.Size(219, 24)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BTextEditPopisStavu
        Me.LayoutControlItem38.CustomizationFormText = "Popis"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(281, 96)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem38.Size = New System.Drawing.Size(280, 24)
        Me.LayoutControlItem38.Text = "Popis"
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BLookUpEditXnoPoziarnaOdolnost
        Me.LayoutControlItem41.CustomizationFormText = "Požiarna odolnosť"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem41.Size = New System.Drawing.Size(438, 24)
        Me.LayoutControlItem41.Text = "Požiarna odolnosť"
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.BLookUpEditXnoVyhotovenie
        Me.LayoutControlItem44.CustomizationFormText = "Vyhotovenie"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(438, 24)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem44.Size = New System.Drawing.Size(342, 24)
        Me.LayoutControlItem44.Text = "Vyhotovenie"
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItemZodpovedny
        '
        Me.LayoutControlItemZodpovedny.Control = Me.BLookUpEditXnoZodpovedny
        Me.LayoutControlItemZodpovedny.CustomizationFormText = "Zodpovedný"
        Me.LayoutControlItemZodpovedny.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemZodpovedny.Name = "LayoutControlItemZodpovedny"
        Me.LayoutControlItemZodpovedny.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemZodpovedny.Size = New System.Drawing.Size(281, 24)
        Me.LayoutControlItemZodpovedny.Text = "Zodpovedný"
        Me.LayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(119, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(553, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(227, 24)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.BDateEditDatumZaradenia
        Me.LayoutControlItem42.CustomizationFormText = "Dátum zaradenia"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem42.Size = New System.Drawing.Size(281, 24)
        Me.LayoutControlItem42.Text = "Dátum zaradenia"
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.BDateEditDatumVyroby
        Me.LayoutControlItem45.CustomizationFormText = "Dátum výroby"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(281, 0)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem45.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItem45.Text = "Dátum výroby"
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(119, 13)
        '
        'TechParamPoziadnyUzaverV3
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.BLayoutControlTechParamElektrickeVTZ)
        Me.Name = "TechParamPoziadnyUzaverV3"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.Size = New System.Drawing.Size(800, 140)
        CType(Me.BLayoutControlTechParamElektrickeVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlTechParamElektrickeVTZ.ResumeLayout(False)
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPoziarnaOdolnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVyhotovenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSamozatvarac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditkovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKoordinator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPoznamkaZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlTechParamElektrickeVTZ As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BDateEditDatumZaradenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumVyroby As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLookUpEditXnoPoziarnaOdolnost As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoVyhotovenie As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BGridLookUpEditXnoVyrobca As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BCheckEditSamozatvarac As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditkovanie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditKoordinator As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditXnoZodpovedny As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BTextPoznamkaZariadenia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXnoStav As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BTextEditPopisStavu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditVyhovujePrevadzke As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem34 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem37 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem38 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem41 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem44 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZodpovedny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem42 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem45 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

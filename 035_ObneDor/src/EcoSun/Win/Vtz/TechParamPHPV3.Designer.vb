Imports DevExpress.Utils

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechParamPHPV3
#Region " Component Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.BLayoutControlTechParamElektrickeVTZ = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPoradoveCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumVyroby = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumZaradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditVyhovujePrevadzke = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPopisStavu = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoStav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextPoznamkaZariadenia = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlTechParamElektrickeVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlTechParamElektrickeVTZ.SuspendLayout()
        CType(Me.BTextEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextPoznamkaZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlTechParamElektrickeVTZ
        '
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextEditPoradoveCislo)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BDateEditDatumVyroby)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BDateEditDatumZaradenia)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BCheckEditVyhovujePrevadzke)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextEditPopisStavu)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextPoznamkaZariadenia)
        Me.BLayoutControlTechParamElektrickeVTZ.Dock = System.Windows.Forms.DockStyle.Top
        Me.BLayoutControlTechParamElektrickeVTZ.Location = New System.Drawing.Point(10, 10)
        Me.BLayoutControlTechParamElektrickeVTZ.Name = "BLayoutControlTechParamElektrickeVTZ"
        Me.BLayoutControlTechParamElektrickeVTZ.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlTechParamElektrickeVTZ.OptionsView.UseSkinIndents = False
        Me.BLayoutControlTechParamElektrickeVTZ.Root = Me.LayoutControlGroup1
        Me.BLayoutControlTechParamElektrickeVTZ.Size = New System.Drawing.Size(780, 100)
        Me.BLayoutControlTechParamElektrickeVTZ.TabIndex = 0
        Me.BLayoutControlTechParamElektrickeVTZ.Text = "BLayoutControl1"
        Me.BLayoutControlTechParamElektrickeVTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditPoradoveCislo
        '
        Me.BTextEditPoradoveCislo.EnterIndex = 0
        Me.BTextEditPoradoveCislo.EnterMoveNextControl = True
        Me.BTextEditPoradoveCislo.EnterStop = False
        Me.BTextEditPoradoveCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoradoveCislo.Location = New System.Drawing.Point(675, 5)
        Me.BTextEditPoradoveCislo.Name = "BTextEditPoradoveCislo"
        Me.BTextEditPoradoveCislo.NoUpAndDown = True
        Me.BTextEditPoradoveCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPoradoveCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoradoveCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoradoveCislo.Size = New System.Drawing.Size(56, 20)
        Me.BTextEditPoradoveCislo.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextEditPoradoveCislo.TabIndex = 97
        '
        'BDateEditDatumVyroby
        '
        Me.BDateEditDatumVyroby.EditValue = Nothing
        Me.BDateEditDatumVyroby.EnterIndex = 0
        Me.BDateEditDatumVyroby.EnterMoveNextControl = True
        Me.BDateEditDatumVyroby.EnterStop = False
        Me.BDateEditDatumVyroby.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyroby.Location = New System.Drawing.Point(374, 5)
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
        Me.BDateEditDatumVyroby.Size = New System.Drawing.Size(205, 20)
        Me.BDateEditDatumVyroby.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BDateEditDatumVyroby.TabIndex = 92
        '
        'BDateEditDatumZaradenia
        '
        Me.BDateEditDatumZaradenia.EditValue = Nothing
        Me.BDateEditDatumZaradenia.EnterIndex = 0
        Me.BDateEditDatumZaradenia.EnterMoveNextControl = True
        Me.BDateEditDatumZaradenia.EnterStop = False
        Me.BDateEditDatumZaradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZaradenia.Location = New System.Drawing.Point(91, 5)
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
        Me.BDateEditDatumZaradenia.Size = New System.Drawing.Size(187, 20)
        Me.BDateEditDatumZaradenia.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BDateEditDatumZaradenia.TabIndex = 91
        '
        'BCheckEditVyhovujePrevadzke
        '
        Me.BCheckEditVyhovujePrevadzke.EnterIndex = 0
        Me.BCheckEditVyhovujePrevadzke.EnterMoveNextControl = True
        Me.BCheckEditVyhovujePrevadzke.EnterStop = False
        Me.BCheckEditVyhovujePrevadzke.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVyhovujePrevadzke.Location = New System.Drawing.Point(589, 65)
        Me.BCheckEditVyhovujePrevadzke.Name = "BCheckEditVyhovujePrevadzke"
        Me.BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVyhovujePrevadzke.Properties.Caption = "Zariadenie vyhovuje prevadzke"
        Me.BCheckEditVyhovujePrevadzke.Size = New System.Drawing.Size(186, 20)
        Me.BCheckEditVyhovujePrevadzke.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BCheckEditVyhovujePrevadzke.TabIndex = 89
        '
        'BTextEditPopisStavu
        '
        Me.BTextEditPopisStavu.EnterIndex = 0
        Me.BTextEditPopisStavu.EnterMoveNextControl = True
        Me.BTextEditPopisStavu.EnterStop = False
        Me.BTextEditPopisStavu.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopisStavu.Location = New System.Drawing.Point(374, 65)
        Me.BTextEditPopisStavu.Name = "BTextEditPopisStavu"
        Me.BTextEditPopisStavu.NoUpAndDown = True
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopisStavu.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisStavu.Size = New System.Drawing.Size(205, 20)
        Me.BTextEditPopisStavu.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextEditPopisStavu.TabIndex = 88
        '
        'BLookUpEditXnoStav
        '
        Me.BLookUpEditXnoStav.DajLenPrezeranie = False
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EditValueObject = Nothing
        Me.BLookUpEditXnoStav.EnterIndex = 0
        Me.BLookUpEditXnoStav.EnterMoveNextControl = True
        Me.BLookUpEditXnoStav.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoStav.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoStav.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoStav.Location = New System.Drawing.Point(91, 65)
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStav.NoUpAndDown = True
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoStav.Properties.NullText = "-"
        Me.BLookUpEditXnoStav.Size = New System.Drawing.Size(187, 20)
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BLookUpEditXnoStav.TabIndex = 87
        Me.BLookUpEditXnoStav.VypniEditTlacitka = True
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        Me.BLookUpEditXnoStav.VypniNovy = False
        Me.BLookUpEditXnoStav.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterIndex = 0
        Me.BLookUpEditXnoZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditXnoZodpovedny.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoZodpovedny.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoZodpovedny.Location = New System.Drawing.Point(91, 35)
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = "-"
        Me.BLookUpEditXnoZodpovedny.Size = New System.Drawing.Size(187, 20)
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
        Me.BTextPoznamkaZariadenia.Location = New System.Drawing.Point(374, 35)
        Me.BTextPoznamkaZariadenia.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BTextPoznamkaZariadenia.Name = "BTextPoznamkaZariadenia"
        Me.BTextPoznamkaZariadenia.NoUpAndDown = True
        Me.BTextPoznamkaZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPoznamkaZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPoznamkaZariadenia.ReadOnlyKeepNormalColors = True
        Me.BTextPoznamkaZariadenia.Size = New System.Drawing.Size(401, 20)
        Me.BTextPoznamkaZariadenia.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextPoznamkaZariadenia.TabIndex = 69
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem35, Me.LayoutControlItemZodpovedny, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.EmptySpaceItem9, Me.LayoutControlItem15, Me.LayoutControlItem34, Me.LayoutControlItem46})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(780, 100)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BTextPoznamkaZariadenia
        Me.LayoutControlItem35.CustomizationFormText = "Poznámka"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(283, 30)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(497, 30)
        Me.LayoutControlItem35.Text = "Poznámka"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(81, 13)
        '
        'LayoutControlItemZodpovedny
        '
        Me.LayoutControlItemZodpovedny.Control = Me.BLookUpEditXnoZodpovedny
        Me.LayoutControlItemZodpovedny.CustomizationFormText = "Zodpovedný"
        Me.LayoutControlItemZodpovedny.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemZodpovedny.Name = "LayoutControlItemZodpovedny"
        Me.LayoutControlItemZodpovedny.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItemZodpovedny.Text = "Zodpovedný"
        Me.LayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(81, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXnoStav
        Me.LayoutControlItem10.CustomizationFormText = "Stav"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem10.Text = "Stav"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(81, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditPopisStavu
        Me.LayoutControlItem12.CustomizationFormText = "Popis"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(283, 60)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(301, 30)
        Me.LayoutControlItem12.Text = "Popis"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(81, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCheckEditVyhovujePrevadzke
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(584, 60)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(196, 30)
        Me.LayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(736, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(44, 30)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BDateEditDatumZaradenia
        Me.LayoutControlItem15.CustomizationFormText = "Dátum zaradenia"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem15.Text = "Dátum zaradenia"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(81, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BDateEditDatumVyroby
        Me.LayoutControlItem34.CustomizationFormText = "Dátum výroby"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(283, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(301, 30)
        Me.LayoutControlItem34.Text = "Dátum výroby"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(81, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BTextEditPoradoveCislo
        Me.LayoutControlItem46.CustomizationFormText = "Poradové číslo"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(584, 0)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(152, 30)
        Me.LayoutControlItem46.Text = "Poradové číslo"
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(81, 13)
        '
        'TechParamPHPV3
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.BLayoutControlTechParamElektrickeVTZ)
        Me.Name = "TechParamPHPV3"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.Size = New System.Drawing.Size(800, 120)
        CType(Me.BLayoutControlTechParamElektrickeVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlTechParamElektrickeVTZ.ResumeLayout(False)
        CType(Me.BTextEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPoznamkaZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlTechParamElektrickeVTZ As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPoradoveCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditDatumVyroby As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumZaradenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCheckEditVyhovujePrevadzke As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BTextEditPopisStavu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXnoStav As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoZodpovedny As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BTextPoznamkaZariadenia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZodpovedny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem34 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem46 As ObneDor.Fw.Win.bLayoutControlItem

#End Region
End Class
End Namespace

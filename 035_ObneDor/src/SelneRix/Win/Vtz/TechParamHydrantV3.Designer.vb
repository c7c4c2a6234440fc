Namespace SelneRix.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechParamHydrantV3
    Inherits ObneDor.Fw.Win.bPanelData

    'UserControl overrides dispose to clean up the component list.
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
        Me.BLayoutControlTechParamElektrickeVTZ = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditVyrobca = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoStav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHadicaTyp = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHadicaRokVyroby = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHadicaDlzka = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditSchopnost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDátumZaradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumVyroby = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemVyrobca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlTechParamElektrickeVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlTechParamElektrickeVTZ.SuspendLayout()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHadicaTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHadicaRokVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHadicaDlzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSchopnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDátumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDátumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlTechParamElektrickeVTZ
        '
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextEditVyrobca)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextEditHadicaTyp)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextEditHadicaRokVyroby)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BTextEditHadicaDlzka)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BCheckEditSchopnost)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BDateEditDátumZaradenia)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.BDateEditDatumVyroby)
        Me.BLayoutControlTechParamElektrickeVTZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlTechParamElektrickeVTZ.Location = New System.Drawing.Point(10, 10)
        Me.BLayoutControlTechParamElektrickeVTZ.Name = "BLayoutControlTechParamElektrickeVTZ"
        Me.BLayoutControlTechParamElektrickeVTZ.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlTechParamElektrickeVTZ.OptionsView.UseSkinIndents = False
        Me.BLayoutControlTechParamElektrickeVTZ.Root = Me.LayoutControlGroup1
        Me.BLayoutControlTechParamElektrickeVTZ.Size = New System.Drawing.Size(780, 120)
        Me.BLayoutControlTechParamElektrickeVTZ.TabIndex = 0
        Me.BLayoutControlTechParamElektrickeVTZ.Text = "BLayoutControlTechParamHydrantV3"
        Me.BLayoutControlTechParamElektrickeVTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditVyrobca
        '
        Me.BTextEditVyrobca.EnterIndex = 0
        Me.BTextEditVyrobca.EnterMoveNextControl = True
        Me.BTextEditVyrobca.EnterStop = False
        Me.BTextEditVyrobca.HodnotaAutomatickyPamatat = False
        Me.BTextEditVyrobca.Location = New System.Drawing.Point(112, 32)
        Me.BTextEditVyrobca.Name = "BTextEditVyrobca"
        Me.BTextEditVyrobca.NoUpAndDown = True
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobca.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobca.Size = New System.Drawing.Size(145, 20)
        Me.BTextEditVyrobca.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextEditVyrobca.TabIndex = 23
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterIndex = 0
        Me.BLookUpEditXnoZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditXnoZodpovedny.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoZodpovedny.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoZodpovedny.Location = New System.Drawing.Point(611, 2)
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = "-"
        Me.BLookUpEditXnoZodpovedny.Size = New System.Drawing.Size(167, 20)
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BLookUpEditXnoZodpovedny.TabIndex = 22
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = True
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovedny.VypniNovy = False
        Me.BLookUpEditXnoZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterMoveNextControl = True
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoznamka.Location = New System.Drawing.Point(371, 32)
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.Size = New System.Drawing.Size(407, 20)
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextEditPoznamka.TabIndex = 27
        '
        'BLookUpEditXnoStav
        '
        Me.BLookUpEditXnoStav.DajLenPrezeranie = False
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EditValueObject = Nothing
        Me.BLookUpEditXnoStav.EnterIndex = 0
        Me.BLookUpEditXnoStav.EnterMoveNextControl = True
        Me.BLookUpEditXnoStav.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoStav.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoStav.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoStav.Location = New System.Drawing.Point(112, 92)
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStav.NoUpAndDown = True
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoStav.Properties.NullText = "-"
        Me.BLookUpEditXnoStav.Size = New System.Drawing.Size(145, 20)
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BLookUpEditXnoStav.TabIndex = 28
        Me.BLookUpEditXnoStav.VypniEditTlacitka = True
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        Me.BLookUpEditXnoStav.VypniNovy = False
        Me.BLookUpEditXnoStav.VypniTriBodkyTlacitka = False
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis.Location = New System.Drawing.Point(371, 92)
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.Size = New System.Drawing.Size(230, 20)
        Me.BTextEditPopis.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextEditPopis.TabIndex = 29
        '
        'BTextEditHadicaTyp
        '
        Me.BTextEditHadicaTyp.EnterIndex = 0
        Me.BTextEditHadicaTyp.EnterMoveNextControl = True
        Me.BTextEditHadicaTyp.EnterStop = False
        Me.BTextEditHadicaTyp.HodnotaAutomatickyPamatat = False
        Me.BTextEditHadicaTyp.Location = New System.Drawing.Point(112, 62)
        Me.BTextEditHadicaTyp.Name = "BTextEditHadicaTyp"
        Me.BTextEditHadicaTyp.NoUpAndDown = True
        Me.BTextEditHadicaTyp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditHadicaTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHadicaTyp.ReadOnlyKeepNormalColors = True
        Me.BTextEditHadicaTyp.Size = New System.Drawing.Size(145, 20)
        Me.BTextEditHadicaTyp.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextEditHadicaTyp.TabIndex = 31
        '
        'BTextEditHadicaRokVyroby
        '
        Me.BTextEditHadicaRokVyroby.EnterIndex = 0
        Me.BTextEditHadicaRokVyroby.EnterMoveNextControl = True
        Me.BTextEditHadicaRokVyroby.EnterStop = False
        Me.BTextEditHadicaRokVyroby.HodnotaAutomatickyPamatat = False
        Me.BTextEditHadicaRokVyroby.Location = New System.Drawing.Point(371, 62)
        Me.BTextEditHadicaRokVyroby.Name = "BTextEditHadicaRokVyroby"
        Me.BTextEditHadicaRokVyroby.NoUpAndDown = True
        Me.BTextEditHadicaRokVyroby.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditHadicaRokVyroby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHadicaRokVyroby.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditHadicaRokVyroby.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHadicaRokVyroby.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditHadicaRokVyroby.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHadicaRokVyroby.ReadOnlyKeepNormalColors = True
        Me.BTextEditHadicaRokVyroby.Size = New System.Drawing.Size(67, 20)
        Me.BTextEditHadicaRokVyroby.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextEditHadicaRokVyroby.TabIndex = 32
        '
        'BTextEditHadicaDlzka
        '
        Me.BTextEditHadicaDlzka.EnterIndex = 0
        Me.BTextEditHadicaDlzka.EnterMoveNextControl = True
        Me.BTextEditHadicaDlzka.EnterStop = False
        Me.BTextEditHadicaDlzka.HodnotaAutomatickyPamatat = False
        Me.BTextEditHadicaDlzka.Location = New System.Drawing.Point(552, 62)
        Me.BTextEditHadicaDlzka.Name = "BTextEditHadicaDlzka"
        Me.BTextEditHadicaDlzka.NoUpAndDown = True
        Me.BTextEditHadicaDlzka.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditHadicaDlzka.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditHadicaDlzka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditHadicaDlzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHadicaDlzka.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditHadicaDlzka.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditHadicaDlzka.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditHadicaDlzka.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditHadicaDlzka.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditHadicaDlzka.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditHadicaDlzka.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditHadicaDlzka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHadicaDlzka.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditHadicaDlzka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHadicaDlzka.ReadOnlyKeepNormalColors = True
        Me.BTextEditHadicaDlzka.Size = New System.Drawing.Size(49, 20)
        Me.BTextEditHadicaDlzka.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BTextEditHadicaDlzka.TabIndex = 33
        '
        'BCheckEditSchopnost
        '
        Me.BCheckEditSchopnost.EnterIndex = 0
        Me.BCheckEditSchopnost.EnterMoveNextControl = True
        Me.BCheckEditSchopnost.EnterStop = False
        Me.BCheckEditSchopnost.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSchopnost.Location = New System.Drawing.Point(611, 92)
        Me.BCheckEditSchopnost.Name = "BCheckEditSchopnost"
        Me.BCheckEditSchopnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditSchopnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditSchopnost.Properties.Caption = "Zariadenie vyhovuje prevádzke"
        Me.BCheckEditSchopnost.Size = New System.Drawing.Size(167, 20)
        Me.BCheckEditSchopnost.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BCheckEditSchopnost.TabIndex = 30
        '
        'BDateEditDátumZaradenia
        '
        Me.BDateEditDátumZaradenia.EditValue = Nothing
        Me.BDateEditDátumZaradenia.EnterIndex = 0
        Me.BDateEditDátumZaradenia.EnterMoveNextControl = True
        Me.BDateEditDátumZaradenia.EnterStop = False
        Me.BDateEditDátumZaradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDátumZaradenia.Location = New System.Drawing.Point(112, 2)
        Me.BDateEditDátumZaradenia.Name = "BDateEditDátumZaradenia"
        Me.BDateEditDátumZaradenia.NoUpAndDown = True
        Me.BDateEditDátumZaradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDátumZaradenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDátumZaradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDátumZaradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDátumZaradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDátumZaradenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDátumZaradenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDátumZaradenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDátumZaradenia.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDátumZaradenia.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDátumZaradenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDátumZaradenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDátumZaradenia.Size = New System.Drawing.Size(145, 20)
        Me.BDateEditDátumZaradenia.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BDateEditDátumZaradenia.TabIndex = 34
        '
        'BDateEditDatumVyroby
        '
        Me.BDateEditDatumVyroby.EditValue = Nothing
        Me.BDateEditDatumVyroby.EnterIndex = 0
        Me.BDateEditDatumVyroby.EnterMoveNextControl = True
        Me.BDateEditDatumVyroby.EnterStop = False
        Me.BDateEditDatumVyroby.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyroby.Location = New System.Drawing.Point(371, 2)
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
        Me.BDateEditDatumVyroby.Size = New System.Drawing.Size(126, 20)
        Me.BDateEditDatumVyroby.StyleController = Me.BLayoutControlTechParamElektrickeVTZ
        Me.BDateEditDatumVyroby.TabIndex = 35
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemVyrobca, Me.LayoutControlItemZodpovedny, Me.LayoutControlItemPoznamka, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem1, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem8, Me.LayoutControlItem12, Me.LayoutControlItem13})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(780, 120)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemVyrobca
        '
        Me.LayoutControlItemVyrobca.Control = Me.BTextEditVyrobca
        Me.LayoutControlItemVyrobca.CustomizationFormText = "Výrobca"
        Me.LayoutControlItemVyrobca.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemVyrobca.Name = "LayoutControlItemVyrobca"
        Me.LayoutControlItemVyrobca.Size = New System.Drawing.Size(259, 30)
        Me.LayoutControlItemVyrobca.Text = "Výrobca"
        Me.LayoutControlItemVyrobca.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItemZodpovedny
        '
        Me.LayoutControlItemZodpovedny.Control = Me.BLookUpEditXnoZodpovedny
        Me.LayoutControlItemZodpovedny.CustomizationFormText = "Zodpovedný"
        Me.LayoutControlItemZodpovedny.Location = New System.Drawing.Point(499, 0)
        Me.LayoutControlItemZodpovedny.Name = "LayoutControlItemZodpovedny"
        Me.LayoutControlItemZodpovedny.Size = New System.Drawing.Size(281, 30)
        Me.LayoutControlItemZodpovedny.Text = "Zodpovedný"
        Me.LayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItemPoznamka
        '
        Me.LayoutControlItemPoznamka.Control = Me.BTextEditPoznamka
        Me.LayoutControlItemPoznamka.CustomizationFormText = "Poznámka"
        Me.LayoutControlItemPoznamka.Location = New System.Drawing.Point(259, 30)
        Me.LayoutControlItemPoznamka.Name = "LayoutControlItemPoznamka"
        Me.LayoutControlItemPoznamka.Size = New System.Drawing.Size(521, 30)
        Me.LayoutControlItemPoznamka.Text = "Poznámka"
        Me.LayoutControlItemPoznamka.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXnoStav
        Me.LayoutControlItem6.CustomizationFormText = "Stav"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(259, 30)
        Me.LayoutControlItem6.Text = "Stav"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditPopis
        Me.LayoutControlItem7.CustomizationFormText = "Popis"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(259, 90)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(344, 30)
        Me.LayoutControlItem7.Text = "Popis"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(99, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(603, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(177, 30)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditHadicaTyp
        Me.LayoutControlItem9.CustomizationFormText = "Typ hadice"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(259, 30)
        Me.LayoutControlItem9.Text = "Typ hadice"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditHadicaRokVyroby
        Me.LayoutControlItem10.CustomizationFormText = "Rok výroby hadice"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(259, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(181, 30)
        Me.LayoutControlItem10.Text = "Rok výroby hadice"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditHadicaDlzka
        Me.LayoutControlItem11.CustomizationFormText = "Dĺžka hadice"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(440, 60)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(163, 30)
        Me.LayoutControlItem11.Text = "Dĺžka hadice"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditSchopnost
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(603, 90)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(177, 30)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BDateEditDátumZaradenia
        Me.LayoutControlItem12.CustomizationFormText = "Dátum zaradenia"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(259, 30)
        Me.LayoutControlItem12.Text = "Dátum zaradenia"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BDateEditDatumVyroby
        Me.LayoutControlItem13.CustomizationFormText = "Dátum výroby NHS"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(259, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem13.Text = "Dátum výroby NHS"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(99, 13)
        '
        'TechParamHydrantV3
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.BLayoutControlTechParamElektrickeVTZ)
        Me.Name = "TechParamHydrantV3"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.Size = New System.Drawing.Size(800, 140)
        CType(Me.BLayoutControlTechParamElektrickeVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlTechParamElektrickeVTZ.ResumeLayout(False)
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHadicaTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHadicaRokVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHadicaDlzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSchopnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDátumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDátumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlTechParamElektrickeVTZ As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditVyrobca As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXnoZodpovedny As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BTextEditPoznamka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXnoStav As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditHadicaTyp As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditHadicaRokVyroby As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditHadicaDlzka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditSchopnost As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BDateEditDátumZaradenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumVyroby As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemVyrobca As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZodpovedny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPoznamka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parVtz
    Inherits ObneDor.EcoSun.Win._parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parVtz))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.bICBVzhladVTZ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCNevyraditZariadAkNedokPrehliadky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRevSpravy2020 = New ObneDor.Fw.Win.bCheckEdit()
        Me.LookUpEditUzivatelPreNotifikacie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckedComboBoxEditZodpovedni = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckEditSpristupnitSkolenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BRadioGroupSposobVykonavaniaPrehliadok = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckEditNovyVyberSablon = New ObneDor.Fw.Win.bCheckEdit()
        Me.BRadioGroupSposobEvidencie = New ObneDor.Fw.Win.bRadioGroup()
        Me.BTextEditNastavDatum = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciNovyVyberSablon = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutUpUzivatelPreNotifikacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.bICBVzhladVTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCNevyraditZariadAkNedokPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRevSpravy2020.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditUzivatelPreNotifikacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditZodpovedni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSpristupnitSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupSposobVykonavaniaPrehliadok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNovyVyberSablon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupSposobEvidencie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNastavDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNovyVyberSablon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutUpUzivatelPreNotifikacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.bICBVzhladVTZ)
        Me.BLayoutControl1.Controls.Add(Me.BCNevyraditZariadAkNedokPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRevSpravy2020)
        Me.BLayoutControl1.Controls.Add(Me.LookUpEditUzivatelPreNotifikacie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditZodpovedni)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSpristupnitSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupSposobVykonavaniaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNovyVyberSablon)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupSposobEvidencie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNastavDatum)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(994, 178, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'bICBVzhladVTZ
        '
        Me.bICBVzhladVTZ.EnterIndex = 0
        Me.bICBVzhladVTZ.EnterStop = False
        Me.bICBVzhladVTZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bICBVzhladVTZ, "bICBVzhladVTZ")
        Me.bICBVzhladVTZ.Name = "bICBVzhladVTZ"
        Me.bICBVzhladVTZ.NoUpAndDown = True
        Me.bICBVzhladVTZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bICBVzhladVTZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bICBVzhladVTZ.StyleController = Me.BLayoutControl1
        '
        'BCNevyraditZariadAkNedokPrehliadky
        '
        Me.BCNevyraditZariadAkNedokPrehliadky.EnterIndex = 0
        Me.BCNevyraditZariadAkNedokPrehliadky.EnterStop = False
        Me.BCNevyraditZariadAkNedokPrehliadky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCNevyraditZariadAkNedokPrehliadky, "BCNevyraditZariadAkNedokPrehliadky")
        Me.BCNevyraditZariadAkNedokPrehliadky.Name = "BCNevyraditZariadAkNedokPrehliadky"
        Me.BCNevyraditZariadAkNedokPrehliadky.Properties.Caption = resources.GetString("BCNevyraditZariadAkNedokPrehliadky.Properties.Caption")
        Me.BCNevyraditZariadAkNedokPrehliadky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditRevSpravy2020
        '
        Me.BCheckEditRevSpravy2020.EnterIndex = 0
        Me.BCheckEditRevSpravy2020.EnterStop = False
        Me.BCheckEditRevSpravy2020.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRevSpravy2020, "BCheckEditRevSpravy2020")
        Me.BCheckEditRevSpravy2020.Name = "BCheckEditRevSpravy2020"
        Me.BCheckEditRevSpravy2020.Properties.Caption = resources.GetString("BCheckEditRevSpravy2020.Properties.Caption")
        Me.BCheckEditRevSpravy2020.StyleController = Me.BLayoutControl1
        '
        'LookUpEditUzivatelPreNotifikacie
        '
        Me.LookUpEditUzivatelPreNotifikacie.DajLenPrezeranie = False
        Me.LookUpEditUzivatelPreNotifikacie.EditValueObject = Nothing
        Me.LookUpEditUzivatelPreNotifikacie.EnterIndex = 0
        Me.LookUpEditUzivatelPreNotifikacie.EnterStop = False
        Me.LookUpEditUzivatelPreNotifikacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.LookUpEditUzivatelPreNotifikacie, "LookUpEditUzivatelPreNotifikacie")
        Me.LookUpEditUzivatelPreNotifikacie.Name = "LookUpEditUzivatelPreNotifikacie"
        Me.LookUpEditUzivatelPreNotifikacie.NoCriteriaAutoHodnota = False
        Me.LookUpEditUzivatelPreNotifikacie.NoUpAndDown = True
        Me.LookUpEditUzivatelPreNotifikacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("LookUpEditUzivatelPreNotifikacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.LookUpEditUzivatelPreNotifikacie.StyleController = Me.BLayoutControl1
        Me.LookUpEditUzivatelPreNotifikacie.VypniTriBodkyTlacitka = True
        '
        'BCheckedComboBoxEditZodpovedni
        '
        Me.BCheckedComboBoxEditZodpovedni.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditZodpovedni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditZodpovedni, "BCheckedComboBoxEditZodpovedni")
        Me.BCheckedComboBoxEditZodpovedni.Name = "BCheckedComboBoxEditZodpovedni"
        Me.BCheckedComboBoxEditZodpovedni.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditZodpovedni.NoUpAndDown = False
        Me.BCheckedComboBoxEditZodpovedni.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditZodpovedni.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditZodpovedni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditZodpovedni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditZodpovedni.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditZodpovedni.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditZodpovedni.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditZodpovedni.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSpristupnitSkolenia
        '
        Me.BCheckEditSpristupnitSkolenia.EnterIndex = 0
        Me.BCheckEditSpristupnitSkolenia.EnterStop = False
        Me.BCheckEditSpristupnitSkolenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSpristupnitSkolenia, "BCheckEditSpristupnitSkolenia")
        Me.BCheckEditSpristupnitSkolenia.Name = "BCheckEditSpristupnitSkolenia"
        Me.BCheckEditSpristupnitSkolenia.Properties.Caption = resources.GetString("BCheckEditSpristupnitSkolenia.Properties.Caption")
        Me.BCheckEditSpristupnitSkolenia.StyleController = Me.BLayoutControl1
        '
        'BRadioGroupSposobVykonavaniaPrehliadok
        '
        Me.BRadioGroupSposobVykonavaniaPrehliadok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupSposobVykonavaniaPrehliadok, "BRadioGroupSposobVykonavaniaPrehliadok")
        Me.BRadioGroupSposobVykonavaniaPrehliadok.Name = "BRadioGroupSposobVykonavaniaPrehliadok"
        Me.BRadioGroupSposobVykonavaniaPrehliadok.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupSposobVykonavaniaPrehliadok.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupSposobVykonavaniaPrehliadok.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupSposobVykonavaniaPrehliadok.Properties.Columns = 1
        Me.BRadioGroupSposobVykonavaniaPrehliadok.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupSposobVykonavaniaPrehliadok.Properties.Items"), Object), resources.GetString("BRadioGroupSposobVykonavaniaPrehliadok.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupSposobVykonavaniaPrehliadok.Properties.Items2"), Object), resources.GetString("BRadioGroupSposobVykonavaniaPrehliadok.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupSposobVykonavaniaPrehliadok.Properties.Items4"), Object), resources.GetString("BRadioGroupSposobVykonavaniaPrehliadok.Properties.Items5")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupSposobVykonavaniaPrehliadok.Properties.Items6"), Object), resources.GetString("BRadioGroupSposobVykonavaniaPrehliadok.Properties.Items7"))})
        Me.BRadioGroupSposobVykonavaniaPrehliadok.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNovyVyberSablon
        '
        Me.BCheckEditNovyVyberSablon.EnterIndex = 0
        Me.BCheckEditNovyVyberSablon.EnterStop = False
        Me.BCheckEditNovyVyberSablon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNovyVyberSablon, "BCheckEditNovyVyberSablon")
        Me.BCheckEditNovyVyberSablon.Name = "BCheckEditNovyVyberSablon"
        Me.BCheckEditNovyVyberSablon.Properties.Caption = resources.GetString("BCheckEditNovyVyberSablon.Properties.Caption")
        Me.BCheckEditNovyVyberSablon.StyleController = Me.BLayoutControl1
        '
        'BRadioGroupSposobEvidencie
        '
        Me.BRadioGroupSposobEvidencie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupSposobEvidencie, "BRadioGroupSposobEvidencie")
        Me.BRadioGroupSposobEvidencie.Name = "BRadioGroupSposobEvidencie"
        Me.BRadioGroupSposobEvidencie.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupSposobEvidencie.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupSposobEvidencie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupSposobEvidencie.Properties.Columns = 1
        Me.BRadioGroupSposobEvidencie.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupSposobEvidencie.Properties.Items"), Object), resources.GetString("BRadioGroupSposobEvidencie.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupSposobEvidencie.Properties.Items2"), Object), resources.GetString("BRadioGroupSposobEvidencie.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupSposobEvidencie.Properties.Items4"), Object), resources.GetString("BRadioGroupSposobEvidencie.Properties.Items5")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupSposobEvidencie.Properties.Items6"), Object), resources.GetString("BRadioGroupSposobEvidencie.Properties.Items7"))})
        Me.BRadioGroupSposobEvidencie.StyleController = Me.BLayoutControl1
        '
        'BTextEditNastavDatum
        '
        Me.BTextEditNastavDatum.EnterIndex = 0
        Me.BTextEditNastavDatum.EnterMoveNextControl = True
        Me.BTextEditNastavDatum.EnterStop = False
        Me.BTextEditNastavDatum.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNastavDatum, "BTextEditNastavDatum")
        Me.BTextEditNastavDatum.Name = "BTextEditNastavDatum"
        Me.BTextEditNastavDatum.NoUpAndDown = True
        Me.BTextEditNastavDatum.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNastavDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNastavDatum.ReadOnlyKeepNormalColors = True
        Me.BTextEditNastavDatum.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem1, Me.lciNovyVyberSablon, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutUpUzivatelPreNotifikacie, Me.BLayoutControlItem5, Me.BLayoutControlItem1, Me.BLayoutControlItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(503, 433)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(503, 57)
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(281, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(216, 30)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditNastavDatum
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(281, 30)
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(216, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BRadioGroupSposobEvidencie
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 57)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 78)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(169, 78)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(503, 78)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(104, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'lciNovyVyberSablon
        '
        Me.lciNovyVyberSablon.Control = Me.BCheckEditNovyVyberSablon
        Me.lciNovyVyberSablon.Location = New System.Drawing.Point(0, 273)
        Me.lciNovyVyberSablon.Name = "lciNovyVyberSablon"
        Me.lciNovyVyberSablon.Size = New System.Drawing.Size(503, 30)
        Me.lciNovyVyberSablon.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BRadioGroupSposobVykonavaniaPrehliadok
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 135)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(0, 78)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(216, 78)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(503, 78)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(151, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditSpristupnitSkolenia
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 303)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(503, 30)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckedComboBoxEditZodpovedni
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 333)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(503, 30)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(110, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 423)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(503, 10)
        '
        'LayoutUpUzivatelPreNotifikacie
        '
        Me.LayoutUpUzivatelPreNotifikacie.Control = Me.LookUpEditUzivatelPreNotifikacie
        Me.LayoutUpUzivatelPreNotifikacie.Location = New System.Drawing.Point(0, 363)
        Me.LayoutUpUzivatelPreNotifikacie.Name = "LayoutUpUzivatelPreNotifikacie"
        Me.LayoutUpUzivatelPreNotifikacie.Size = New System.Drawing.Size(503, 30)
        resources.ApplyResources(Me.LayoutUpUzivatelPreNotifikacie, "LayoutUpUzivatelPreNotifikacie")
        Me.LayoutUpUzivatelPreNotifikacie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutUpUzivatelPreNotifikacie.TextSize = New System.Drawing.Size(110, 13)
        Me.LayoutUpUzivatelPreNotifikacie.TextToControlDistance = 5
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditRevSpravy2020
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 243)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(503, 30)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCNevyraditZariadAkNedokPrehliadky
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 393)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(503, 30)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.bICBVzhladVTZ
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 213)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(503, 30)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(216, 13)
        '
        'parVtz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parVtz"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.bICBVzhladVTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCNevyraditZariadAkNedokPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRevSpravy2020.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditUzivatelPreNotifikacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditZodpovedni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSpristupnitSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupSposobVykonavaniaPrehliadok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNovyVyberSablon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupSposobEvidencie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNastavDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNovyVyberSablon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutUpUzivatelPreNotifikacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNastavDatum As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupSposobEvidencie As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNovyVyberSablon As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents lciNovyVyberSablon As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupSposobVykonavaniaPrehliadok As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSpristupnitSkolenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditZodpovedni As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LookUpEditUzivatelPreNotifikacie As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutUpUzivatelPreNotifikacie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRevSpravy2020 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCNevyraditZariadAkNedokPrehliadky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bICBVzhladVTZ As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem

End Class

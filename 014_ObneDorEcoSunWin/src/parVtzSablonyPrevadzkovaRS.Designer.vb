<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parVtzSablonyPrevadzkovaRS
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parVtzSablonyPrevadzkovaRS))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BButtonEditSablonaZdvihacieHromadnaRS = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaTlakoveHromadnaRS = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaElektrickeHromadnaRS = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaPlynoveHromadnaRS = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaUvodZdvihacie = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaUvodTlakove = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaUvodPlynove = New ObneDor.Fw.Win.bButtonEdit()
        Me.BRadioGroupFormat = New ObneDor.Fw.Win.bRadioGroup()
        Me.BButtonEditSablonaZaverZdvihacie = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaZaverTlakove = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaZaverPlynove = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaZaverElektricke = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaUvodElektricke = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.XpViewSun1 = New ObneDor.Fw.Data.XpViewSun(Me.components)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BButtonEditSablonaZdvihacieHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaTlakoveHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaElektrickeHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaPlynoveHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaUvodZdvihacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaUvodTlakove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaUvodPlynove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaZaverZdvihacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaZaverTlakove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaZaverPlynove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaZaverElektricke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaUvodElektricke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpViewSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaZdvihacieHromadnaRS)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaTlakoveHromadnaRS)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaElektrickeHromadnaRS)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaPlynoveHromadnaRS)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaUvodZdvihacie)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaUvodTlakove)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaUvodPlynove)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupFormat)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaZaverZdvihacie)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaZaverTlakove)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaZaverPlynove)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaZaverElektricke)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaUvodElektricke)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(860, 165, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BButtonEditSablonaZdvihacieHromadnaRS
        '
        resources.ApplyResources(Me.BButtonEditSablonaZdvihacieHromadnaRS, "BButtonEditSablonaZdvihacieHromadnaRS")
        Me.BButtonEditSablonaZdvihacieHromadnaRS.Name = "BButtonEditSablonaZdvihacieHromadnaRS"
        Me.BButtonEditSablonaZdvihacieHromadnaRS.NoUpAndDown = True
        Me.BButtonEditSablonaZdvihacieHromadnaRS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaZdvihacieHromadnaRS.StyleController = Me.BLayoutControl1
        '
        'BButtonEditSablonaTlakoveHromadnaRS
        '
        resources.ApplyResources(Me.BButtonEditSablonaTlakoveHromadnaRS, "BButtonEditSablonaTlakoveHromadnaRS")
        Me.BButtonEditSablonaTlakoveHromadnaRS.Name = "BButtonEditSablonaTlakoveHromadnaRS"
        Me.BButtonEditSablonaTlakoveHromadnaRS.NoUpAndDown = True
        Me.BButtonEditSablonaTlakoveHromadnaRS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaTlakoveHromadnaRS.StyleController = Me.BLayoutControl1
        '
        'BButtonEditSablonaElektrickeHromadnaRS
        '
        resources.ApplyResources(Me.BButtonEditSablonaElektrickeHromadnaRS, "BButtonEditSablonaElektrickeHromadnaRS")
        Me.BButtonEditSablonaElektrickeHromadnaRS.Name = "BButtonEditSablonaElektrickeHromadnaRS"
        Me.BButtonEditSablonaElektrickeHromadnaRS.NoUpAndDown = True
        Me.BButtonEditSablonaElektrickeHromadnaRS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaElektrickeHromadnaRS.StyleController = Me.BLayoutControl1
        '
        'BButtonEditSablonaPlynoveHromadnaRS
        '
        resources.ApplyResources(Me.BButtonEditSablonaPlynoveHromadnaRS, "BButtonEditSablonaPlynoveHromadnaRS")
        Me.BButtonEditSablonaPlynoveHromadnaRS.Name = "BButtonEditSablonaPlynoveHromadnaRS"
        Me.BButtonEditSablonaPlynoveHromadnaRS.NoUpAndDown = True
        Me.BButtonEditSablonaPlynoveHromadnaRS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaPlynoveHromadnaRS.StyleController = Me.BLayoutControl1
        '
        'BButtonEditSablonaUvodZdvihacie
        '
        resources.ApplyResources(Me.BButtonEditSablonaUvodZdvihacie, "BButtonEditSablonaUvodZdvihacie")
        Me.BButtonEditSablonaUvodZdvihacie.Name = "BButtonEditSablonaUvodZdvihacie"
        Me.BButtonEditSablonaUvodZdvihacie.NoUpAndDown = True
        Me.BButtonEditSablonaUvodZdvihacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaUvodZdvihacie.StyleController = Me.BLayoutControl1
        '
        'BButtonEditSablonaUvodTlakove
        '
        resources.ApplyResources(Me.BButtonEditSablonaUvodTlakove, "BButtonEditSablonaUvodTlakove")
        Me.BButtonEditSablonaUvodTlakove.Name = "BButtonEditSablonaUvodTlakove"
        Me.BButtonEditSablonaUvodTlakove.NoUpAndDown = True
        Me.BButtonEditSablonaUvodTlakove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaUvodTlakove.StyleController = Me.BLayoutControl1
        '
        'BButtonEditSablonaUvodPlynove
        '
        resources.ApplyResources(Me.BButtonEditSablonaUvodPlynove, "BButtonEditSablonaUvodPlynove")
        Me.BButtonEditSablonaUvodPlynove.Name = "BButtonEditSablonaUvodPlynove"
        Me.BButtonEditSablonaUvodPlynove.NoUpAndDown = True
        Me.BButtonEditSablonaUvodPlynove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaUvodPlynove.StyleController = Me.BLayoutControl1
        '
        'BRadioGroupFormat
        '
        Me.BRadioGroupFormat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupFormat, "BRadioGroupFormat")
        Me.BRadioGroupFormat.Name = "BRadioGroupFormat"
        Me.BRadioGroupFormat.Properties.Appearance.BackColor = CType(resources.GetObject("BRadioGroupFormat.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.BRadioGroupFormat.Properties.Appearance.Font = CType(resources.GetObject("BRadioGroupFormat.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BRadioGroupFormat.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupFormat.Properties.Appearance.Options.UseFont = True
        Me.BRadioGroupFormat.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupFormat.Properties.Columns = 2
        Me.BRadioGroupFormat.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupFormat.Properties.Items"), resources.GetString("BRadioGroupFormat.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupFormat.Properties.Items2"), resources.GetString("BRadioGroupFormat.Properties.Items3"))})
        Me.BRadioGroupFormat.StyleController = Me.BLayoutControl1
        '
        'BButtonEditSablonaZaverZdvihacie
        '
        resources.ApplyResources(Me.BButtonEditSablonaZaverZdvihacie, "BButtonEditSablonaZaverZdvihacie")
        Me.BButtonEditSablonaZaverZdvihacie.Name = "BButtonEditSablonaZaverZdvihacie"
        Me.BButtonEditSablonaZaverZdvihacie.NoUpAndDown = True
        Me.BButtonEditSablonaZaverZdvihacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaZaverZdvihacie.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BButtonEditSablonaZaverZdvihacie.StyleController = Me.BLayoutControl1
        '
        'BButtonEditSablonaZaverTlakove
        '
        resources.ApplyResources(Me.BButtonEditSablonaZaverTlakove, "BButtonEditSablonaZaverTlakove")
        Me.BButtonEditSablonaZaverTlakove.Name = "BButtonEditSablonaZaverTlakove"
        Me.BButtonEditSablonaZaverTlakove.NoUpAndDown = True
        Me.BButtonEditSablonaZaverTlakove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaZaverTlakove.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BButtonEditSablonaZaverTlakove.StyleController = Me.BLayoutControl1
        '
        'BButtonEditSablonaZaverPlynove
        '
        resources.ApplyResources(Me.BButtonEditSablonaZaverPlynove, "BButtonEditSablonaZaverPlynove")
        Me.BButtonEditSablonaZaverPlynove.Name = "BButtonEditSablonaZaverPlynove"
        Me.BButtonEditSablonaZaverPlynove.NoUpAndDown = True
        Me.BButtonEditSablonaZaverPlynove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaZaverPlynove.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BButtonEditSablonaZaverPlynove.StyleController = Me.BLayoutControl1
        '
        'BButtonEditSablonaZaverElektricke
        '
        resources.ApplyResources(Me.BButtonEditSablonaZaverElektricke, "BButtonEditSablonaZaverElektricke")
        Me.BButtonEditSablonaZaverElektricke.Name = "BButtonEditSablonaZaverElektricke"
        Me.BButtonEditSablonaZaverElektricke.NoUpAndDown = True
        Me.BButtonEditSablonaZaverElektricke.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaZaverElektricke.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BButtonEditSablonaZaverElektricke.StyleController = Me.BLayoutControl1
        '
        'BButtonEditSablonaUvodElektricke
        '
        resources.ApplyResources(Me.BButtonEditSablonaUvodElektricke, "BButtonEditSablonaUvodElektricke")
        Me.BButtonEditSablonaUvodElektricke.Name = "BButtonEditSablonaUvodElektricke"
        Me.BButtonEditSablonaUvodElektricke.NoUpAndDown = True
        Me.BButtonEditSablonaUvodElektricke.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaUvodElektricke.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BButtonEditSablonaUvodElektricke.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.LayoutControlItem11, Me.EmptySpaceItem1, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 550)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem1, Me.LayoutControlItem16})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(520, 114)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BButtonEditSablonaZaverElektricke
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BButtonEditSablonaUvodElektricke
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BButtonEditSablonaElektrickeHromadnaRS
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup4.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem12, Me.LayoutControlItem15})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(520, 114)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BButtonEditSablonaZaverPlynove
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BButtonEditSablonaUvodPlynove
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BButtonEditSablonaPlynoveHromadnaRS
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup5.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem13, Me.LayoutControlItem17})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 261)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(520, 114)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BButtonEditSablonaZaverTlakove
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BButtonEditSablonaUvodTlakove
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BButtonEditSablonaTlakoveHromadnaRS
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup6.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup6.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem14, Me.LayoutControlItem18})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 375)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(520, 114)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BButtonEditSablonaZaverZdvihacie
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BButtonEditSablonaUvodZdvihacie
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BButtonEditSablonaZdvihacieHromadnaRS
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BRadioGroupFormat
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(259, 33)
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(68, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(259, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(261, 33)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 489)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(520, 61)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BButtonEditSablonaUvodElektricke
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 105)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(551, 32)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BButtonEditSablonaZaverElektricke
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 105)
        Me.LayoutControlItem3.Name = "LayoutControlItem8"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(551, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BButtonEditSablonaZaverPlynove
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem5"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BButtonEditSablonaZaverTlakove
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem5"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BButtonEditSablonaZaverZdvihacie
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem5"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(136, 13)
        '
        'parVtzSablonyPrevadzkovaRS
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parVtzSablonyPrevadzkovaRS"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BButtonEditSablonaZdvihacieHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaTlakoveHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaElektrickeHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaPlynoveHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaUvodZdvihacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaUvodTlakove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaUvodPlynove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaZaverZdvihacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaZaverTlakove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaZaverPlynove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaZaverElektricke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaUvodElektricke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpViewSun1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BButtonEditSablonaUvodElektricke As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditSablonaZaverZdvihacie As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaZaverTlakove As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaZaverPlynove As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaZaverElektricke As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupFormat As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents XpViewSun1 As ObneDor.Fw.Data.XpViewSun
    Friend WithEvents BButtonEditSablonaUvodZdvihacie As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaUvodTlakove As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaUvodPlynove As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BButtonEditSablonaZdvihacieHromadnaRS As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaTlakoveHromadnaRS As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaElektrickeHromadnaRS As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaPlynoveHromadnaRS As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
End Class

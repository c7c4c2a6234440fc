<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parVtzSablonyVychodiskovaRS
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parVtzSablonyVychodiskovaRS))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BButtonEditSablonaVychZaverZdvihacie = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaVychZdvihacieHromadnaRS = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaVychUvodZdvihacie = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaVychZaverTlakove = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaVychTlakoveHromadnaRS = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaVychUvodTlakove = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaVychZaverPlynove = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaVychPlynoveHromadnaRS = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaVychUvodPlynove = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaVychZaverElektricke = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaVychElektrickeHromadnaRS = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSablonaVychUvodElektricke = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BButtonEditSablonaVychZaverZdvihacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaVychZdvihacieHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaVychUvodZdvihacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaVychZaverTlakove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaVychTlakoveHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaVychUvodTlakove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaVychZaverPlynove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaVychPlynoveHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaVychUvodPlynove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaVychZaverElektricke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaVychElektrickeHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablonaVychUvodElektricke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaVychZaverZdvihacie)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaVychZdvihacieHromadnaRS)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaVychUvodZdvihacie)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaVychZaverTlakove)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaVychTlakoveHromadnaRS)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaVychUvodTlakove)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaVychZaverPlynove)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaVychPlynoveHromadnaRS)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaVychUvodPlynove)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaVychZaverElektricke)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaVychElektrickeHromadnaRS)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablonaVychUvodElektricke)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(520, 550)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BButtonEditSablonaVychZaverZdvihacie
        '
        Me.BButtonEditSablonaVychZaverZdvihacie.Location = New System.Drawing.Point(106, 428)
        Me.BButtonEditSablonaVychZaverZdvihacie.Name = "BButtonEditSablonaVychZaverZdvihacie"
        Me.BButtonEditSablonaVychZaverZdvihacie.NoUpAndDown = True
        Me.BButtonEditSablonaVychZaverZdvihacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaVychZaverZdvihacie.Size = New System.Drawing.Size(406, 20)
        Me.BButtonEditSablonaVychZaverZdvihacie.StyleController = Me.BLayoutControl1
        Me.BButtonEditSablonaVychZaverZdvihacie.TabIndex = 15
        '
        'BButtonEditSablonaVychZdvihacieHromadnaRS
        '
        Me.BButtonEditSablonaVychZdvihacieHromadnaRS.Location = New System.Drawing.Point(106, 398)
        Me.BButtonEditSablonaVychZdvihacieHromadnaRS.Name = "BButtonEditSablonaVychZdvihacieHromadnaRS"
        Me.BButtonEditSablonaVychZdvihacieHromadnaRS.NoUpAndDown = True
        Me.BButtonEditSablonaVychZdvihacieHromadnaRS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaVychZdvihacieHromadnaRS.Size = New System.Drawing.Size(406, 20)
        Me.BButtonEditSablonaVychZdvihacieHromadnaRS.StyleController = Me.BLayoutControl1
        Me.BButtonEditSablonaVychZdvihacieHromadnaRS.TabIndex = 14
        '
        'BButtonEditSablonaVychUvodZdvihacie
        '
        Me.BButtonEditSablonaVychUvodZdvihacie.Location = New System.Drawing.Point(106, 368)
        Me.BButtonEditSablonaVychUvodZdvihacie.Name = "BButtonEditSablonaVychUvodZdvihacie"
        Me.BButtonEditSablonaVychUvodZdvihacie.NoUpAndDown = True
        Me.BButtonEditSablonaVychUvodZdvihacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaVychUvodZdvihacie.Size = New System.Drawing.Size(406, 20)
        Me.BButtonEditSablonaVychUvodZdvihacie.StyleController = Me.BLayoutControl1
        Me.BButtonEditSablonaVychUvodZdvihacie.TabIndex = 13
        '
        'BButtonEditSablonaVychZaverTlakove
        '
        Me.BButtonEditSablonaVychZaverTlakove.Location = New System.Drawing.Point(106, 314)
        Me.BButtonEditSablonaVychZaverTlakove.Name = "BButtonEditSablonaVychZaverTlakove"
        Me.BButtonEditSablonaVychZaverTlakove.NoUpAndDown = True
        Me.BButtonEditSablonaVychZaverTlakove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaVychZaverTlakove.Size = New System.Drawing.Size(406, 20)
        Me.BButtonEditSablonaVychZaverTlakove.StyleController = Me.BLayoutControl1
        Me.BButtonEditSablonaVychZaverTlakove.TabIndex = 12
        '
        'BButtonEditSablonaVychTlakoveHromadnaRS
        '
        Me.BButtonEditSablonaVychTlakoveHromadnaRS.Location = New System.Drawing.Point(106, 284)
        Me.BButtonEditSablonaVychTlakoveHromadnaRS.Name = "BButtonEditSablonaVychTlakoveHromadnaRS"
        Me.BButtonEditSablonaVychTlakoveHromadnaRS.NoUpAndDown = True
        Me.BButtonEditSablonaVychTlakoveHromadnaRS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaVychTlakoveHromadnaRS.Size = New System.Drawing.Size(406, 20)
        Me.BButtonEditSablonaVychTlakoveHromadnaRS.StyleController = Me.BLayoutControl1
        Me.BButtonEditSablonaVychTlakoveHromadnaRS.TabIndex = 11
        '
        'BButtonEditSablonaVychUvodTlakove
        '
        Me.BButtonEditSablonaVychUvodTlakove.Location = New System.Drawing.Point(106, 254)
        Me.BButtonEditSablonaVychUvodTlakove.Name = "BButtonEditSablonaVychUvodTlakove"
        Me.BButtonEditSablonaVychUvodTlakove.NoUpAndDown = True
        Me.BButtonEditSablonaVychUvodTlakove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaVychUvodTlakove.Size = New System.Drawing.Size(406, 20)
        Me.BButtonEditSablonaVychUvodTlakove.StyleController = Me.BLayoutControl1
        Me.BButtonEditSablonaVychUvodTlakove.TabIndex = 10
        '
        'BButtonEditSablonaVychZaverPlynove
        '
        Me.BButtonEditSablonaVychZaverPlynove.Location = New System.Drawing.Point(106, 200)
        Me.BButtonEditSablonaVychZaverPlynove.Name = "BButtonEditSablonaVychZaverPlynove"
        Me.BButtonEditSablonaVychZaverPlynove.NoUpAndDown = True
        Me.BButtonEditSablonaVychZaverPlynove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaVychZaverPlynove.Size = New System.Drawing.Size(406, 20)
        Me.BButtonEditSablonaVychZaverPlynove.StyleController = Me.BLayoutControl1
        Me.BButtonEditSablonaVychZaverPlynove.TabIndex = 9
        '
        'BButtonEditSablonaVychPlynoveHromadnaRS
        '
        Me.BButtonEditSablonaVychPlynoveHromadnaRS.Location = New System.Drawing.Point(106, 170)
        Me.BButtonEditSablonaVychPlynoveHromadnaRS.Name = "BButtonEditSablonaVychPlynoveHromadnaRS"
        Me.BButtonEditSablonaVychPlynoveHromadnaRS.NoUpAndDown = True
        Me.BButtonEditSablonaVychPlynoveHromadnaRS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaVychPlynoveHromadnaRS.Size = New System.Drawing.Size(406, 20)
        Me.BButtonEditSablonaVychPlynoveHromadnaRS.StyleController = Me.BLayoutControl1
        Me.BButtonEditSablonaVychPlynoveHromadnaRS.TabIndex = 8
        '
        'BButtonEditSablonaVychUvodPlynove
        '
        Me.BButtonEditSablonaVychUvodPlynove.Location = New System.Drawing.Point(106, 140)
        Me.BButtonEditSablonaVychUvodPlynove.Name = "BButtonEditSablonaVychUvodPlynove"
        Me.BButtonEditSablonaVychUvodPlynove.NoUpAndDown = True
        Me.BButtonEditSablonaVychUvodPlynove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaVychUvodPlynove.Size = New System.Drawing.Size(406, 20)
        Me.BButtonEditSablonaVychUvodPlynove.StyleController = Me.BLayoutControl1
        Me.BButtonEditSablonaVychUvodPlynove.TabIndex = 7
        '
        'BButtonEditSablonaVychZaverElektricke
        '
        Me.BButtonEditSablonaVychZaverElektricke.Location = New System.Drawing.Point(106, 86)
        Me.BButtonEditSablonaVychZaverElektricke.Name = "BButtonEditSablonaVychZaverElektricke"
        Me.BButtonEditSablonaVychZaverElektricke.NoUpAndDown = True
        Me.BButtonEditSablonaVychZaverElektricke.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaVychZaverElektricke.Size = New System.Drawing.Size(406, 20)
        Me.BButtonEditSablonaVychZaverElektricke.StyleController = Me.BLayoutControl1
        Me.BButtonEditSablonaVychZaverElektricke.TabIndex = 6
        '
        'BButtonEditSablonaVychElektrickeHromadnaRS
        '
        Me.BButtonEditSablonaVychElektrickeHromadnaRS.Location = New System.Drawing.Point(106, 56)
        Me.BButtonEditSablonaVychElektrickeHromadnaRS.Name = "BButtonEditSablonaVychElektrickeHromadnaRS"
        Me.BButtonEditSablonaVychElektrickeHromadnaRS.NoUpAndDown = True
        Me.BButtonEditSablonaVychElektrickeHromadnaRS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaVychElektrickeHromadnaRS.Size = New System.Drawing.Size(406, 20)
        Me.BButtonEditSablonaVychElektrickeHromadnaRS.StyleController = Me.BLayoutControl1
        Me.BButtonEditSablonaVychElektrickeHromadnaRS.TabIndex = 5
        '
        'BButtonEditSablonaVychUvodElektricke
        '
        Me.BButtonEditSablonaVychUvodElektricke.Location = New System.Drawing.Point(106, 26)
        Me.BButtonEditSablonaVychUvodElektricke.Name = "BButtonEditSablonaVychUvodElektricke"
        Me.BButtonEditSablonaVychUvodElektricke.NoUpAndDown = True
        Me.BButtonEditSablonaVychUvodElektricke.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSablonaVychUvodElektricke.Size = New System.Drawing.Size(406, 20)
        Me.BButtonEditSablonaVychUvodElektricke.StyleController = Me.BLayoutControl1
        Me.BButtonEditSablonaVychUvodElektricke.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 550)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(520, 114)
        Me.LayoutControlGroup2.Text = resources.GetString("LayoutControlGroup2.Text")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BButtonEditSablonaVychUvodElektricke
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BButtonEditSablonaVychElektrickeHromadnaRS
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem2.Text = resources.GetString("LayoutControlItem2.Text")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BButtonEditSablonaVychZaverElektricke
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem3.Text = resources.GetString("LayoutControlItem3.Text")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(520, 114)
        Me.LayoutControlGroup3.Text = resources.GetString("LayoutControlGroup3.Text")
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BButtonEditSablonaVychUvodPlynove
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BButtonEditSablonaVychPlynoveHromadnaRS
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem5.Text = resources.GetString("LayoutControlItem5.Text")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BButtonEditSablonaVychZaverPlynove
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem6.Text = resources.GetString("LayoutControlItem6.Text")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(520, 114)
        Me.LayoutControlGroup4.Text = resources.GetString("LayoutControlGroup4.Text")
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BButtonEditSablonaVychUvodTlakove
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem7.Text = resources.GetString("LayoutControlItem7.Text")
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BButtonEditSablonaVychTlakoveHromadnaRS
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem8.Text = resources.GetString("LayoutControlItem8.Text")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BButtonEditSablonaVychZaverTlakove
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem9.Text = resources.GetString("LayoutControlItem9.Text")
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 342)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(520, 208)
        Me.LayoutControlGroup5.Text = resources.GetString("LayoutControlGroup5.Text")
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BButtonEditSablonaVychUvodZdvihacie
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem10.Text = resources.GetString("LayoutControlItem10.Text")
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BButtonEditSablonaVychZdvihacieHromadnaRS
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem11.Text = resources.GetString("LayoutControlItem11.Text")
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BButtonEditSablonaVychZaverZdvihacie
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(514, 124)
        Me.LayoutControlItem12.Text = resources.GetString("LayoutControlItem12.Text")
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(93, 13)
        '
        'parVtzSablonyVychodiskovaRS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parVtzSablonyVychodiskovaRS"
        Me.Size = New System.Drawing.Size(520, 550)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BButtonEditSablonaVychZaverZdvihacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaVychZdvihacieHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaVychUvodZdvihacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaVychZaverTlakove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaVychTlakoveHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaVychUvodTlakove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaVychZaverPlynove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaVychPlynoveHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaVychUvodPlynove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaVychZaverElektricke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaVychElektrickeHromadnaRS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablonaVychUvodElektricke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BButtonEditSablonaVychUvodElektricke As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditSablonaVychElektrickeHromadnaRS As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditSablonaVychZaverElektricke As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditSablonaVychZaverZdvihacie As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaVychZdvihacieHromadnaRS As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaVychUvodZdvihacie As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaVychZaverTlakove As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaVychTlakoveHromadnaRS As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaVychUvodTlakove As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaVychZaverPlynove As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaVychPlynoveHromadnaRS As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BButtonEditSablonaVychUvodPlynove As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
End Class

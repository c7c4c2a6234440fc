Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoKartaObcanaEUvznik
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEdit12 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit11 = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEdit2 = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEdit1 = New ObneDor.Fw.Win.bDateEdit()
        Me.NajvyssieVzdelanie = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckEdit1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEdit10 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit9 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit8 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit7 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit6 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit5 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.OrientacneSK = New ObneDor.Fw.Win.bTextEdit()
        Me.SupisneSK = New ObneDor.Fw.Win.bTextEdit()
        Me.UlicaSK = New ObneDor.Fw.Win.bTextEdit()
        Me.CisloCestovnehoPasu = New ObneDor.Fw.Win.bTextEdit()
        Me.CisloPobytovehoPreukazu = New ObneDor.Fw.Win.bTextEdit()
        Me.CisloIdentifikacnejKarty = New ObneDor.Fw.Win.bTextEdit()
        Me.StatnaPrislusnost = New ObneDor.Fw.Win.bTextEdit()
        Me.Pohlavie = New ObneDor.Fw.Win.bRadioGroup()
        Me.DatumNarodenia = New ObneDor.Fw.Win.bDateEdit()
        Me.RodneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.Priezvisko = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NajvyssieVzdelanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrientacneSK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupisneSK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UlicaSK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CisloCestovnehoPasu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CisloPobytovehoPreukazu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CisloIdentifikacnejKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatnaPrislusnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pohlavie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RodneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Priezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit12)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit11)
        Me.BLayoutControl1.Controls.Add(Me.BDateEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BDateEdit1)
        Me.BLayoutControl1.Controls.Add(Me.NajvyssieVzdelanie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit10)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit9)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit8)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit7)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit6)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit5)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit2)
        Me.BLayoutControl1.Controls.Add(Me.OrientacneSK)
        Me.BLayoutControl1.Controls.Add(Me.SupisneSK)
        Me.BLayoutControl1.Controls.Add(Me.UlicaSK)
        Me.BLayoutControl1.Controls.Add(Me.CisloCestovnehoPasu)
        Me.BLayoutControl1.Controls.Add(Me.CisloPobytovehoPreukazu)
        Me.BLayoutControl1.Controls.Add(Me.CisloIdentifikacnejKarty)
        Me.BLayoutControl1.Controls.Add(Me.StatnaPrislusnost)
        Me.BLayoutControl1.Controls.Add(Me.Pohlavie)
        Me.BLayoutControl1.Controls.Add(Me.DatumNarodenia)
        Me.BLayoutControl1.Controls.Add(Me.RodneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.Priezvisko)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(974, 122, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(763, 416)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEdit12
        '
        Me.BTextEdit12.EnterIndex = 0
        Me.BTextEdit12.EnterStop = False
        Me.BTextEdit12.HodnotaAutomatickyPamatat = False
        Me.BTextEdit12.Location = New System.Drawing.Point(131, 355)
        Me.BTextEdit12.Name = "BTextEdit12"
        Me.BTextEdit12.NoUpAndDown = True
        Me.BTextEdit12.ReadOnlyKeepNormalColors = True
        Me.BTextEdit12.Size = New System.Drawing.Size(598, 20)
        Me.BTextEdit12.StyleController = Me.BLayoutControl1
        Me.BTextEdit12.TabIndex = 31
        '
        'BTextEdit11
        '
        Me.BTextEdit11.EnterIndex = 0
        Me.BTextEdit11.EnterStop = False
        Me.BTextEdit11.HodnotaAutomatickyPamatat = False
        Me.BTextEdit11.Location = New System.Drawing.Point(131, 331)
        Me.BTextEdit11.Name = "BTextEdit11"
        Me.BTextEdit11.NoUpAndDown = True
        Me.BTextEdit11.ReadOnlyKeepNormalColors = True
        Me.BTextEdit11.Size = New System.Drawing.Size(598, 20)
        Me.BTextEdit11.StyleController = Me.BLayoutControl1
        Me.BTextEdit11.TabIndex = 30
        '
        'BDateEdit2
        '
        Me.BDateEdit2.EditValue = Nothing
        Me.BDateEdit2.EnterIndex = 0
        Me.BDateEdit2.EnterStop = False
        Me.BDateEdit2.HodnotaAutomatickyPamatat = False
        Me.BDateEdit2.Location = New System.Drawing.Point(602, 307)
        Me.BDateEdit2.Name = "BDateEdit2"
        Me.BDateEdit2.NoUpAndDown = True
        Me.BDateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit2.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEdit2.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEdit2.Size = New System.Drawing.Size(127, 20)
        Me.BDateEdit2.StyleController = Me.BLayoutControl1
        Me.BDateEdit2.TabIndex = 29
        '
        'BDateEdit1
        '
        Me.BDateEdit1.EditValue = Nothing
        Me.BDateEdit1.EnterIndex = 0
        Me.BDateEdit1.EnterStop = False
        Me.BDateEdit1.HodnotaAutomatickyPamatat = False
        Me.BDateEdit1.Location = New System.Drawing.Point(602, 283)
        Me.BDateEdit1.Name = "BDateEdit1"
        Me.BDateEdit1.NoUpAndDown = True
        Me.BDateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit1.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEdit1.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEdit1.Size = New System.Drawing.Size(127, 20)
        Me.BDateEdit1.StyleController = Me.BLayoutControl1
        Me.BDateEdit1.TabIndex = 28
        '
        'NajvyssieVzdelanie
        '
        Me.NajvyssieVzdelanie.HodnotaAutomatickyPamatat = False
        Me.NajvyssieVzdelanie.Location = New System.Drawing.Point(19, 173)
        Me.NajvyssieVzdelanie.Name = "NajvyssieVzdelanie"
        Me.NajvyssieVzdelanie.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.NajvyssieVzdelanie.Properties.Appearance.Options.UseBackColor = True
        Me.NajvyssieVzdelanie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NajvyssieVzdelanie.Properties.Columns = 4
        Me.NajvyssieVzdelanie.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("A"c, "Neukončené základné", True, Nothing, "Zakladne"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Základné "), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Nižšie stredné odborné"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Stredné odborné"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Úplné stredné odborné"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Úplné stredné všeobecné"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Vyššie odborné"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Vysokoškolské 1. stupňa"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Vysokoškolské 2. stupňa"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Vysokoškolské 3. stupňa")})
        Me.NajvyssieVzdelanie.Size = New System.Drawing.Size(715, 80)
        Me.NajvyssieVzdelanie.StyleController = Me.BLayoutControl1
        Me.NajvyssieVzdelanie.TabIndex = 27
        '
        'BCheckEdit1
        '
        Me.BCheckEdit1.EnterIndex = 0
        Me.BCheckEdit1.EnterStop = False
        Me.BCheckEdit1.HodnotaAutomatickyPamatat = False
        Me.BCheckEdit1.Location = New System.Drawing.Point(12, 384)
        Me.BCheckEdit1.Name = "BCheckEdit1"
        Me.BCheckEdit1.Properties.Caption = "BCheckEdit1"
        Me.BCheckEdit1.Size = New System.Drawing.Size(359, 20)
        Me.BCheckEdit1.StyleController = Me.BLayoutControl1
        Me.BCheckEdit1.TabIndex = 26
        '
        'BTextEdit10
        '
        Me.BTextEdit10.EnterIndex = 0
        Me.BTextEdit10.EnterStop = False
        Me.BTextEdit10.HodnotaAutomatickyPamatat = False
        Me.BTextEdit10.Location = New System.Drawing.Point(519, 129)
        Me.BTextEdit10.Name = "BTextEdit10"
        Me.BTextEdit10.NoUpAndDown = True
        Me.BTextEdit10.ReadOnlyKeepNormalColors = True
        Me.BTextEdit10.Size = New System.Drawing.Size(210, 20)
        Me.BTextEdit10.StyleController = Me.BLayoutControl1
        Me.BTextEdit10.TabIndex = 25
        '
        'BTextEdit9
        '
        Me.BTextEdit9.EnterIndex = 0
        Me.BTextEdit9.EnterStop = False
        Me.BTextEdit9.HodnotaAutomatickyPamatat = False
        Me.BTextEdit9.Location = New System.Drawing.Point(308, 129)
        Me.BTextEdit9.Name = "BTextEdit9"
        Me.BTextEdit9.NoUpAndDown = True
        Me.BTextEdit9.ReadOnlyKeepNormalColors = True
        Me.BTextEdit9.Size = New System.Drawing.Size(207, 20)
        Me.BTextEdit9.StyleController = Me.BLayoutControl1
        Me.BTextEdit9.TabIndex = 24
        '
        'BTextEdit8
        '
        Me.BTextEdit8.EnterIndex = 0
        Me.BTextEdit8.EnterStop = False
        Me.BTextEdit8.HodnotaAutomatickyPamatat = False
        Me.BTextEdit8.Location = New System.Drawing.Point(17, 129)
        Me.BTextEdit8.Name = "BTextEdit8"
        Me.BTextEdit8.NoUpAndDown = True
        Me.BTextEdit8.ReadOnlyKeepNormalColors = True
        Me.BTextEdit8.Size = New System.Drawing.Size(287, 20)
        Me.BTextEdit8.StyleController = Me.BLayoutControl1
        Me.BTextEdit8.TabIndex = 23
        '
        'BTextEdit7
        '
        Me.BTextEdit7.EnterIndex = 0
        Me.BTextEdit7.EnterStop = False
        Me.BTextEdit7.HodnotaAutomatickyPamatat = False
        Me.BTextEdit7.Location = New System.Drawing.Point(585, 87)
        Me.BTextEdit7.Name = "BTextEdit7"
        Me.BTextEdit7.NoUpAndDown = True
        Me.BTextEdit7.ReadOnlyKeepNormalColors = True
        Me.BTextEdit7.Size = New System.Drawing.Size(144, 20)
        Me.BTextEdit7.StyleController = Me.BLayoutControl1
        Me.BTextEdit7.TabIndex = 22
        '
        'BTextEdit6
        '
        Me.BTextEdit6.EnterIndex = 0
        Me.BTextEdit6.EnterStop = False
        Me.BTextEdit6.HodnotaAutomatickyPamatat = False
        Me.BTextEdit6.Location = New System.Drawing.Point(468, 89)
        Me.BTextEdit6.Name = "BTextEdit6"
        Me.BTextEdit6.NoUpAndDown = True
        Me.BTextEdit6.ReadOnlyKeepNormalColors = True
        Me.BTextEdit6.Size = New System.Drawing.Size(113, 20)
        Me.BTextEdit6.StyleController = Me.BLayoutControl1
        Me.BTextEdit6.TabIndex = 21
        '
        'BTextEdit5
        '
        Me.BTextEdit5.EnterIndex = 0
        Me.BTextEdit5.EnterStop = False
        Me.BTextEdit5.HodnotaAutomatickyPamatat = False
        Me.BTextEdit5.Location = New System.Drawing.Point(17, 89)
        Me.BTextEdit5.Name = "BTextEdit5"
        Me.BTextEdit5.NoUpAndDown = True
        Me.BTextEdit5.ReadOnlyKeepNormalColors = True
        Me.BTextEdit5.Size = New System.Drawing.Size(447, 20)
        Me.BTextEdit5.StyleController = Me.BLayoutControl1
        Me.BTextEdit5.TabIndex = 20
        '
        'BTextEdit4
        '
        Me.BTextEdit4.EnterIndex = 0
        Me.BTextEdit4.EnterStop = False
        Me.BTextEdit4.HodnotaAutomatickyPamatat = False
        Me.BTextEdit4.Location = New System.Drawing.Point(551, 16)
        Me.BTextEdit4.Name = "BTextEdit4"
        Me.BTextEdit4.NoUpAndDown = True
        Me.BTextEdit4.ReadOnlyKeepNormalColors = True
        Me.BTextEdit4.Size = New System.Drawing.Size(178, 20)
        Me.BTextEdit4.StyleController = Me.BLayoutControl1
        Me.BTextEdit4.TabIndex = 19
        '
        'BTextEdit3
        '
        Me.BTextEdit3.EnterIndex = 0
        Me.BTextEdit3.EnterStop = False
        Me.BTextEdit3.HodnotaAutomatickyPamatat = False
        Me.BTextEdit3.Location = New System.Drawing.Point(181, 16)
        Me.BTextEdit3.Name = "BTextEdit3"
        Me.BTextEdit3.NoUpAndDown = True
        Me.BTextEdit3.ReadOnlyKeepNormalColors = True
        Me.BTextEdit3.Size = New System.Drawing.Size(366, 20)
        Me.BTextEdit3.StyleController = Me.BLayoutControl1
        Me.BTextEdit3.TabIndex = 18
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterIndex = 0
        Me.BTextEdit2.EnterStop = False
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        Me.BTextEdit2.Location = New System.Drawing.Point(17, 16)
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.ReadOnlyKeepNormalColors = True
        Me.BTextEdit2.Size = New System.Drawing.Size(160, 20)
        Me.BTextEdit2.StyleController = Me.BLayoutControl1
        Me.BTextEdit2.TabIndex = 17
        '
        'OrientacneSK
        '
        Me.OrientacneSK.EnterIndex = 0
        Me.OrientacneSK.EnterStop = False
        Me.OrientacneSK.HodnotaAutomatickyPamatat = False
        Me.OrientacneSK.Location = New System.Drawing.Point(555, -24)
        Me.OrientacneSK.Name = "OrientacneSK"
        Me.OrientacneSK.NoUpAndDown = True
        Me.OrientacneSK.ReadOnlyKeepNormalColors = True
        Me.OrientacneSK.Size = New System.Drawing.Size(174, 20)
        Me.OrientacneSK.StyleController = Me.BLayoutControl1
        Me.OrientacneSK.TabIndex = 16
        '
        'SupisneSK
        '
        Me.SupisneSK.EnterIndex = 0
        Me.SupisneSK.EnterStop = False
        Me.SupisneSK.HodnotaAutomatickyPamatat = False
        Me.SupisneSK.Location = New System.Drawing.Point(379, -24)
        Me.SupisneSK.Name = "SupisneSK"
        Me.SupisneSK.NoUpAndDown = True
        Me.SupisneSK.ReadOnlyKeepNormalColors = True
        Me.SupisneSK.Size = New System.Drawing.Size(172, 20)
        Me.SupisneSK.StyleController = Me.BLayoutControl1
        Me.SupisneSK.TabIndex = 15
        '
        'UlicaSK
        '
        Me.UlicaSK.EnterIndex = 0
        Me.UlicaSK.EnterStop = False
        Me.UlicaSK.HodnotaAutomatickyPamatat = False
        Me.UlicaSK.Location = New System.Drawing.Point(17, -24)
        Me.UlicaSK.Name = "UlicaSK"
        Me.UlicaSK.NoUpAndDown = True
        Me.UlicaSK.ReadOnlyKeepNormalColors = True
        Me.UlicaSK.Size = New System.Drawing.Size(358, 20)
        Me.UlicaSK.StyleController = Me.BLayoutControl1
        Me.UlicaSK.TabIndex = 14
        '
        'CisloCestovnehoPasu
        '
        Me.CisloCestovnehoPasu.EnterIndex = 0
        Me.CisloCestovnehoPasu.EnterStop = False
        Me.CisloCestovnehoPasu.HodnotaAutomatickyPamatat = False
        Me.CisloCestovnehoPasu.Location = New System.Drawing.Point(481, -95)
        Me.CisloCestovnehoPasu.Name = "CisloCestovnehoPasu"
        Me.CisloCestovnehoPasu.NoUpAndDown = True
        Me.CisloCestovnehoPasu.ReadOnlyKeepNormalColors = True
        Me.CisloCestovnehoPasu.Size = New System.Drawing.Size(248, 20)
        Me.CisloCestovnehoPasu.StyleController = Me.BLayoutControl1
        Me.CisloCestovnehoPasu.TabIndex = 13
        '
        'CisloPobytovehoPreukazu
        '
        Me.CisloPobytovehoPreukazu.EnterIndex = 0
        Me.CisloPobytovehoPreukazu.EnterStop = False
        Me.CisloPobytovehoPreukazu.HodnotaAutomatickyPamatat = False
        Me.CisloPobytovehoPreukazu.Location = New System.Drawing.Point(220, -95)
        Me.CisloPobytovehoPreukazu.Name = "CisloPobytovehoPreukazu"
        Me.CisloPobytovehoPreukazu.NoUpAndDown = True
        Me.CisloPobytovehoPreukazu.ReadOnlyKeepNormalColors = True
        Me.CisloPobytovehoPreukazu.Size = New System.Drawing.Size(257, 20)
        Me.CisloPobytovehoPreukazu.StyleController = Me.BLayoutControl1
        Me.CisloPobytovehoPreukazu.TabIndex = 12
        '
        'CisloIdentifikacnejKarty
        '
        Me.CisloIdentifikacnejKarty.EnterIndex = 0
        Me.CisloIdentifikacnejKarty.EnterStop = False
        Me.CisloIdentifikacnejKarty.HodnotaAutomatickyPamatat = False
        Me.CisloIdentifikacnejKarty.Location = New System.Drawing.Point(17, -95)
        Me.CisloIdentifikacnejKarty.Name = "CisloIdentifikacnejKarty"
        Me.CisloIdentifikacnejKarty.NoUpAndDown = True
        Me.CisloIdentifikacnejKarty.ReadOnlyKeepNormalColors = True
        Me.CisloIdentifikacnejKarty.Size = New System.Drawing.Size(199, 20)
        Me.CisloIdentifikacnejKarty.StyleController = Me.BLayoutControl1
        Me.CisloIdentifikacnejKarty.TabIndex = 11
        '
        'StatnaPrislusnost
        '
        Me.StatnaPrislusnost.EnterIndex = 0
        Me.StatnaPrislusnost.EnterStop = False
        Me.StatnaPrislusnost.HodnotaAutomatickyPamatat = False
        Me.StatnaPrislusnost.Location = New System.Drawing.Point(17, -135)
        Me.StatnaPrislusnost.Name = "StatnaPrislusnost"
        Me.StatnaPrislusnost.NoUpAndDown = True
        Me.StatnaPrislusnost.ReadOnlyKeepNormalColors = True
        Me.StatnaPrislusnost.Size = New System.Drawing.Size(712, 20)
        Me.StatnaPrislusnost.StyleController = Me.BLayoutControl1
        Me.StatnaPrislusnost.TabIndex = 10
        '
        'Pohlavie
        '
        Me.Pohlavie.HodnotaAutomatickyPamatat = False
        Me.Pohlavie.Location = New System.Drawing.Point(497, -181)
        Me.Pohlavie.MaximumSize = New System.Drawing.Size(0, 20)
        Me.Pohlavie.Name = "Pohlavie"
        Me.Pohlavie.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Pohlavie.Properties.Appearance.Options.UseBackColor = True
        Me.Pohlavie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Pohlavie.Properties.Columns = 2
        Me.Pohlavie.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.Pohlavie.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "Muž", True, Nothing, "Muz"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2, Short), "Žena", True, Nothing, "Zena")})
        Me.Pohlavie.Size = New System.Drawing.Size(229, 20)
        Me.Pohlavie.StyleController = Me.BLayoutControl1
        Me.Pohlavie.TabIndex = 9
        '
        'DatumNarodenia
        '
        Me.DatumNarodenia.EditValue = Nothing
        Me.DatumNarodenia.EnterIndex = 0
        Me.DatumNarodenia.EnterStop = False
        Me.DatumNarodenia.HodnotaAutomatickyPamatat = False
        Me.DatumNarodenia.Location = New System.Drawing.Point(17, -177)
        Me.DatumNarodenia.Name = "DatumNarodenia"
        Me.DatumNarodenia.NoUpAndDown = True
        Me.DatumNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DatumNarodenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DatumNarodenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.DatumNarodenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.DatumNarodenia.Size = New System.Drawing.Size(235, 20)
        Me.DatumNarodenia.StyleController = Me.BLayoutControl1
        Me.DatumNarodenia.TabIndex = 8
        '
        'RodneCislo
        '
        Me.RodneCislo.EnterIndex = 0
        Me.RodneCislo.EnterStop = False
        Me.RodneCislo.HodnotaAutomatickyPamatat = False
        Me.RodneCislo.Location = New System.Drawing.Point(256, -177)
        Me.RodneCislo.Name = "RodneCislo"
        Me.RodneCislo.NoUpAndDown = True
        Me.RodneCislo.ReadOnlyKeepNormalColors = True
        Me.RodneCislo.Size = New System.Drawing.Size(234, 20)
        Me.RodneCislo.StyleController = Me.BLayoutControl1
        Me.RodneCislo.TabIndex = 7
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        Me.BTextEdit1.Location = New System.Drawing.Point(362, -217)
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.Size = New System.Drawing.Size(364, 20)
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        Me.BTextEdit1.TabIndex = 5
        '
        'Priezvisko
        '
        Me.Priezvisko.EnterIndex = 0
        Me.Priezvisko.EnterStop = False
        Me.Priezvisko.HodnotaAutomatickyPamatat = False
        Me.Priezvisko.Location = New System.Drawing.Point(20, -217)
        Me.Priezvisko.Name = "Priezvisko"
        Me.Priezvisko.NoUpAndDown = True
        Me.Priezvisko.ReadOnlyKeepNormalColors = True
        Me.Priezvisko.Size = New System.Drawing.Size(332, 20)
        Me.Priezvisko.StyleController = Me.BLayoutControl1
        Me.Priezvisko.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlGroup1, Me.BLayoutControlGroup2, Me.BLayoutControlGroup3, Me.BLayoutControlItem22, Me.BLayoutControlItem23, Me.BLayoutControlGroup4})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(746, 686)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(363, 642)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(363, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.BLayoutControlItem21, Me.BLayoutControlItem18, Me.BLayoutControlItem17, Me.BLayoutControlItem16})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 303)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(726, 113)
        Me.BLayoutControlGroup1.Text = "Adresa trvalého pobytu v zahraničí"
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BTextEdit8
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(0, 42)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(291, 40)
        Me.BLayoutControlItem19.Text = "Mesto:"
        Me.BLayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(108, 13)
        Me.BLayoutControlItem19.TextToControlDistance = 3
        '
        'BLayoutControlItem20
        '
        Me.BLayoutControlItem20.Control = Me.BTextEdit9
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(291, 42)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(211, 40)
        Me.BLayoutControlItem20.Text = "Štát:"
        Me.BLayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem20.TextSize = New System.Drawing.Size(108, 13)
        Me.BLayoutControlItem20.TextToControlDistance = 3
        '
        'BLayoutControlItem21
        '
        Me.BLayoutControlItem21.Control = Me.BTextEdit10
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(502, 42)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(214, 40)
        Me.BLayoutControlItem21.Text = "Región:"
        Me.BLayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem21.TextSize = New System.Drawing.Size(108, 13)
        Me.BLayoutControlItem21.TextToControlDistance = 3
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BTextEdit7
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(568, 0)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(148, 42)
        Me.BLayoutControlItem18.Text = "ZIP kód:"
        Me.BLayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(40, 13)
        Me.BLayoutControlItem18.TextToControlDistance = 3
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BTextEdit6
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(451, 0)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(117, 42)
        Me.BLayoutControlItem17.Text = "Orientačné číslo:"
        Me.BLayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(80, 13)
        Me.BLayoutControlItem17.TextToControlDistance = 5
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BTextEdit5
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(451, 42)
        Me.BLayoutControlItem16.Text = "Ulica:"
        Me.BLayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(26, 13)
        Me.BLayoutControlItem16.TextToControlDistance = 5
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem15, Me.BLayoutControlItem14, Me.BLayoutControlItem13})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 192)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(726, 111)
        Me.BLayoutControlGroup2.Text = "Adresa pobytu v SR"
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.UlicaSK
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(362, 40)
        Me.BLayoutControlItem10.Text = "Ulica:"
        Me.BLayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(102, 13)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.SupisneSK
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(362, 0)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(176, 40)
        Me.BLayoutControlItem11.Text = "Súpisné číslo:"
        Me.BLayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(102, 13)
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.OrientacneSK
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(538, 0)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(178, 40)
        Me.BLayoutControlItem12.Text = "Orientačné číslo:"
        Me.BLayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(102, 13)
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BTextEdit4
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(534, 40)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(182, 40)
        Me.BLayoutControlItem15.Text = "Okres:"
        Me.BLayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(102, 13)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BTextEdit3
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(164, 40)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(370, 40)
        Me.BLayoutControlItem14.Text = "Obec:"
        Me.BLayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(102, 13)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BTextEdit2
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 40)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(164, 40)
        Me.BLayoutControlItem13.Text = "PSČ:"
        Me.BLayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(102, 13)
        '
        'BLayoutControlGroup3
        '
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem9, Me.BLayoutControlItem8, Me.BLayoutControlItem7, Me.BLayoutControlItem3})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(726, 192)
        Me.BLayoutControlGroup3.Text = "Identifikačné údaje občana EÚ"
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.Priezvisko
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(342, 39)
        Me.BLayoutControlItem1.Text = "Priezvisko:"
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(50, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 2
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEdit1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(342, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(374, 39)
        Me.BLayoutControlItem2.Text = "Meno:"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(50, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 2
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.RodneCislo
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(239, 39)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(238, 42)
        Me.BLayoutControlItem4.Text = "Rodné číslo:"
        Me.BLayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(102, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.BestFitWeight = 80
        Me.BLayoutControlItem5.Control = Me.Pohlavie
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(477, 39)
        Me.BLayoutControlItem5.MaxSize = New System.Drawing.Size(0, 54)
        Me.BLayoutControlItem5.MinSize = New System.Drawing.Size(60, 42)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(239, 42)
        Me.BLayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem5.Text = "Pohlavie:"
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(50, 10)
        Me.BLayoutControlItem5.TextToControlDistance = 2
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.StatnaPrislusnost
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 81)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(716, 40)
        Me.BLayoutControlItem6.Text = "Štátna príslušnosť:"
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(50, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 3
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.CisloCestovnehoPasu
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(464, 121)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(252, 40)
        Me.BLayoutControlItem9.Text = "Číslo cestovného pasu:"
        Me.BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(50, 13)
        Me.BLayoutControlItem9.TextToControlDistance = 3
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.CisloPobytovehoPreukazu
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(203, 121)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(261, 40)
        Me.BLayoutControlItem8.Text = "Číslo pobytového preukazu občana EÚ:"
        Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(50, 13)
        Me.BLayoutControlItem8.TextToControlDistance = 3
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.CisloIdentifikacnejKarty
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 121)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(203, 40)
        Me.BLayoutControlItem7.Text = "Číslo identifikačnej karty:"
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(50, 13)
        Me.BLayoutControlItem7.TextToControlDistance = 3
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.DatumNarodenia
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 39)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(239, 42)
        Me.BLayoutControlItem3.Text = "Dátum narodenia:"
        Me.BLayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(102, 13)
        '
        'BLayoutControlItem22
        '
        Me.BLayoutControlItem22.Control = Me.BCheckEdit1
        Me.BLayoutControlItem22.Location = New System.Drawing.Point(0, 642)
        Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
        Me.BLayoutControlItem22.Size = New System.Drawing.Size(363, 24)
        Me.BLayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem22.TextVisible = False
        '
        'BLayoutControlItem23
        '
        Me.BLayoutControlItem23.Control = Me.NajvyssieVzdelanie
        Me.BLayoutControlItem23.Location = New System.Drawing.Point(0, 416)
        Me.BLayoutControlItem23.Name = "BLayoutControlItem23"
        Me.BLayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 2, 2, 2)
        Me.BLayoutControlItem23.Size = New System.Drawing.Size(726, 99)
        Me.BLayoutControlItem23.Text = "Najvyššie dosiahnuté vzdelanie"
        Me.BLayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem23.TextSize = New System.Drawing.Size(50, 13)
        Me.BLayoutControlItem23.TextToControlDistance = 2
        '
        'BLayoutControlGroup4
        '
        Me.BLayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem24, Me.BLayoutControlItem25, Me.BLayoutControlItem26, Me.BLayoutControlItem27})
        Me.BLayoutControlGroup4.Location = New System.Drawing.Point(0, 515)
        Me.BLayoutControlGroup4.Name = "BLayoutControlGroup4"
        Me.BLayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlGroup4.Size = New System.Drawing.Size(726, 127)
        Me.BLayoutControlGroup4.Text = "Informácie o zamestnaní / vyslaní na výkon práce na území SR"
        '
        'BLayoutControlItem24
        '
        Me.BLayoutControlItem24.Control = Me.BDateEdit1
        Me.BLayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem24.Name = "BLayoutControlItem24"
        Me.BLayoutControlItem24.Size = New System.Drawing.Size(716, 24)
        Me.BLayoutControlItem24.Text = "Deň nástupu do zamestnania / Deň začatia vyslania na výkon práce na území SR1):"
        Me.BLayoutControlItem24.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem24.TextSize = New System.Drawing.Size(580, 20)
        Me.BLayoutControlItem24.TextToControlDistance = 5
        '
        'BLayoutControlItem25
        '
        Me.BLayoutControlItem25.Control = Me.BDateEdit2
        Me.BLayoutControlItem25.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem25.Name = "BLayoutControlItem25"
        Me.BLayoutControlItem25.Size = New System.Drawing.Size(716, 24)
        Me.BLayoutControlItem25.Text = "Predpokladaný deň skončenia zamestnania / Predpokladaný deň skončenia vyslania na" &
    " výkon práce na území SR1):"
        Me.BLayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem25.TextSize = New System.Drawing.Size(580, 20)
        Me.BLayoutControlItem25.TextToControlDistance = 5
        '
        'BLayoutControlItem26
        '
        Me.BLayoutControlItem26.Control = Me.BTextEdit11
        Me.BLayoutControlItem26.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem26.Name = "BLayoutControlItem26"
        Me.BLayoutControlItem26.Size = New System.Drawing.Size(716, 24)
        Me.BLayoutControlItem26.Text = "Profesia SK ISCO-08:"
        Me.BLayoutControlItem26.TextSize = New System.Drawing.Size(102, 13)
        '
        'BLayoutControlItem27
        '
        Me.BLayoutControlItem27.Control = Me.BTextEdit12
        Me.BLayoutControlItem27.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem27.Name = "BLayoutControlItem27"
        Me.BLayoutControlItem27.Size = New System.Drawing.Size(716, 24)
        Me.BLayoutControlItem27.Text = "Profesia text"
        Me.BLayoutControlItem27.TextSize = New System.Drawing.Size(102, 13)
        '
        'InfoKartaObcanaEUvznik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(763, 416)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "InfoKartaObcanaEUvznik"
        Me.Text = "Informačná karta"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NajvyssieVzdelanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrientacneSK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupisneSK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UlicaSK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CisloCestovnehoPasu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CisloPobytovehoPreukazu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CisloIdentifikacnejKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatnaPrislusnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pohlavie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RodneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Priezvisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents CisloCestovnehoPasu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents CisloPobytovehoPreukazu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents CisloIdentifikacnejKarty As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents StatnaPrislusnost As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents Pohlavie As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents DatumNarodenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents RodneCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents Priezvisko As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit12 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit11 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEdit2 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEdit1 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents NajvyssieVzdelanie As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BCheckEdit1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BTextEdit10 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit9 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit8 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit7 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit6 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit5 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit4 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit3 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents OrientacneSK As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents SupisneSK As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents UlicaSK As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

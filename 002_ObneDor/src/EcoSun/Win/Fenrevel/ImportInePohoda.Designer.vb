Namespace EcoSun.Win.Fenrevel
Partial Class ImportInePohoda
    Inherits ObneDor.Fw.Win.bXtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportInePohoda))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNehladatPodlaVS = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZaokruhlovat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelDragAndDrop = New ObneDor.Fw.Win.bLabel()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.BLookUpEditKarta = New ObneDor.Fw.Win.bSearchLookUpEdit()
        Me.BLookUpEditTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BButtonEditAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonImport = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditSubor = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpEditTypDokladu1 = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditTypDokladu11 = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckHSpodlaSPZ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZaokruhlovatCZK = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditTypDokladuPDP = New ObneDor.Fw.Win.bLookUpEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSubor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layDragAndDrop = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Zaokrúhľovať = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layNehladatPodlaVS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.ZaokrúhľovaťCZK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHS = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypPDP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditNehladatPodlaVS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZaokruhlovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckHSpodlaSPZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZaokruhlovatCZK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladuPDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDragAndDrop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zaokrúhľovať, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNehladatPodlaVS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZaokrúhľovaťCZK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypPDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNehladatPodlaVS)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditZaokruhlovat)
        Me.BLayoutControlMain.Controls.Add(Me.BLabelDragAndDrop)
        Me.BLayoutControlMain.Controls.Add(Me.RadioButton2)
        Me.BLayoutControlMain.Controls.Add(Me.RadioButton1)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKarta)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditAdresar)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonImport)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditSubor)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu1)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu11)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckHSpodlaSPZ)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditZaokruhlovatCZK)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladuPDP)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(803, 29, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(685, 292)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditNehladatPodlaVS
        '
        Me.BCheckEditNehladatPodlaVS.EnterIndex = 0
        Me.BCheckEditNehladatPodlaVS.EnterStop = False
        Me.BCheckEditNehladatPodlaVS.HodnotaAutomatickyPamatat = True
        Me.BCheckEditNehladatPodlaVS.Location = New System.Drawing.Point(12, 219)
        Me.BCheckEditNehladatPodlaVS.Name = "BCheckEditNehladatPodlaVS"
        Me.BCheckEditNehladatPodlaVS.Properties.Caption = "Pri hľadaní či už doklad existuje porovnávať Ecosunový stĺpec ""Číslo FA"" iba s X" &
    "ML číslom FA (inv:number) a nie aj s VS (inv:symVar) "
        Me.BCheckEditNehladatPodlaVS.Size = New System.Drawing.Size(661, 20)
        Me.BCheckEditNehladatPodlaVS.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNehladatPodlaVS.TabIndex = 55
        '
        'BCheckEditZaokruhlovat
        '
        Me.BCheckEditZaokruhlovat.EnterIndex = 0
        Me.BCheckEditZaokruhlovat.EnterStop = False
        Me.BCheckEditZaokruhlovat.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZaokruhlovat.Location = New System.Drawing.Point(231, 195)
        Me.BCheckEditZaokruhlovat.Name = "BCheckEditZaokruhlovat"
        Me.BCheckEditZaokruhlovat.Properties.Caption = "Zaokrúhľovať"
        Me.BCheckEditZaokruhlovat.Size = New System.Drawing.Size(183, 20)
        Me.BCheckEditZaokruhlovat.StyleController = Me.BLayoutControlMain
        Me.BCheckEditZaokruhlovat.TabIndex = 54
        '
        'BLabelDragAndDrop
        '
        Me.BLabelDragAndDrop.AllowDrop = True
        Me.BLabelDragAndDrop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BLabelDragAndDrop.Location = New System.Drawing.Point(479, 12)
        Me.BLabelDragAndDrop.Name = "BLabelDragAndDrop"
        Me.BLabelDragAndDrop.Size = New System.Drawing.Size(194, 44)
        Me.BLabelDragAndDrop.TabIndex = 53
        Me.BLabelDragAndDrop.Text = "Alebo sem potiahnite súbor(y)"
        Me.BLabelDragAndDrop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(629, 166)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(20, 25)
        Me.RadioButton2.TabIndex = 10
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Aura"
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.RadioButton2.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(653, 166)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(20, 25)
        Me.RadioButton1.TabIndex = 9
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Šped"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton1.Visible = False
        '
        'BLookUpEditKarta
        '
        Me.BLookUpEditKarta.CriteriaIgnorovat = False
        Me.BLookUpEditKarta.DajLenPrezeranie = False
        Me.BLookUpEditKarta.EditValueObject = Nothing
        Me.BLookUpEditKarta.EnterIndex = 0
        Me.BLookUpEditKarta.EnterMoveNextControl = True
        Me.BLookUpEditKarta.EnterStop = False
        Me.BLookUpEditKarta.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditKarta.Location = New System.Drawing.Point(43, 166)
        Me.BLookUpEditKarta.Name = "BLookUpEditKarta"
        Me.BLookUpEditKarta.NoUpAndDown = True
        Me.BLookUpEditKarta.OknoZVonka = False
        Me.BLookUpEditKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditKarta.Properties.NullText = "-"
        Me.BLookUpEditKarta.Size = New System.Drawing.Size(582, 20)
        Me.BLookUpEditKarta.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKarta.TabIndex = 8
        Me.BLookUpEditKarta.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladu.Location = New System.Drawing.Point(185, 60)
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu.Size = New System.Drawing.Size(488, 20)
        Me.BLookUpEditTypDokladu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu.TabIndex = 7
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BButtonEditAdresar
        '
        Me.BButtonEditAdresar.EnterIndex = 0
        Me.BButtonEditAdresar.EnterStop = False
        Me.BButtonEditAdresar.HodnotaAutomatickyPamatat = True
        Me.BButtonEditAdresar.Location = New System.Drawing.Point(185, 12)
        Me.BButtonEditAdresar.Name = "BButtonEditAdresar"
        Me.BButtonEditAdresar.NoUpAndDown = True
        Me.BButtonEditAdresar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditAdresar.Size = New System.Drawing.Size(290, 20)
        Me.BButtonEditAdresar.StyleController = Me.BLayoutControlMain
        Me.BButtonEditAdresar.TabIndex = 6
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(442, 258)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(231, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonImport
        '
        Me.BSimpleButtonImport.EnterIndex = 0
        Me.BSimpleButtonImport.EnterMoveNextControl = False
        Me.BSimpleButtonImport.EnterStop = False
        Me.BSimpleButtonImport.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonImport.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonImport.Location = New System.Drawing.Point(231, 258)
        Me.BSimpleButtonImport.Name = "BSimpleButtonImport"
        Me.BSimpleButtonImport.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImport.Size = New System.Drawing.Size(207, 22)
        Me.BSimpleButtonImport.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonImport.TabIndex = 4
        Me.BSimpleButtonImport.Text = "Spustiť import"
        '
        'BButtonEditSubor
        '
        Me.BButtonEditSubor.EnterIndex = 0
        Me.BButtonEditSubor.EnterStop = False
        Me.BButtonEditSubor.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSubor.Location = New System.Drawing.Point(185, 36)
        Me.BButtonEditSubor.Name = "BButtonEditSubor"
        Me.BButtonEditSubor.NoUpAndDown = True
        Me.BButtonEditSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSubor.Size = New System.Drawing.Size(290, 20)
        Me.BButtonEditSubor.StyleController = Me.BLayoutControlMain
        Me.BButtonEditSubor.TabIndex = 6
        '
        'BLookUpEditTypDokladu1
        '
        Me.BLookUpEditTypDokladu1.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu1.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu1.EnterIndex = 0
        Me.BLookUpEditTypDokladu1.EnterStop = False
        Me.BLookUpEditTypDokladu1.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladu1.Location = New System.Drawing.Point(185, 84)
        Me.BLookUpEditTypDokladu1.Name = "BLookUpEditTypDokladu1"
        Me.BLookUpEditTypDokladu1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu1.NoUpAndDown = True
        Me.BLookUpEditTypDokladu1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu1.Size = New System.Drawing.Size(488, 20)
        Me.BLookUpEditTypDokladu1.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu1.TabIndex = 7
        Me.BLookUpEditTypDokladu1.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypDokladu11
        '
        Me.BLookUpEditTypDokladu11.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu11.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu11.EnterIndex = 0
        Me.BLookUpEditTypDokladu11.EnterStop = False
        Me.BLookUpEditTypDokladu11.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladu11.Location = New System.Drawing.Point(185, 108)
        Me.BLookUpEditTypDokladu11.Name = "BLookUpEditTypDokladu11"
        Me.BLookUpEditTypDokladu11.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu11.NoUpAndDown = True
        Me.BLookUpEditTypDokladu11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu11.Size = New System.Drawing.Size(488, 20)
        Me.BLookUpEditTypDokladu11.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu11.TabIndex = 7
        Me.BLookUpEditTypDokladu11.VypniTriBodkyTlacitka = False
        '
        'BCheckHSpodlaSPZ
        '
        Me.BCheckHSpodlaSPZ.EnterIndex = 0
        Me.BCheckHSpodlaSPZ.EnterStop = False
        Me.BCheckHSpodlaSPZ.HodnotaAutomatickyPamatat = True
        Me.BCheckHSpodlaSPZ.Location = New System.Drawing.Point(12, 195)
        Me.BCheckHSpodlaSPZ.Name = "BCheckHSpodlaSPZ"
        Me.BCheckHSpodlaSPZ.Properties.Caption = "Prideliť HS podľa ŠPZ v poznámke"
        Me.BCheckHSpodlaSPZ.Size = New System.Drawing.Size(215, 20)
        Me.BCheckHSpodlaSPZ.StyleController = Me.BLayoutControlMain
        Me.BCheckHSpodlaSPZ.TabIndex = 6
        '
        'BCheckEditZaokruhlovatCZK
        '
        Me.BCheckEditZaokruhlovatCZK.EnterIndex = 0
        Me.BCheckEditZaokruhlovatCZK.EnterStop = False
        Me.BCheckEditZaokruhlovatCZK.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZaokruhlovatCZK.Location = New System.Drawing.Point(418, 195)
        Me.BCheckEditZaokruhlovatCZK.Name = "BCheckEditZaokruhlovatCZK"
        Me.BCheckEditZaokruhlovatCZK.Properties.Caption = "Zaokrúhľovať foreignCurrency"
        Me.BCheckEditZaokruhlovatCZK.Size = New System.Drawing.Size(255, 20)
        Me.BCheckEditZaokruhlovatCZK.StyleController = Me.BLayoutControlMain
        Me.BCheckEditZaokruhlovatCZK.TabIndex = 54
        '
        'BLookUpEditTypDokladuPDP
        '
        Me.BLookUpEditTypDokladuPDP.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladuPDP.EditValueObject = Nothing
        Me.BLookUpEditTypDokladuPDP.EnterIndex = 0
        Me.BLookUpEditTypDokladuPDP.EnterStop = False
        Me.BLookUpEditTypDokladuPDP.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladuPDP.Location = New System.Drawing.Point(185, 132)
        Me.BLookUpEditTypDokladuPDP.Name = "BLookUpEditTypDokladuPDP"
        Me.BLookUpEditTypDokladuPDP.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladuPDP.NoUpAndDown = True
        Me.BLookUpEditTypDokladuPDP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladuPDP.Size = New System.Drawing.Size(488, 20)
        Me.BLookUpEditTypDokladuPDP.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladuPDP.TabIndex = 7
        Me.BLookUpEditTypDokladuPDP.VypniTriBodkyTlacitka = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemImport, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemAdresar, Me.BLayoutControlItemSubor, Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem3, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.layDragAndDrop, Me.Zaokrúhľovať, Me.BEmptySpaceItem1, Me.layNehladatPodlaVS, Me.ZaokrúhľovaťCZK, Me.BLayoutControlItemHS, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItemTypPDP, Me.EmptySpaceItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(685, 292)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemImport
        '
        Me.BLayoutControlItemImport.Control = Me.BSimpleButtonImport
        Me.BLayoutControlItemImport.Location = New System.Drawing.Point(219, 246)
        Me.BLayoutControlItemImport.Name = "BLayoutControlItemImport"
        Me.BLayoutControlItemImport.Size = New System.Drawing.Size(211, 26)
        Me.BLayoutControlItemImport.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(430, 246)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(235, 26)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemAdresar
        '
        Me.BLayoutControlItemAdresar.Control = Me.BButtonEditAdresar
        Me.BLayoutControlItemAdresar.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemAdresar.Name = "BLayoutControlItemAdresar"
        Me.BLayoutControlItemAdresar.Size = New System.Drawing.Size(467, 24)
        Me.BLayoutControlItemAdresar.Text = "Adresár"
        Me.BLayoutControlItemAdresar.TextSize = New System.Drawing.Size(161, 13)
        '
        'BLayoutControlItemSubor
        '
        Me.BLayoutControlItemSubor.Control = Me.BButtonEditSubor
        Me.BLayoutControlItemSubor.CustomizationFormText = "Súbor"
        Me.BLayoutControlItemSubor.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemSubor.Name = "BLayoutControlItemSubor"
        Me.BLayoutControlItemSubor.Size = New System.Drawing.Size(467, 24)
        Me.BLayoutControlItemSubor.Text = "Súbor"
        Me.BLayoutControlItemSubor.TextSize = New System.Drawing.Size(161, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 246)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(219, 26)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditTypDokladu
        Me.BLayoutControlItem1.CustomizationFormText = "Typ dokladu - tuzem., neplatci EU"
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(665, 24)
        Me.BLayoutControlItem1.Text = "Typ dokladu - tuzem., neplatci EU"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(161, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditTypDokladu1
        Me.BLayoutControlItem3.CustomizationFormText = "Typ dokladu - tuzemsko"
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(665, 24)
        Me.BLayoutControlItem3.Text = "Typ dokladu - platcovia v EU"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(161, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditKarta
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 154)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(617, 29)
        Me.BLayoutControlItem2.Text = "Karta"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(26, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditTypDokladu11
        Me.BLayoutControlItem4.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItem4.CustomizationFormText = "Typ dokladu - mimo EU"
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(665, 24)
        Me.BLayoutControlItem4.Text = "Typ dokladu - mimo EU"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(161, 13)
        '
        'layDragAndDrop
        '
        Me.layDragAndDrop.Control = Me.BLabelDragAndDrop
        Me.layDragAndDrop.Location = New System.Drawing.Point(467, 0)
        Me.layDragAndDrop.Name = "layDragAndDrop"
        Me.layDragAndDrop.Size = New System.Drawing.Size(198, 48)
        Me.layDragAndDrop.TextVisible = False
        '
        'Zaokrúhľovať
        '
        Me.Zaokrúhľovať.Control = Me.BCheckEditZaokruhlovat
        Me.Zaokrúhľovať.Location = New System.Drawing.Point(219, 183)
        Me.Zaokrúhľovať.Name = "Zaokrúhľovať"
        Me.Zaokrúhľovať.Size = New System.Drawing.Size(187, 24)
        Me.Zaokrúhľovať.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 231)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(665, 15)
        '
        'layNehladatPodlaVS
        '
        Me.layNehladatPodlaVS.Control = Me.BCheckEditNehladatPodlaVS
        Me.layNehladatPodlaVS.Location = New System.Drawing.Point(0, 207)
        Me.layNehladatPodlaVS.Name = "layNehladatPodlaVS"
        Me.layNehladatPodlaVS.Size = New System.Drawing.Size(665, 24)
        Me.layNehladatPodlaVS.Text = "Nehľadať existujúce doklady podľa VS"
        Me.layNehladatPodlaVS.TextVisible = False
        '
        'ZaokrúhľovaťCZK
        '
        Me.ZaokrúhľovaťCZK.Control = Me.BCheckEditZaokruhlovatCZK
        Me.ZaokrúhľovaťCZK.CustomizationFormText = "Zaokrúhľovať"
        Me.ZaokrúhľovaťCZK.Location = New System.Drawing.Point(406, 183)
        Me.ZaokrúhľovaťCZK.Name = "ZaokrúhľovaťCZK"
        Me.ZaokrúhľovaťCZK.Size = New System.Drawing.Size(259, 24)
        Me.ZaokrúhľovaťCZK.Text = "Zaokrúhľovať foreignCurrency"
        Me.ZaokrúhľovaťCZK.TextVisible = False
        '
        'BLayoutControlItemHS
        '
        Me.BLayoutControlItemHS.Control = Me.BCheckHSpodlaSPZ
        Me.BLayoutControlItemHS.CustomizationFormText = "BLayoutControlItem1"
        Me.BLayoutControlItemHS.Location = New System.Drawing.Point(0, 183)
        Me.BLayoutControlItemHS.Name = "BLayoutControlItemHS"
        Me.BLayoutControlItemHS.Size = New System.Drawing.Size(219, 24)
        Me.BLayoutControlItemHS.Text = "BLayoutControlItem1"
        Me.BLayoutControlItemHS.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.RadioButton1
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(641, 154)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(24, 29)
        Me.BLayoutControlItem5.TextVisible = False
        Me.BLayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.RadioButton2
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(617, 154)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(24, 29)
        Me.BLayoutControlItem6.TextVisible = False
        Me.BLayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemTypPDP
        '
        Me.BLayoutControlItemTypPDP.Control = Me.BLookUpEditTypDokladuPDP
        Me.BLayoutControlItemTypPDP.CustomizationFormText = "Typ dokladu - tuzemský PDP"
        Me.BLayoutControlItemTypPDP.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemTypPDP.Name = "BLayoutControlItemTypPDP"
        Me.BLayoutControlItemTypPDP.Size = New System.Drawing.Size(665, 24)
        Me.BLayoutControlItemTypPDP.Text = "Typ dokladu - tuzemský PDP"
        Me.BLayoutControlItemTypPDP.TextSize = New System.Drawing.Size(161, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(665, 10)
        '
        'ImportInePohoda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(685, 292)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ImportInePohoda"
        Me.Text = "Import Pohoda"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditNehladatPodlaVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZaokruhlovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckHSpodlaSPZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZaokruhlovatCZK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladuPDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDragAndDrop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zaokrúhľovať, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNehladatPodlaVS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZaokrúhľovaťCZK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypPDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace

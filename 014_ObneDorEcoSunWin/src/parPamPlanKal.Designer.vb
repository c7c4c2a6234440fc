<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parPamPlanKal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPamPlanKal))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTimeEditZaciatokSmeny3 = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatokSmeny2 = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatokSmeny1 = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatokSmeny0 = New ObneDor.Fw.Win.bTimeEdit()
        Me.BCheckEditVyhodnocujPamDochadzku = New ObneDor.Fw.Win.bCheckEdit()
        Me.BButtonEditImportDochadzky = New ObneDor.Fw.Win.bButtonEdit()
        Me.BEnumGridLookUpEditDochSystem = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditFarba0 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditFarba1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditFarba3 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditFarba2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupFarby = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemSmena1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSmena2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSmena3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSmena0 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupDochSystem = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEnumGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.EventLog1 = New System.Diagnostics.EventLog()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BButtonEditCestaKredit7 = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditExportovatKredit7 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTimeEditZaciatokSmeny3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatokSmeny2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatokSmeny1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatokSmeny0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyhodnocujPamDochadzku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditImportDochadzky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDochSystem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditFarba0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditFarba1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditFarba3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditFarba2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupFarby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSmena1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSmena2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSmena3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSmena0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupDochSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditCestaKredit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportovatKredit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditExportovatKredit7)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditCestaKredit7)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatokSmeny3)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatokSmeny2)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatokSmeny1)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatokSmeny0)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyhodnocujPamDochadzku)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditImportDochadzky)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDochSystem)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditFarba0)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditFarba1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditFarba3)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditFarba2)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(860, 165, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTimeEditZaciatokSmeny3
        '
        resources.ApplyResources(Me.BTimeEditZaciatokSmeny3, "BTimeEditZaciatokSmeny3")
        Me.BTimeEditZaciatokSmeny3.Name = "BTimeEditZaciatokSmeny3"
        Me.BTimeEditZaciatokSmeny3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatokSmeny3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatokSmeny3.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatokSmeny2
        '
        resources.ApplyResources(Me.BTimeEditZaciatokSmeny2, "BTimeEditZaciatokSmeny2")
        Me.BTimeEditZaciatokSmeny2.Name = "BTimeEditZaciatokSmeny2"
        Me.BTimeEditZaciatokSmeny2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatokSmeny2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatokSmeny2.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatokSmeny1
        '
        resources.ApplyResources(Me.BTimeEditZaciatokSmeny1, "BTimeEditZaciatokSmeny1")
        Me.BTimeEditZaciatokSmeny1.Name = "BTimeEditZaciatokSmeny1"
        Me.BTimeEditZaciatokSmeny1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatokSmeny1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatokSmeny1.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatokSmeny0
        '
        resources.ApplyResources(Me.BTimeEditZaciatokSmeny0, "BTimeEditZaciatokSmeny0")
        Me.BTimeEditZaciatokSmeny0.Name = "BTimeEditZaciatokSmeny0"
        Me.BTimeEditZaciatokSmeny0.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatokSmeny0.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatokSmeny0.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVyhodnocujPamDochadzku
        '
        Me.BCheckEditVyhodnocujPamDochadzku.EnterIndex = 0
        Me.BCheckEditVyhodnocujPamDochadzku.EnterStop = False
        Me.BCheckEditVyhodnocujPamDochadzku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyhodnocujPamDochadzku, "BCheckEditVyhodnocujPamDochadzku")
        Me.BCheckEditVyhodnocujPamDochadzku.Name = "BCheckEditVyhodnocujPamDochadzku"
        Me.BCheckEditVyhodnocujPamDochadzku.Properties.Caption = resources.GetString("BCheckEditVyhodnocujPamDochadzku.Properties.Caption")
        Me.BCheckEditVyhodnocujPamDochadzku.StyleController = Me.BLayoutControl1
        '
        'BButtonEditImportDochadzky
        '
        Me.BButtonEditImportDochadzky.EnterIndex = 0
        Me.BButtonEditImportDochadzky.EnterStop = False
        Me.BButtonEditImportDochadzky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditImportDochadzky, "BButtonEditImportDochadzky")
        Me.BButtonEditImportDochadzky.Name = "BButtonEditImportDochadzky"
        Me.BButtonEditImportDochadzky.NoUpAndDown = True
        Me.BButtonEditImportDochadzky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditImportDochadzky.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditDochSystem
        '
        Me.BEnumGridLookUpEditDochSystem.EnterIndex = 0
        Me.BEnumGridLookUpEditDochSystem.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDochSystem.EnterStop = False
        Me.BEnumGridLookUpEditDochSystem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditDochSystem, "BEnumGridLookUpEditDochSystem")
        Me.BEnumGridLookUpEditDochSystem.Name = "BEnumGridLookUpEditDochSystem"
        Me.BEnumGridLookUpEditDochSystem.NoUpAndDown = True
        Me.BEnumGridLookUpEditDochSystem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDochSystem.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDochSystem.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditDochSystem.Properties.NullText = resources.GetString("BEnumGridLookUpEditDochSystem.Properties.NullText")
        Me.BEnumGridLookUpEditDochSystem.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditFarba0
        '
        Me.BImageComboBoxEditFarba0.EnterIndex = 0
        Me.BImageComboBoxEditFarba0.EnterMoveNextControl = True
        Me.BImageComboBoxEditFarba0.EnterStop = False
        Me.BImageComboBoxEditFarba0.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditFarba0, "BImageComboBoxEditFarba0")
        Me.BImageComboBoxEditFarba0.Name = "BImageComboBoxEditFarba0"
        Me.BImageComboBoxEditFarba0.NoUpAndDown = True
        Me.BImageComboBoxEditFarba0.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditFarba0.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditFarba0.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditFarba1
        '
        Me.BImageComboBoxEditFarba1.EnterIndex = 0
        Me.BImageComboBoxEditFarba1.EnterMoveNextControl = True
        Me.BImageComboBoxEditFarba1.EnterStop = False
        Me.BImageComboBoxEditFarba1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditFarba1, "BImageComboBoxEditFarba1")
        Me.BImageComboBoxEditFarba1.Name = "BImageComboBoxEditFarba1"
        Me.BImageComboBoxEditFarba1.NoUpAndDown = True
        Me.BImageComboBoxEditFarba1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditFarba1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditFarba1.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditFarba3
        '
        Me.BImageComboBoxEditFarba3.EnterIndex = 0
        Me.BImageComboBoxEditFarba3.EnterMoveNextControl = True
        Me.BImageComboBoxEditFarba3.EnterStop = False
        Me.BImageComboBoxEditFarba3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditFarba3, "BImageComboBoxEditFarba3")
        Me.BImageComboBoxEditFarba3.Name = "BImageComboBoxEditFarba3"
        Me.BImageComboBoxEditFarba3.NoUpAndDown = True
        Me.BImageComboBoxEditFarba3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditFarba3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditFarba3.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditFarba2
        '
        Me.BImageComboBoxEditFarba2.EnterIndex = 0
        Me.BImageComboBoxEditFarba2.EnterMoveNextControl = True
        Me.BImageComboBoxEditFarba2.EnterStop = False
        Me.BImageComboBoxEditFarba2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditFarba2, "BImageComboBoxEditFarba2")
        Me.BImageComboBoxEditFarba2.Name = "BImageComboBoxEditFarba2"
        Me.BImageComboBoxEditFarba2.NoUpAndDown = True
        Me.BImageComboBoxEditFarba2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditFarba2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditFarba2.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem5, Me.LayoutControlGroupFarby, Me.LayoutControlGroupDochSystem, Me.LayoutControlItem3, Me.BLayoutControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(503, 350)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 340)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(503, 10)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(360, 100)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(143, 44)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(360, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(143, 50)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(360, 50)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(143, 50)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupFarby
        '
        resources.ApplyResources(Me.LayoutControlGroupFarby, "LayoutControlGroupFarby")
        Me.LayoutControlGroupFarby.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemSmena1, Me.LayoutControlItemSmena2, Me.LayoutControlItemSmena3, Me.LayoutControlItemSmena0, Me.EmptySpaceItem6, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4})
        Me.LayoutControlGroupFarby.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupFarby.Name = "LayoutControlGroupFarby"
        Me.LayoutControlGroupFarby.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupFarby.Size = New System.Drawing.Size(360, 144)
        '
        'LayoutControlItemSmena1
        '
        Me.LayoutControlItemSmena1.Control = Me.BImageComboBoxEditFarba1
        resources.ApplyResources(Me.LayoutControlItemSmena1, "LayoutControlItemSmena1")
        Me.LayoutControlItemSmena1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemSmena1.Name = "LayoutControlItemSmena1"
        Me.LayoutControlItemSmena1.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItemSmena1.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItemSmena2
        '
        Me.LayoutControlItemSmena2.Control = Me.BImageComboBoxEditFarba2
        resources.ApplyResources(Me.LayoutControlItemSmena2, "LayoutControlItemSmena2")
        Me.LayoutControlItemSmena2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemSmena2.Name = "LayoutControlItemSmena2"
        Me.LayoutControlItemSmena2.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItemSmena2.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItemSmena3
        '
        Me.LayoutControlItemSmena3.Control = Me.BImageComboBoxEditFarba3
        resources.ApplyResources(Me.LayoutControlItemSmena3, "LayoutControlItemSmena3")
        Me.LayoutControlItemSmena3.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemSmena3.Name = "LayoutControlItemSmena3"
        Me.LayoutControlItemSmena3.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItemSmena3.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItemSmena0
        '
        Me.LayoutControlItemSmena0.Control = Me.BImageComboBoxEditFarba0
        resources.ApplyResources(Me.LayoutControlItemSmena0, "LayoutControlItemSmena0")
        Me.LayoutControlItemSmena0.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemSmena0.Name = "LayoutControlItemSmena0"
        Me.LayoutControlItemSmena0.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItemSmena0.TextSize = New System.Drawing.Size(101, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(341, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(13, 30)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(341, 30)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(13, 30)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem9, "EmptySpaceItem9")
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(341, 60)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(13, 30)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem10, "EmptySpaceItem10")
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(341, 90)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(13, 30)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTimeEditZaciatokSmeny0
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(167, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(174, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTimeEditZaciatokSmeny1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(167, 30)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(174, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTimeEditZaciatokSmeny2
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(167, 60)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(174, 30)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTimeEditZaciatokSmeny3
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(167, 90)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(174, 30)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlGroupDochSystem
        '
        resources.ApplyResources(Me.LayoutControlGroupDochSystem, "LayoutControlGroupDochSystem")
        Me.LayoutControlGroupDochSystem.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1})
        Me.LayoutControlGroupDochSystem.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlGroupDochSystem.Name = "LayoutControlGroupDochSystem"
        Me.LayoutControlGroupDochSystem.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupDochSystem.Size = New System.Drawing.Size(503, 84)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BButtonEditImportDochadzky
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(497, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BEnumGridLookUpEditDochSystem
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(497, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditVyhodnocujPamDochadzku
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(503, 29)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'BEnumGridLookUpEdit1View
        '
        Me.BEnumGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.BEnumGridLookUpEdit1View.Name = "BEnumGridLookUpEdit1View"
        Me.BEnumGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BEnumGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'EventLog1
        '
        Me.EventLog1.SynchronizingObject = Me
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(193, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(45, 30)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BButtonEditCestaKredit7
        '
        Me.BButtonEditCestaKredit7.EnterIndex = 0
        Me.BButtonEditCestaKredit7.EnterStop = False
        Me.BButtonEditCestaKredit7.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditCestaKredit7, "BButtonEditCestaKredit7")
        Me.BButtonEditCestaKredit7.Name = "BButtonEditCestaKredit7"
        Me.BButtonEditCestaKredit7.NoUpAndDown = True
        Me.BButtonEditCestaKredit7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditCestaKredit7.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BButtonEditCestaKredit7
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 29)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(497, 30)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(101, 13)
        '
        'BCheckEditExportovatKredit7
        '
        Me.BCheckEditExportovatKredit7.EnterIndex = 0
        Me.BCheckEditExportovatKredit7.EnterStop = False
        Me.BCheckEditExportovatKredit7.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditExportovatKredit7, "BCheckEditExportovatKredit7")
        Me.BCheckEditExportovatKredit7.Name = "BCheckEditExportovatKredit7"
        Me.BCheckEditExportovatKredit7.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditExportovatKredit7.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditExportovatKredit7
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(497, 29)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem6, Me.BLayoutControlItem5})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 257)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(503, 83)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'parPamPlanKal
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPamPlanKal"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTimeEditZaciatokSmeny3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatokSmeny2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatokSmeny1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatokSmeny0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyhodnocujPamDochadzku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditImportDochadzky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDochSystem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditFarba0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditFarba1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditFarba3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditFarba2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupFarby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSmena1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSmena2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSmena3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSmena0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupDochSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditCestaKredit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportovatKredit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditFarba3 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditFarba2 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemSmena3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSmena2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditFarba1 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemSmena1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroupFarby As Fw.Win.bLayoutControlGroup
    Friend WithEvents EventLog1 As System.Diagnostics.EventLog
    Friend WithEvents BImageComboBoxEditFarba0 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemSmena0 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEnumGridLookUpEditDochSystem As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BEnumGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditImportDochadzky As Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlGroupDochSystem As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVyhodnocujPamDochadzku As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTimeEditZaciatokSmeny0 As Fw.Win.bTimeEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTimeEditZaciatokSmeny3 As Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditZaciatokSmeny2 As Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditZaciatokSmeny1 As Fw.Win.bTimeEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditExportovatKredit7 As Fw.Win.bCheckEdit
    Friend WithEvents BButtonEditCestaKredit7 As Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem

End Class

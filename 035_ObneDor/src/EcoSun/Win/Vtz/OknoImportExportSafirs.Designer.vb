Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OknoImportExportSafirs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OknoImportExportSafirs))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonPripravitExport = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonNacitatImport = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonCancel = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonSave = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditSuborPreExport = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditSuborPreImport = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonExport = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonImport = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditBATSuborExport = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditBATSuborImport = New ObneDor.Fw.Win.bButtonEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVykazy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BButtonEditSuborPreExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSuborPreImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditBATSuborExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditBATSuborImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVykazy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPripravitExport)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNacitatImport)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonCancel)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSave)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSuborPreExport)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSuborPreImport)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonExport)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImport)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditBATSuborExport)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditBATSuborImport)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(710, 164)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonPripravitExport
        '
        Me.BSimpleButtonPripravitExport.Location = New System.Drawing.Point(555, 5)
        Me.BSimpleButtonPripravitExport.Name = "BSimpleButtonPripravitExport"
        Me.BSimpleButtonPripravitExport.Size = New System.Drawing.Size(150, 22)
        Me.BSimpleButtonPripravitExport.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPripravitExport.TabIndex = 23
        Me.BSimpleButtonPripravitExport.Text = "Pripraviť export"
        '
        'BSimpleButtonNacitatImport
        '
        Me.BSimpleButtonNacitatImport.Location = New System.Drawing.Point(555, 101)
        Me.BSimpleButtonNacitatImport.Name = "BSimpleButtonNacitatImport"
        Me.BSimpleButtonNacitatImport.Size = New System.Drawing.Size(150, 22)
        Me.BSimpleButtonNacitatImport.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonNacitatImport.TabIndex = 22
        Me.BSimpleButtonNacitatImport.Text = "Načítať import"
        '
        'BSimpleButtonCancel
        '
        Me.BSimpleButtonCancel.Location = New System.Drawing.Point(555, 133)
        Me.BSimpleButtonCancel.Name = "BSimpleButtonCancel"
        Me.BSimpleButtonCancel.Size = New System.Drawing.Size(150, 22)
        Me.BSimpleButtonCancel.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonCancel.TabIndex = 21
        Me.BSimpleButtonCancel.Text = "Zrušiť"
        '
        'BSimpleButtonSave
        '
        Me.BSimpleButtonSave.Location = New System.Drawing.Point(410, 133)
        Me.BSimpleButtonSave.Name = "BSimpleButtonSave"
        Me.BSimpleButtonSave.Size = New System.Drawing.Size(135, 22)
        Me.BSimpleButtonSave.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonSave.TabIndex = 20
        Me.BSimpleButtonSave.Text = "Uložiť nastavenia"
        '
        'BButtonEditSuborPreExport
        '
        Me.BButtonEditSuborPreExport.Location = New System.Drawing.Point(236, 5)
        Me.BButtonEditSuborPreExport.Name = "BButtonEditSuborPreExport"
        Me.BButtonEditSuborPreExport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Nový", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("BButtonEditSuborPreExport.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Prehľad", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("BButtonEditSuborPreExport.Properties.Buttons1"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.BButtonEditSuborPreExport.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BButtonEditSuborPreExport.Size = New System.Drawing.Size(309, 20)
        Me.BButtonEditSuborPreExport.StyleController = Me.BLayoutControl1
        Me.BButtonEditSuborPreExport.TabIndex = 19
        '
        'BButtonEditSuborPreImport
        '
        Me.BButtonEditSuborPreImport.Location = New System.Drawing.Point(236, 101)
        Me.BButtonEditSuborPreImport.Name = "BButtonEditSuborPreImport"
        Me.BButtonEditSuborPreImport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Nový", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("BButtonEditSuborPreImport.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Prehľad", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("BButtonEditSuborPreImport.Properties.Buttons1"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, Nothing, True)})
        Me.BButtonEditSuborPreImport.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BButtonEditSuborPreImport.Size = New System.Drawing.Size(309, 20)
        Me.BButtonEditSuborPreImport.StyleController = Me.BLayoutControl1
        Me.BButtonEditSuborPreImport.TabIndex = 15
        '
        'BSimpleButtonExport
        '
        Me.BSimpleButtonExport.Location = New System.Drawing.Point(555, 37)
        Me.BSimpleButtonExport.Name = "BSimpleButtonExport"
        Me.BSimpleButtonExport.Size = New System.Drawing.Size(150, 22)
        Me.BSimpleButtonExport.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonExport.TabIndex = 18
        Me.BSimpleButtonExport.Text = "Export do Terminálu"
        '
        'BSimpleButtonImport
        '
        Me.BSimpleButtonImport.Location = New System.Drawing.Point(555, 69)
        Me.BSimpleButtonImport.Name = "BSimpleButtonImport"
        Me.BSimpleButtonImport.Size = New System.Drawing.Size(150, 22)
        Me.BSimpleButtonImport.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonImport.TabIndex = 17
        Me.BSimpleButtonImport.Text = "Import z Terminálu"
        '
        'BButtonEditBATSuborExport
        '
        Me.BButtonEditBATSuborExport.Location = New System.Drawing.Point(236, 37)
        Me.BButtonEditBATSuborExport.Name = "BButtonEditBATSuborExport"
        Me.BButtonEditBATSuborExport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Nový", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("BButtonEditBATSuborExport.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, "", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Prehľad", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("BButtonEditBATSuborExport.Properties.Buttons1"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject6, "", Nothing, Nothing, True)})
        Me.BButtonEditBATSuborExport.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BButtonEditBATSuborExport.Size = New System.Drawing.Size(309, 20)
        Me.BButtonEditBATSuborExport.StyleController = Me.BLayoutControl1
        Me.BButtonEditBATSuborExport.TabIndex = 16
        '
        'BButtonEditBATSuborImport
        '
        Me.BButtonEditBATSuborImport.Location = New System.Drawing.Point(236, 69)
        Me.BButtonEditBATSuborImport.Name = "BButtonEditBATSuborImport"
        Me.BButtonEditBATSuborImport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Nový", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("BButtonEditBATSuborImport.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject7, "", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Prehľad", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("BButtonEditBATSuborImport.Properties.Buttons1"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject8, "", Nothing, Nothing, True)})
        Me.BButtonEditBATSuborImport.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BButtonEditBATSuborImport.Size = New System.Drawing.Size(309, 20)
        Me.BButtonEditBATSuborImport.StyleController = Me.BLayoutControl1
        Me.BButtonEditBATSuborImport.TabIndex = 15
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.EmptySpaceItem1, Me.LayoutControlItem9, Me.LayoutControlItem13, Me.LayoutControlItem7, Me.LayoutControlItem12, Me.LayoutControlItem3, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(710, 164)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BButtonEditBATSuborImport
        Me.LayoutControlItem1.CustomizationFormText = "BAT súbor pre Import"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(550, 32)
        Me.LayoutControlItem1.Text = "Spúšťací BAT súbor pre Import (DATA.BAT)"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(226, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonImport
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(550, 64)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(160, 32)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSimpleButtonSave
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(405, 128)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(145, 36)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButtonCancel
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(550, 128)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(160, 36)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 128)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(405, 36)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BButtonEditSuborPreExport
        Me.LayoutControlItem9.CustomizationFormText = "Súbor pre Export (REVIZIA.TXT)"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(550, 32)
        Me.LayoutControlItem9.Text = "Súbor pre Export (CISELNIK.TXT)"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(226, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BSimpleButtonPripravitExport
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(550, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(160, 32)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BButtonEditSuborPreImport
        Me.LayoutControlItem7.CustomizationFormText = "Súbor pre Import (CISELNIK.TXT)"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(550, 32)
        Me.LayoutControlItem7.Text = "Súbor pre Import (REVIZIA.TXT)"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(226, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BSimpleButtonNacitatImport
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(550, 96)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(160, 32)
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BButtonEditBATSuborExport
        Me.LayoutControlItem3.CustomizationFormText = "BAT súbor pre Export"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(550, 32)
        Me.LayoutControlItem3.Text = "Spúšťací BAT súbor pre Export (CISELNIK.BAT)"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(226, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButtonExport
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(550, 32)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(160, 32)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItemVykazy
        '
        Me.LayoutControlItemVykazy.Control = Me.BButtonEditBATSuborImport
        Me.LayoutControlItemVykazy.CustomizationFormText = "Uloženie výkazu"
        Me.LayoutControlItemVykazy.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControlItemVykazy.Name = "LayoutControlItemVykazy"
        Me.LayoutControlItemVykazy.Size = New System.Drawing.Size(586, 30)
        Me.LayoutControlItemVykazy.Text = "Uloženie výkazov"
        Me.LayoutControlItemVykazy.TextSize = New System.Drawing.Size(136, 13)
        Me.LayoutControlItemVykazy.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BButtonEditBATSuborExport
        Me.LayoutControlItem2.CustomizationFormText = "Uloženie výkazu"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControlItem2.Name = "LayoutControlItemVykazy"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(586, 30)
        Me.LayoutControlItem2.Text = "Uloženie výkazov"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(136, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BButtonEditSuborPreImport
        Me.LayoutControlItem6.CustomizationFormText = "Uloženie výkazu"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControlItem6.Name = "LayoutControlItemVykazy"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(586, 30)
        Me.LayoutControlItem6.Text = "Uloženie výkazov"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(136, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BButtonEditSuborPreExport
        Me.LayoutControlItem8.CustomizationFormText = "Uloženie výkazu"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControlItem8.Name = "LayoutControlItemVykazy"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(586, 30)
        Me.LayoutControlItem8.Text = "Uloženie výkazov"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(136, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'OknoImportExportSafirs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(710, 164)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "OknoImportExportSafirs"
        Me.Text = "Import a export PHP"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BButtonEditSuborPreExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSuborPreImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditBATSuborExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditBATSuborImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVykazy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BButtonEditBATSuborImport As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemVykazy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonExport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonImport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BButtonEditBATSuborExport As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditSuborPreImport As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditSuborPreExport As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonCancel As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonSave As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonPripravitExport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonNacitatImport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ImportWinPAM
    Inherits Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportWinPAM))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BEnumGridLookUpEditMesiacDo = New Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditMesiacOd = New Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditVybrateObdobie = New Fw.Win.bCheckEdit()
        Me.BCheckEditNeimportovatZrazky = New Fw.Win.bCheckEdit()
        Me.BSimpleButton1 = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonKoniec = New Fw.Win.bSimpleButton()
        Me.RokImportu = New Fw.Win.bComboBoxEdit()
        Me.BSimpleButtonMinuleObdobia = New Fw.Win.bSimpleButton()
        Me.BMemoEditImport = New Fw.Win.bMemoEdit()
        Me.BButtonAdresaWinPAM = New Fw.Win.bButtonEdit()
        Me.BSimpleButtonImportAktualneObdobie = New Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New Fw.Win.bLayoutControlItem()
        Me.LCMesiacOD = New Fw.Win.bLayoutControlItem()
        Me.LCMesiacDO = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New Fw.Win.bLayoutControlItem()
        Me.LCGroupMinule = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BEnumGridLookUpEditMesiacDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditMesiacOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVybrateObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeimportovatZrazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RokImportu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonAdresaWinPAM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCMesiacOD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCMesiacDO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCGroupMinule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditMesiacDo)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditMesiacOd)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVybrateObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeimportovatZrazky)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.RokImportu)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonMinuleObdobia)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditImport)
        Me.BLayoutControl1.Controls.Add(Me.BButtonAdresaWinPAM)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportAktualneObdobie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1365, 154, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BEnumGridLookUpEditMesiacDo
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditMesiacDo, "BEnumGridLookUpEditMesiacDo")
        Me.BEnumGridLookUpEditMesiacDo.EnterIndex = 0
        Me.BEnumGridLookUpEditMesiacDo.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditMesiacDo.EnterStop = False
        Me.BEnumGridLookUpEditMesiacDo.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditMesiacDo.Name = "BEnumGridLookUpEditMesiacDo"
        Me.BEnumGridLookUpEditMesiacDo.NoUpAndDown = True
        Me.BEnumGridLookUpEditMesiacDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditMesiacDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditMesiacDo.Properties.NullText = resources.GetString("BEnumGridLookUpEditMesiacDo.Properties.NullText")
        Me.BEnumGridLookUpEditMesiacDo.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditMesiacOd
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditMesiacOd, "BEnumGridLookUpEditMesiacOd")
        Me.BEnumGridLookUpEditMesiacOd.EnterIndex = 0
        Me.BEnumGridLookUpEditMesiacOd.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditMesiacOd.EnterStop = False
        Me.BEnumGridLookUpEditMesiacOd.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditMesiacOd.Name = "BEnumGridLookUpEditMesiacOd"
        Me.BEnumGridLookUpEditMesiacOd.NoUpAndDown = True
        Me.BEnumGridLookUpEditMesiacOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditMesiacOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditMesiacOd.Properties.NullText = resources.GetString("BEnumGridLookUpEditMesiacOd.Properties.NullText")
        Me.BEnumGridLookUpEditMesiacOd.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVybrateObdobie
        '
        Me.BCheckEditVybrateObdobie.EnterIndex = 0
        Me.BCheckEditVybrateObdobie.EnterStop = False
        Me.BCheckEditVybrateObdobie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVybrateObdobie, "BCheckEditVybrateObdobie")
        Me.BCheckEditVybrateObdobie.Name = "BCheckEditVybrateObdobie"
        Me.BCheckEditVybrateObdobie.Properties.Caption = resources.GetString("BCheckEditVybrateObdobie.Properties.Caption")
        Me.BCheckEditVybrateObdobie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNeimportovatZrazky
        '
        Me.BCheckEditNeimportovatZrazky.EnterIndex = 0
        Me.BCheckEditNeimportovatZrazky.EnterStop = False
        Me.BCheckEditNeimportovatZrazky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeimportovatZrazky, "BCheckEditNeimportovatZrazky")
        Me.BCheckEditNeimportovatZrazky.Name = "BCheckEditNeimportovatZrazky"
        Me.BCheckEditNeimportovatZrazky.Properties.Caption = resources.GetString("BCheckEditNeimportovatZrazky.Properties.Caption")
        Me.BCheckEditNeimportovatZrazky.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButtonKoniec, "BSimpleButtonKoniec")
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        '
        'RokImportu
        '
        Me.RokImportu.EnterIndex = 0
        Me.RokImportu.EnterStop = False
        Me.RokImportu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.RokImportu, "RokImportu")
        Me.RokImportu.Name = "RokImportu"
        Me.RokImportu.NoUpAndDown = False
        Me.RokImportu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RokImportu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RokImportu.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.RokImportu.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonMinuleObdobia
        '
        Me.BSimpleButtonMinuleObdobia.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButtonMinuleObdobia, "BSimpleButtonMinuleObdobia")
        Me.BSimpleButtonMinuleObdobia.Name = "BSimpleButtonMinuleObdobia"
        Me.BSimpleButtonMinuleObdobia.StyleController = Me.BLayoutControl1
        '
        'BMemoEditImport
        '
        resources.ApplyResources(Me.BMemoEditImport, "BMemoEditImport")
        Me.BMemoEditImport.Name = "BMemoEditImport"
        Me.BMemoEditImport.NoUpAndDown = False
        Me.BMemoEditImport.Properties.ReadOnly = True
        Me.BMemoEditImport.StyleController = Me.BLayoutControl1
        '
        'BButtonAdresaWinPAM
        '
        Me.BButtonAdresaWinPAM.EnterIndex = 0
        Me.BButtonAdresaWinPAM.EnterStop = False
        Me.BButtonAdresaWinPAM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonAdresaWinPAM, "BButtonAdresaWinPAM")
        Me.BButtonAdresaWinPAM.Name = "BButtonAdresaWinPAM"
        Me.BButtonAdresaWinPAM.NoUpAndDown = True
        Me.BButtonAdresaWinPAM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonAdresaWinPAM.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonImportAktualneObdobie
        '
        Me.BSimpleButtonImportAktualneObdobie.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButtonImportAktualneObdobie, "BSimpleButtonImportAktualneObdobie")
        Me.BSimpleButtonImportAktualneObdobie.Name = "BSimpleButtonImportAktualneObdobie"
        Me.BSimpleButtonImportAktualneObdobie.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem3, Me.TabbedControlGroup1, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(646, 384)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 352)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(499, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BMemoEditImport
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(646, 124)
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(76, 13)
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(646, 228)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LCGroupMinule})
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlGroup3, Me.EmptySpaceItem1, Me.LayoutControlItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(638, 198)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButtonImportAktualneObdobie
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(239, 166)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(399, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem8, Me.LayoutControlGroup4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(638, 166)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BButtonAdresaWinPAM
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(632, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditNeimportovatZrazky
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(632, 29)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LCMesiacOD, Me.LCMesiacDO})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(632, 83)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditVybrateObdobie
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(626, 29)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LCMesiacOD
        '
        Me.LCMesiacOD.Control = Me.BEnumGridLookUpEditMesiacOd
        Me.LCMesiacOD.Location = New System.Drawing.Point(0, 29)
        Me.LCMesiacOD.Name = "LCMesiacOD"
        Me.LCMesiacOD.Size = New System.Drawing.Size(313, 30)
        resources.ApplyResources(Me.LCMesiacOD, "LCMesiacOD")
        Me.LCMesiacOD.TextSize = New System.Drawing.Size(76, 13)
        '
        'LCMesiacDO
        '
        Me.LCMesiacDO.Control = Me.BEnumGridLookUpEditMesiacDo
        Me.LCMesiacDO.Location = New System.Drawing.Point(313, 29)
        Me.LCMesiacDO.Name = "LCMesiacDO"
        Me.LCMesiacDO.Size = New System.Drawing.Size(313, 30)
        resources.ApplyResources(Me.LCMesiacDO, "LCMesiacDO")
        Me.LCMesiacDO.TextSize = New System.Drawing.Size(76, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(160, 166)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(79, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButton1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 166)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(160, 32)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LCGroupMinule
        '
        resources.ApplyResources(Me.LCGroupMinule, "LCGroupMinule")
        Me.LCGroupMinule.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7})
        Me.LCGroupMinule.Location = New System.Drawing.Point(0, 0)
        Me.LCGroupMinule.Name = "LCGroupMinule"
        Me.LCGroupMinule.OptionsItemText.TextToControlDistance = 5
        Me.LCGroupMinule.Size = New System.Drawing.Size(638, 198)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonMinuleObdobia
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(232, 166)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(174, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.RokImportu
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(238, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(76, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(638, 136)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(238, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(400, 30)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 166)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(232, 32)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(406, 166)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(232, 32)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonKoniec
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(499, 352)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(147, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'ImportWinPAM
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "ImportWinPAM"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BEnumGridLookUpEditMesiacDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditMesiacOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVybrateObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeimportovatZrazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RokImportu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonAdresaWinPAM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCMesiacOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCMesiacDO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCGroupMinule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonImportAktualneObdobie As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BButtonAdresaWinPAM As Fw.Win.bButtonEdit
    Friend WithEvents BMemoEditImport As Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonMinuleObdobia As Fw.Win.bSimpleButton
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LCGroupMinule As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents RokImportu As Fw.Win.bComboBoxEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonKoniec As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNeimportovatZrazky As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVybrateObdobie As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditMesiacOd As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LCMesiacOD As Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditMesiacDo As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LCMesiacDO As Fw.Win.bLayoutControlItem
End Class
End Namespace

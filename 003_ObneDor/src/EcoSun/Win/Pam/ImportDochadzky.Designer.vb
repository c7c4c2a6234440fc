Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportDochadzky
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
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridParImpDochadzky1 = New ObneDor.EcoSun.Win.Pam.uPanelGridParImpDochadzky()
        Me.BMemoEditPriebeh = New ObneDor.Fw.Win.bMemoEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditImportovanySubor = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonNacitaj = New ObneDor.Fw.Win.bSimpleButton()
        Me.BEnumGridLookUpEditDochadzkovySystem = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LCImportovanySubor = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BMemoEditPriebeh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditImportovanySubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDochadzkovySystem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCImportovanySubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridParImpDochadzky1)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPriebeh)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditImportovanySubor)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNacitaj)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDochadzkovySystem)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1024, 151, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(612, 388)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridParImpDochadzky1
        '
        Me.UPanelGridParImpDochadzky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridParImpDochadzky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridParImpDochadzky1.ChangeColumnsDict = Nothing
        Me.UPanelGridParImpDochadzky1.DataObjectType = Nothing
        Me.UPanelGridParImpDochadzky1.DataSource = Nothing
        Me.UPanelGridParImpDochadzky1.DataTypeCollection = Nothing
        Me.UPanelGridParImpDochadzky1.DC_Postfix = ""
        Me.UPanelGridParImpDochadzky1.filteringUIContext = Nothing
        Me.UPanelGridParImpDochadzky1.FormatColumnsDict = Nothing
        Me.UPanelGridParImpDochadzky1.GridID = Nothing
        Me.UPanelGridParImpDochadzky1.GridStatusBar = 0
        Me.UPanelGridParImpDochadzky1.IsLinqDatasource = False
        Me.UPanelGridParImpDochadzky1.jePrezeraciMod = False
        Me.UPanelGridParImpDochadzky1.LinqIFSource = Nothing
        Me.UPanelGridParImpDochadzky1.Location = New System.Drawing.Point(7, 59)
        Me.UPanelGridParImpDochadzky1.MaSumary = False
        Me.UPanelGridParImpDochadzky1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridParImpDochadzky1.Name = "UPanelGridParImpDochadzky1"
        Me.UPanelGridParImpDochadzky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridParImpDochadzky1.NechcemNacitavatPohlady = False
        Me.UPanelGridParImpDochadzky1.NechcemSpravuFiltrov = False
        Me.UPanelGridParImpDochadzky1.NedavatMesiacDoTextu = False
        Me.UPanelGridParImpDochadzky1.NotSaveRestore = False
        Me.UPanelGridParImpDochadzky1.oAplikaciaData = Nothing
        Me.UPanelGridParImpDochadzky1.oAplikaciaWin = Nothing
        Me.UPanelGridParImpDochadzky1.ObdobiePanelu = Nothing
        Me.UPanelGridParImpDochadzky1.Oid = ""
        Me.UPanelGridParImpDochadzky1.oStlpceHelper = Nothing
        Me.UPanelGridParImpDochadzky1.ParentPanel = Nothing
        Me.UPanelGridParImpDochadzky1.PivotForm = Nothing
        Me.UPanelGridParImpDochadzky1.PomObjectType = Nothing
        Me.UPanelGridParImpDochadzky1.PovolDragDropNaPaneli = False
        Me.UPanelGridParImpDochadzky1.PriamaTlac = False
        Me.UPanelGridParImpDochadzky1.QuickSearchEnabled = False
        Me.UPanelGridParImpDochadzky1.RiadkovaEditacia = False
        Me.UPanelGridParImpDochadzky1.RokVisible = False
        Me.UPanelGridParImpDochadzky1.SchovavatTooBar = False
        Me.UPanelGridParImpDochadzky1.SchovavatZalozku = False
        Me.UPanelGridParImpDochadzky1.Size = New System.Drawing.Size(594, 286)
        Me.UPanelGridParImpDochadzky1.SpravcaRozlozeni = Nothing
        Me.UPanelGridParImpDochadzky1.StlpcePostFix = Nothing
        Me.UPanelGridParImpDochadzky1.StlpcePostFixPivot = Nothing
        Me.UPanelGridParImpDochadzky1.TabIndex = 9
        Me.UPanelGridParImpDochadzky1.Uow = Nothing
        Me.UPanelGridParImpDochadzky1.UseQuickSearch = True
        Me.UPanelGridParImpDochadzky1.ZakazKopia = False
        Me.UPanelGridParImpDochadzky1.ZobrazitBarNadpis = True
        '
        'BMemoEditPriebeh
        '
        Me.BMemoEditPriebeh.Location = New System.Drawing.Point(7, 89)
        Me.BMemoEditPriebeh.Name = "BMemoEditPriebeh"
        Me.BMemoEditPriebeh.NoUpAndDown = False
        Me.BMemoEditPriebeh.Properties.ReadOnly = True
        Me.BMemoEditPriebeh.Size = New System.Drawing.Size(594, 246)
        Me.BMemoEditPriebeh.StyleController = Me.BLayoutControl1
        Me.BMemoEditPriebeh.TabIndex = 8
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.Location = New System.Drawing.Point(444, 361)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(124, 22)
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        Me.BSimpleButton1.TabIndex = 7
        Me.BSimpleButton1.Text = "&Koniec"
        '
        'BButtonEditImportovanySubor
        '
        Me.BButtonEditImportovanySubor.EnterIndex = 0
        Me.BButtonEditImportovanySubor.EnterStop = False
        Me.BButtonEditImportovanySubor.HodnotaAutomatickyPamatat = False
        Me.BButtonEditImportovanySubor.Location = New System.Drawing.Point(113, 59)
        Me.BButtonEditImportovanySubor.Name = "BButtonEditImportovanySubor"
        Me.BButtonEditImportovanySubor.NoUpAndDown = True
        Me.BButtonEditImportovanySubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditImportovanySubor.Size = New System.Drawing.Size(488, 20)
        Me.BButtonEditImportovanySubor.StyleController = Me.BLayoutControl1
        Me.BButtonEditImportovanySubor.TabIndex = 6
        '
        'BSimpleButtonNacitaj
        '
        Me.BSimpleButtonNacitaj.EnterIndex = 0
        Me.BSimpleButtonNacitaj.EnterMoveNextControl = False
        Me.BSimpleButtonNacitaj.EnterStop = False
        Me.BSimpleButtonNacitaj.Location = New System.Drawing.Point(263, 361)
        Me.BSimpleButtonNacitaj.Name = "BSimpleButtonNacitaj"
        Me.BSimpleButtonNacitaj.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNacitaj.Size = New System.Drawing.Size(124, 22)
        Me.BSimpleButtonNacitaj.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonNacitaj.TabIndex = 5
        Me.BSimpleButtonNacitaj.Text = "&Načítaj dochádzku"
        '
        'BEnumGridLookUpEditDochadzkovySystem
        '
        Me.BEnumGridLookUpEditDochadzkovySystem.EnterIndex = 0
        Me.BEnumGridLookUpEditDochadzkovySystem.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDochadzkovySystem.EnterStop = False
        Me.BEnumGridLookUpEditDochadzkovySystem.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditDochadzkovySystem.Location = New System.Drawing.Point(111, 5)
        Me.BEnumGridLookUpEditDochadzkovySystem.Name = "BEnumGridLookUpEditDochadzkovySystem"
        Me.BEnumGridLookUpEditDochadzkovySystem.NoUpAndDown = True
        Me.BEnumGridLookUpEditDochadzkovySystem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditDochadzkovySystem.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditDochadzkovySystem.Properties.NullText = "-"
        Me.BEnumGridLookUpEditDochadzkovySystem.Properties.ReadOnly = True
        Me.BEnumGridLookUpEditDochadzkovySystem.Size = New System.Drawing.Size(496, 20)
        Me.BEnumGridLookUpEditDochadzkovySystem.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditDochadzkovySystem.TabIndex = 4
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.TabbedControlGroup1, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(612, 388)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BEnumGridLookUpEditDochadzkovySystem
        Me.LayoutControlItem1.CustomizationFormText = "Dochádzkový systém"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(612, 30)
        Me.LayoutControlItem1.Text = "Dochádzkový systém"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonNacitaj
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(258, 356)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(134, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 30)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(612, 326)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LCImportovanySubor, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(604, 296)
        Me.LayoutControlGroup1.Text = "Import"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 286)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(604, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LCImportovanySubor
        '
        Me.LCImportovanySubor.Control = Me.BButtonEditImportovanySubor
        Me.LCImportovanySubor.Location = New System.Drawing.Point(0, 0)
        Me.LCImportovanySubor.Name = "LCImportovanySubor"
        Me.LCImportovanySubor.Size = New System.Drawing.Size(604, 30)
        Me.LCImportovanySubor.Text = "Importovaný súbor"
        Me.LCImportovanySubor.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BMemoEditPriebeh
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(604, 256)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(604, 296)
        Me.LayoutControlGroup2.Text = "Parametre"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridParImpDochadzky1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(604, 296)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButton1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(439, 356)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(134, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(392, 356)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(47, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 356)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(258, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(573, 356)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(39, 32)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'ImportDochadzky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(612, 388)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "ImportDochadzky"
        Me.Text = "Import z dochádzkového systému"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BMemoEditPriebeh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditImportovanySubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDochadzkovySystem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCImportovanySubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BEnumGridLookUpEditDochadzkovySystem As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonNacitaj As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BButtonEditImportovanySubor As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LCImportovanySubor As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BMemoEditPriebeh As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridParImpDochadzky1 As ObneDor.EcoSun.Win.Pam.uPanelGridParImpDochadzky
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakCrm1
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakCrm1))
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BGridLookUpEditZaznam = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItemZaznam = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckedComboBoxEditBytoveDomy = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItemBytoveDomy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditKDatumu = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItemKDatumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BDateEditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatumDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatumOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckedComboBoxEditZodpovedni = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.layZodpovedni = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditZodpovednychZKalendara = New ObneDor.Fw.Win.bCheckEdit()
        Me.layCheckZodpovednychZKalendara = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditDatumZKalendara = New ObneDor.Fw.Win.bCheckEdit()
        Me.layDatumZKalendara = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SposobVyberuZaznamov = New ObneDor.Fw.Win.bRadioGroupVyberZGridu()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditZaznam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZaznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditBytoveDomy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemBytoveDomy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKDatumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditZodpovedni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZodpovedni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZodpovednychZKalendara.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCheckZodpovednychZKalendara, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDatumZKalendara.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumZKalendara, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SposobVyberuZaznamov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.SposobVyberuZaznamov)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDatumZKalendara)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZodpovednychZKalendara)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditZodpovedni)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOd)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKDatumu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditBytoveDomy)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditZaznam)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemZaznam, CType(Me.BLayoutControlItemBytoveDomy, DevExpress.XtraLayout.BaseLayoutItem), CType(Me.BLayoutControlItemKDatumu, DevExpress.XtraLayout.BaseLayoutItem), CType(Me.BEmptySpaceItem1, DevExpress.XtraLayout.BaseLayoutItem), CType(Me.layDatumOd, DevExpress.XtraLayout.BaseLayoutItem), CType(Me.layDatumDo, DevExpress.XtraLayout.BaseLayoutItem), CType(Me.layZodpovedni, DevExpress.XtraLayout.BaseLayoutItem), CType(Me.BEmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem), CType(Me.BEmptySpaceItem5, DevExpress.XtraLayout.BaseLayoutItem), CType(Me.layDatumZKalendara, DevExpress.XtraLayout.BaseLayoutItem), Me.EmptySpaceItem1, CType(Me.layCheckZodpovednychZKalendara, DevExpress.XtraLayout.BaseLayoutItem), CType(Me.BEmptySpaceItem2, DevExpress.XtraLayout.BaseLayoutItem), Me.BLayoutControlItem1, CType(Me.BLayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem)})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BGridLookUpEditZaznam
        '
        Me.BGridLookUpEditZaznam.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditZaznam, "BGridLookUpEditZaznam")
        Me.BGridLookUpEditZaznam.EditValueObject = Nothing
        Me.BGridLookUpEditZaznam.EnterIndex = 0
        Me.BGridLookUpEditZaznam.EnterMoveNextControl = True
        Me.BGridLookUpEditZaznam.EnterStop = False
        Me.BGridLookUpEditZaznam.Funkcie = Nothing
        Me.BGridLookUpEditZaznam.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditZaznam.Name = "BGridLookUpEditZaznam"
        Me.BGridLookUpEditZaznam.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditZaznam.NoUpAndDown = False
        Me.BGridLookUpEditZaznam.ParentObject = Nothing
        Me.BGridLookUpEditZaznam.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditZaznam.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditZaznam.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditZaznam.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditZaznam.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditZaznam.Properties.ImmediatePopup = True
        Me.BGridLookUpEditZaznam.Properties.NullText = resources.GetString("BGridLookUpEditZaznam.Properties.NullText")
        Me.BGridLookUpEditZaznam.Properties.PopupView = Me.GridView6
        Me.BGridLookUpEditZaznam.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditZaznam.VypniEditTlacitka = True
        Me.BGridLookUpEditZaznam.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditZaznam.ZapniPictureButtons = False
        '
        'GridView6
        '
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItemZaznam
        '
        Me.LayoutControlItemZaznam.Control = Me.BGridLookUpEditZaznam
        resources.ApplyResources(Me.LayoutControlItemZaznam, "LayoutControlItemZaznam")
        Me.LayoutControlItemZaznam.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemZaznam.Name = "LayoutControlItemZaznam"
        Me.LayoutControlItemZaznam.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItemZaznam.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(375, 180)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(226, 30)
        '
        'BCheckedComboBoxEditBytoveDomy
        '
        Me.BCheckedComboBoxEditBytoveDomy.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditBytoveDomy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditBytoveDomy, "BCheckedComboBoxEditBytoveDomy")
        Me.BCheckedComboBoxEditBytoveDomy.Name = "BCheckedComboBoxEditBytoveDomy"
        Me.BCheckedComboBoxEditBytoveDomy.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditBytoveDomy.NoUpAndDown = False
        Me.BCheckedComboBoxEditBytoveDomy.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditBytoveDomy.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditBytoveDomy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditBytoveDomy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditBytoveDomy.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditBytoveDomy.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemBytoveDomy
        '
        Me.BLayoutControlItemBytoveDomy.Control = Me.BCheckedComboBoxEditBytoveDomy
        Me.BLayoutControlItemBytoveDomy.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItemBytoveDomy.Name = "BLayoutControlItemBytoveDomy"
        Me.BLayoutControlItemBytoveDomy.Size = New System.Drawing.Size(601, 30)
        resources.ApplyResources(Me.BLayoutControlItemBytoveDomy, "BLayoutControlItemBytoveDomy")
        Me.BLayoutControlItemBytoveDomy.TextSize = New System.Drawing.Size(63, 13)
        '
        'BDateEditKDatumu
        '
        resources.ApplyResources(Me.BDateEditKDatumu, "BDateEditKDatumu")
        Me.BDateEditKDatumu.EnterIndex = 0
        Me.BDateEditKDatumu.EnterStop = False
        Me.BDateEditKDatumu.HodnotaAutomatickyPamatat = False
        Me.BDateEditKDatumu.Name = "BDateEditKDatumu"
        Me.BDateEditKDatumu.NoUpAndDown = True
        Me.BDateEditKDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditKDatumu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditKDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditKDatumu.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditKDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditKDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditKDatumu.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemKDatumu
        '
        Me.BLayoutControlItemKDatumu.Control = Me.BDateEditKDatumu
        Me.BLayoutControlItemKDatumu.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItemKDatumu.Name = "BLayoutControlItemKDatumu"
        Me.BLayoutControlItemKDatumu.Size = New System.Drawing.Size(220, 30)
        resources.ApplyResources(Me.BLayoutControlItemKDatumu, "BLayoutControlItemKDatumu")
        Me.BLayoutControlItemKDatumu.TextSize = New System.Drawing.Size(63, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(220, 60)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(381, 30)
        '
        'BDateEditDatumDo
        '
        resources.ApplyResources(Me.BDateEditDatumDo, "BDateEditDatumDo")
        Me.BDateEditDatumDo.EnterIndex = 0
        Me.BDateEditDatumDo.EnterStop = False
        Me.BDateEditDatumDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumDo.Name = "BDateEditDatumDo"
        Me.BDateEditDatumDo.NoUpAndDown = True
        Me.BDateEditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDo.StyleController = Me.BLayoutControl1
        '
        'layDatumDo
        '
        Me.layDatumDo.Control = Me.BDateEditDatumDo
        Me.layDatumDo.Location = New System.Drawing.Point(0, 120)
        Me.layDatumDo.Name = "layDatumDo"
        Me.layDatumDo.Size = New System.Drawing.Size(220, 30)
        resources.ApplyResources(Me.layDatumDo, "layDatumDo")
        Me.layDatumDo.TextSize = New System.Drawing.Size(63, 13)
        '
        'BDateEditDatumOd
        '
        resources.ApplyResources(Me.BDateEditDatumOd, "BDateEditDatumOd")
        Me.BDateEditDatumOd.EnterIndex = 0
        Me.BDateEditDatumOd.EnterStop = False
        Me.BDateEditDatumOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumOd.Name = "BDateEditDatumOd"
        Me.BDateEditDatumOd.NoUpAndDown = True
        Me.BDateEditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumOd.StyleController = Me.BLayoutControl1
        '
        'layDatumOd
        '
        Me.layDatumOd.Control = Me.BDateEditDatumOd
        Me.layDatumOd.Location = New System.Drawing.Point(0, 90)
        Me.layDatumOd.Name = "layDatumOd"
        Me.layDatumOd.Size = New System.Drawing.Size(220, 30)
        resources.ApplyResources(Me.layDatumOd, "layDatumOd")
        Me.layDatumOd.TextSize = New System.Drawing.Size(63, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(220, 90)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(381, 60)
        '
        'BCheckedComboBoxEditZodpovedni
        '
        Me.BCheckedComboBoxEditZodpovedni.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditZodpovedni.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckedComboBoxEditZodpovedni, "BCheckedComboBoxEditZodpovedni")
        Me.BCheckedComboBoxEditZodpovedni.Name = "BCheckedComboBoxEditZodpovedni"
        Me.BCheckedComboBoxEditZodpovedni.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditZodpovedni.NoUpAndDown = False
        Me.BCheckedComboBoxEditZodpovedni.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditZodpovedni.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditZodpovedni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditZodpovedni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditZodpovedni.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditZodpovedni.StyleController = Me.BLayoutControl1
        '
        'layZodpovedni
        '
        Me.layZodpovedni.Control = Me.BCheckedComboBoxEditZodpovedni
        Me.layZodpovedni.Location = New System.Drawing.Point(0, 150)
        Me.layZodpovedni.Name = "layZodpovedni"
        Me.layZodpovedni.Size = New System.Drawing.Size(332, 30)
        resources.ApplyResources(Me.layZodpovedni, "layZodpovedni")
        Me.layZodpovedni.TextSize = New System.Drawing.Size(63, 13)
        '
        'BCheckEditZodpovednychZKalendara
        '
        Me.BCheckEditZodpovednychZKalendara.EnterIndex = 0
        Me.BCheckEditZodpovednychZKalendara.EnterStop = False
        Me.BCheckEditZodpovednychZKalendara.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditZodpovednychZKalendara, "BCheckEditZodpovednychZKalendara")
        Me.BCheckEditZodpovednychZKalendara.Name = "BCheckEditZodpovednychZKalendara"
        Me.BCheckEditZodpovednychZKalendara.Properties.Caption = resources.GetString("BCheckEditZodpovednychZKalendara.Properties.Caption")
        Me.BCheckEditZodpovednychZKalendara.StyleController = Me.BLayoutControl1
        '
        'layCheckZodpovednychZKalendara
        '
        Me.layCheckZodpovednychZKalendara.Control = Me.BCheckEditZodpovednychZKalendara
        Me.layCheckZodpovednychZKalendara.Location = New System.Drawing.Point(174, 180)
        Me.layCheckZodpovednychZKalendara.Name = "layCheckZodpovednychZKalendara"
        Me.layCheckZodpovednychZKalendara.Size = New System.Drawing.Size(201, 30)
        Me.layCheckZodpovednychZKalendara.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(332, 150)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(269, 30)
        '
        'BCheckEditDatumZKalendara
        '
        Me.BCheckEditDatumZKalendara.EnterIndex = 0
        Me.BCheckEditDatumZKalendara.EnterStop = False
        Me.BCheckEditDatumZKalendara.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditDatumZKalendara, "BCheckEditDatumZKalendara")
        Me.BCheckEditDatumZKalendara.Name = "BCheckEditDatumZKalendara"
        Me.BCheckEditDatumZKalendara.Properties.Caption = resources.GetString("BCheckEditDatumZKalendara.Properties.Caption")
        Me.BCheckEditDatumZKalendara.StyleController = Me.BLayoutControl1
        '
        'layDatumZKalendara
        '
        Me.layDatumZKalendara.Control = Me.BCheckEditDatumZKalendara
        Me.layDatumZKalendara.Location = New System.Drawing.Point(0, 180)
        Me.layDatumZKalendara.Name = "layDatumZKalendara"
        Me.layDatumZKalendara.Size = New System.Drawing.Size(174, 30)
        Me.layDatumZKalendara.TextVisible = False
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 280)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(601, 71)
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButton1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 351)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(601, 32)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'SposobVyberuZaznamov
        '
        Me.SposobVyberuZaznamov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.SposobVyberuZaznamov, "SposobVyberuZaznamov")
        Me.SposobVyberuZaznamov.Name = "SposobVyberuZaznamov"
        Me.SposobVyberuZaznamov.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SposobVyberuZaznamov.Properties.Appearance.Options.UseBackColor = True
        Me.SposobVyberuZaznamov.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SposobVyberuZaznamov.Properties.Columns = 2
        Me.SposobVyberuZaznamov.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.SposobVyberuZaznamov
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 210)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(601, 70)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(601, 70)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(601, 70)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.TextVisible = False
        '
        'TlacakCrm1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLabel1)
        Me.Name = "TlacakCrm1"
        Me.Controls.SetChildIndex(Me.BLabel1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditZaznam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZaznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditBytoveDomy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemBytoveDomy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKDatumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditZodpovedni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZodpovedni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZodpovednychZKalendara.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCheckZodpovednychZKalendara, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDatumZKalendara.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumZKalendara, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SposobVyberuZaznamov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BGridLookUpEditZaznam As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemZaznam As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditBytoveDomy As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemBytoveDomy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditKDatumu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemKDatumu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents layDatumOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layDatumDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditZodpovedni As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents layZodpovedni As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZodpovednychZKalendara As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layCheckZodpovednychZKalendara As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditDatumZKalendara As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layDatumZKalendara As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SposobVyberuZaznamov As ObneDor.Fw.Win.bRadioGroupVyberZGridu
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem

End Class

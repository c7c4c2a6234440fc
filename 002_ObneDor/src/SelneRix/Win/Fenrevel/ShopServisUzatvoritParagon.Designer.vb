Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ShopServisUzatvoritParagon
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopServisUzatvoritParagon))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditIdTransakcieQrKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditIdTransakcieTerminal = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUid = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditDruhPlatidla = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditVytvoritPlatbu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BComboBoxEditStav = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BTextEditID = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumCas = New ObneDor.Fw.Win.bDateEdit()
        Me.BSpinEditUzavierka = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinEditCislo = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDatumCas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUzavierka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemID = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layVytvoritPlatbu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDruhPlatidla = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layUID = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layIdTransakcieTerminal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layIdTransakcieQrKod = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditIdTransakcieQrKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIdTransakcieTerminal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhPlatidla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVytvoritPlatbu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditUzavierka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatumCas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUzavierka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVytvoritPlatbu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDruhPlatidla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layIdTransakcieTerminal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layIdTransakcieQrKod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditIdTransakcieQrKod)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditIdTransakcieTerminal)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditUid)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDruhPlatidla)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditVytvoritPlatbu)
        Me.BLayoutControlMain.Controls.Add(Me.BComboBoxEditStav)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditID)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumCas)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditUzavierka)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditCislo)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(667, 89, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(444, 307)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditIdTransakcieQrKod
        '
        Me.BTextEditIdTransakcieQrKod.EnterIndex = 0
        Me.BTextEditIdTransakcieQrKod.EnterStop = False
        Me.BTextEditIdTransakcieQrKod.HodnotaAutomatickyPamatat = False
        Me.BTextEditIdTransakcieQrKod.Location = New System.Drawing.Point(121, 200)
        Me.BTextEditIdTransakcieQrKod.Name = "BTextEditIdTransakcieQrKod"
        Me.BTextEditIdTransakcieQrKod.NoUpAndDown = True
        Me.BTextEditIdTransakcieQrKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditIdTransakcieQrKod.Size = New System.Drawing.Size(311, 20)
        Me.BTextEditIdTransakcieQrKod.StyleController = Me.BLayoutControlMain
        Me.BTextEditIdTransakcieQrKod.TabIndex = 15
        '
        'BTextEditIdTransakcieTerminal
        '
        Me.BTextEditIdTransakcieTerminal.EnterIndex = 0
        Me.BTextEditIdTransakcieTerminal.EnterStop = False
        Me.BTextEditIdTransakcieTerminal.HodnotaAutomatickyPamatat = False
        Me.BTextEditIdTransakcieTerminal.Location = New System.Drawing.Point(121, 176)
        Me.BTextEditIdTransakcieTerminal.Name = "BTextEditIdTransakcieTerminal"
        Me.BTextEditIdTransakcieTerminal.NoUpAndDown = True
        Me.BTextEditIdTransakcieTerminal.ReadOnlyKeepNormalColors = True
        Me.BTextEditIdTransakcieTerminal.Size = New System.Drawing.Size(311, 20)
        Me.BTextEditIdTransakcieTerminal.StyleController = Me.BLayoutControlMain
        Me.BTextEditIdTransakcieTerminal.TabIndex = 14
        '
        'BTextEditUid
        '
        Me.BTextEditUid.EnterIndex = 0
        Me.BTextEditUid.EnterStop = False
        Me.BTextEditUid.HodnotaAutomatickyPamatat = False
        Me.BTextEditUid.Location = New System.Drawing.Point(95, 101)
        Me.BTextEditUid.Name = "BTextEditUid"
        Me.BTextEditUid.NoUpAndDown = True
        Me.BTextEditUid.ReadOnlyKeepNormalColors = True
        Me.BTextEditUid.Size = New System.Drawing.Size(337, 20)
        Me.BTextEditUid.StyleController = Me.BLayoutControlMain
        Me.BTextEditUid.TabIndex = 13
        '
        'BLookUpEditDruhPlatidla
        '
        Me.BLookUpEditDruhPlatidla.DajLenPrezeranie = False
        Me.BLookUpEditDruhPlatidla.EditValueObject = Nothing
        Me.BLookUpEditDruhPlatidla.EnterIndex = 0
        Me.BLookUpEditDruhPlatidla.EnterStop = False
        Me.BLookUpEditDruhPlatidla.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditDruhPlatidla.Location = New System.Drawing.Point(306, 152)
        Me.BLookUpEditDruhPlatidla.Name = "BLookUpEditDruhPlatidla"
        Me.BLookUpEditDruhPlatidla.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhPlatidla.NoUpAndDown = True
        Me.BLookUpEditDruhPlatidla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDruhPlatidla.Size = New System.Drawing.Size(126, 20)
        Me.BLookUpEditDruhPlatidla.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditDruhPlatidla.TabIndex = 12
        Me.BLookUpEditDruhPlatidla.VypniTriBodkyTlacitka = False
        '
        'BCheckEditVytvoritPlatbu
        '
        Me.BCheckEditVytvoritPlatbu.EnterIndex = 0
        Me.BCheckEditVytvoritPlatbu.EnterStop = False
        Me.BCheckEditVytvoritPlatbu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVytvoritPlatbu.Location = New System.Drawing.Point(12, 152)
        Me.BCheckEditVytvoritPlatbu.Name = "BCheckEditVytvoritPlatbu"
        Me.BCheckEditVytvoritPlatbu.Properties.Caption = "Vytvoriť platbu"
        Me.BCheckEditVytvoritPlatbu.Size = New System.Drawing.Size(207, 20)
        Me.BCheckEditVytvoritPlatbu.StyleController = Me.BLayoutControlMain
        Me.BCheckEditVytvoritPlatbu.TabIndex = 11
        '
        'BComboBoxEditStav
        '
        Me.BComboBoxEditStav.EnterIndex = 0
        Me.BComboBoxEditStav.EnterStop = False
        Me.BComboBoxEditStav.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditStav.Location = New System.Drawing.Point(306, 53)
        Me.BComboBoxEditStav.Name = "BComboBoxEditStav"
        Me.BComboBoxEditStav.NoUpAndDown = False
        Me.BComboBoxEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditStav.Properties.Items.AddRange(New Object() {"", "U", "E"})
        Me.BComboBoxEditStav.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditStav.Size = New System.Drawing.Size(126, 20)
        Me.BComboBoxEditStav.StyleController = Me.BLayoutControlMain
        Me.BComboBoxEditStav.TabIndex = 10
        '
        'BTextEditID
        '
        Me.BTextEditID.EnterIndex = 0
        Me.BTextEditID.EnterStop = False
        Me.BTextEditID.HodnotaAutomatickyPamatat = False
        Me.BTextEditID.Location = New System.Drawing.Point(95, 77)
        Me.BTextEditID.Name = "BTextEditID"
        Me.BTextEditID.NoUpAndDown = True
        Me.BTextEditID.ReadOnlyKeepNormalColors = True
        Me.BTextEditID.Size = New System.Drawing.Size(337, 20)
        Me.BTextEditID.StyleController = Me.BLayoutControlMain
        Me.BTextEditID.TabIndex = 9
        '
        'BDateEditDatumCas
        '
        Me.BDateEditDatumCas.EditValue = Nothing
        Me.BDateEditDatumCas.EnterIndex = 0
        Me.BDateEditDatumCas.EnterStop = False
        Me.BDateEditDatumCas.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumCas.Location = New System.Drawing.Point(95, 53)
        Me.BDateEditDatumCas.Name = "BDateEditDatumCas"
        Me.BDateEditDatumCas.NoUpAndDown = True
        Me.BDateEditDatumCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumCas.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumCas.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumCas.Properties.DisplayFormat.FormatString = "g"
        Me.BDateEditDatumCas.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumCas.Properties.EditFormat.FormatString = "g"
        Me.BDateEditDatumCas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumCas.Properties.Mask.EditMask = "g"
        Me.BDateEditDatumCas.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BDateEditDatumCas.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumCas.Size = New System.Drawing.Size(124, 20)
        Me.BDateEditDatumCas.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumCas.TabIndex = 8
        '
        'BSpinEditUzavierka
        '
        Me.BSpinEditUzavierka.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditUzavierka.Location = New System.Drawing.Point(306, 29)
        Me.BSpinEditUzavierka.Name = "BSpinEditUzavierka"
        Me.BSpinEditUzavierka.NoUpAndDown = True
        Me.BSpinEditUzavierka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditUzavierka.Size = New System.Drawing.Size(126, 20)
        Me.BSpinEditUzavierka.StyleController = Me.BLayoutControlMain
        Me.BSpinEditUzavierka.TabIndex = 7
        '
        'BSpinEditCislo
        '
        Me.BSpinEditCislo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditCislo.Location = New System.Drawing.Point(95, 29)
        Me.BSpinEditCislo.Name = "BSpinEditCislo"
        Me.BSpinEditCislo.NoUpAndDown = True
        Me.BSpinEditCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditCislo.Size = New System.Drawing.Size(124, 20)
        Me.BSpinEditCislo.StyleController = Me.BLayoutControlMain
        Me.BSpinEditCislo.TabIndex = 6
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(329, 273)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(103, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(223, 273)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(102, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 4
        Me.BSimpleButtonOK.Text = "Uzatvoriť"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItemCislo, Me.BLayoutControlItemDatumCas, Me.BLayoutControlItemUzavierka, Me.BLayoutControlItemID, Me.BLayoutControlItemStav, Me.SimpleLabelItem1, Me.BEmptySpaceItem1, Me.SimpleLabelItem2, Me.layVytvoritPlatbu, Me.layDruhPlatidla, Me.layUID, Me.layIdTransakcieTerminal, Me.layIdTransakcieQrKod})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(444, 307)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 212)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(424, 49)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 261)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(211, 26)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonOK
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(211, 261)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(106, 26)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(317, 261)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(107, 26)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemCislo
        '
        Me.BLayoutControlItemCislo.Control = Me.BSpinEditCislo
        Me.BLayoutControlItemCislo.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemCislo.Name = "BLayoutControlItemCislo"
        Me.BLayoutControlItemCislo.Size = New System.Drawing.Size(211, 24)
        Me.BLayoutControlItemCislo.Text = "Číslo dokladu"
        Me.BLayoutControlItemCislo.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItemDatumCas
        '
        Me.BLayoutControlItemDatumCas.Control = Me.BDateEditDatumCas
        Me.BLayoutControlItemDatumCas.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemDatumCas.Name = "BLayoutControlItemDatumCas"
        Me.BLayoutControlItemDatumCas.Size = New System.Drawing.Size(211, 24)
        Me.BLayoutControlItemDatumCas.Text = "Uzatvorenie"
        Me.BLayoutControlItemDatumCas.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItemUzavierka
        '
        Me.BLayoutControlItemUzavierka.Control = Me.BSpinEditUzavierka
        Me.BLayoutControlItemUzavierka.Location = New System.Drawing.Point(211, 17)
        Me.BLayoutControlItemUzavierka.Name = "BLayoutControlItemUzavierka"
        Me.BLayoutControlItemUzavierka.Size = New System.Drawing.Size(213, 24)
        Me.BLayoutControlItemUzavierka.Text = "Číslo uzávierky"
        Me.BLayoutControlItemUzavierka.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItemID
        '
        Me.BLayoutControlItemID.Control = Me.BTextEditID
        Me.BLayoutControlItemID.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItemID.Name = "BLayoutControlItemID"
        Me.BLayoutControlItemID.Size = New System.Drawing.Size(424, 24)
        Me.BLayoutControlItemID.Text = "EFox ID"
        Me.BLayoutControlItemID.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItemStav
        '
        Me.BLayoutControlItemStav.Control = Me.BComboBoxEditStav
        Me.BLayoutControlItemStav.Location = New System.Drawing.Point(211, 41)
        Me.BLayoutControlItemStav.Name = "BLayoutControlItemStav"
        Me.BLayoutControlItemStav.Size = New System.Drawing.Size(213, 24)
        Me.BLayoutControlItemStav.Text = "Stav"
        Me.BLayoutControlItemStav.TextSize = New System.Drawing.Size(71, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(424, 17)
        Me.SimpleLabelItem1.Text = "Paragón"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 113)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(424, 10)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 123)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(424, 17)
        Me.SimpleLabelItem2.Text = "Platby"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(71, 13)
        '
        'layVytvoritPlatbu
        '
        Me.layVytvoritPlatbu.Control = Me.BCheckEditVytvoritPlatbu
        Me.layVytvoritPlatbu.Location = New System.Drawing.Point(0, 140)
        Me.layVytvoritPlatbu.Name = "layVytvoritPlatbu"
        Me.layVytvoritPlatbu.Size = New System.Drawing.Size(211, 24)
        Me.layVytvoritPlatbu.Text = "Vytvoriť platbu"
        Me.layVytvoritPlatbu.TextVisible = False
        '
        'layDruhPlatidla
        '
        Me.layDruhPlatidla.Control = Me.BLookUpEditDruhPlatidla
        Me.layDruhPlatidla.Location = New System.Drawing.Point(211, 140)
        Me.layDruhPlatidla.Name = "layDruhPlatidla"
        Me.layDruhPlatidla.Size = New System.Drawing.Size(213, 24)
        Me.layDruhPlatidla.Text = "Druh platidla"
        Me.layDruhPlatidla.TextSize = New System.Drawing.Size(71, 13)
        '
        'layUID
        '
        Me.layUID.Control = Me.BTextEditUid
        Me.layUID.Location = New System.Drawing.Point(0, 89)
        Me.layUID.Name = "layUID"
        Me.layUID.Size = New System.Drawing.Size(424, 24)
        Me.layUID.Text = "UID"
        Me.layUID.TextSize = New System.Drawing.Size(71, 13)
        '
        'layIdTransakcieTerminal
        '
        Me.layIdTransakcieTerminal.Control = Me.BTextEditIdTransakcieTerminal
        Me.layIdTransakcieTerminal.Location = New System.Drawing.Point(0, 164)
        Me.layIdTransakcieTerminal.Name = "layIdTransakcieTerminal"
        Me.layIdTransakcieTerminal.Size = New System.Drawing.Size(424, 24)
        Me.layIdTransakcieTerminal.Text = "ID transakcie terminál"
        Me.layIdTransakcieTerminal.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layIdTransakcieTerminal.TextSize = New System.Drawing.Size(104, 13)
        Me.layIdTransakcieTerminal.TextToControlDistance = 5
        '
        'layIdTransakcieQrKod
        '
        Me.layIdTransakcieQrKod.Control = Me.BTextEditIdTransakcieQrKod
        Me.layIdTransakcieQrKod.CustomizationFormText = "ID transakcie QR kód  "
        Me.layIdTransakcieQrKod.Location = New System.Drawing.Point(0, 188)
        Me.layIdTransakcieQrKod.Name = "layIdTransakcieQrKod"
        Me.layIdTransakcieQrKod.Size = New System.Drawing.Size(424, 24)
        Me.layIdTransakcieQrKod.Text = "ID transakcie QR kód "
        Me.layIdTransakcieQrKod.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layIdTransakcieQrKod.TextSize = New System.Drawing.Size(104, 13)
        Me.layIdTransakcieQrKod.TextToControlDistance = 5
        '
        'ShopServisUzatvoritParagon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(444, 307)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ShopServisUzatvoritParagon"
        Me.Text = "Uzatvorenie dát"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditIdTransakcieQrKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIdTransakcieTerminal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhPlatidla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVytvoritPlatbu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditUzavierka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatumCas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUzavierka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVytvoritPlatbu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDruhPlatidla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layIdTransakcieTerminal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layIdTransakcieQrKod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumCas As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BSpinEditUzavierka As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BSpinEditCislo As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItemCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemUzavierka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDatumCas As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditID As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemID As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BComboBoxEditStav As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents BLayoutControlItemStav As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditVytvoritPlatbu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layVytvoritPlatbu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDruhPlatidla As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents layDruhPlatidla As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditUid As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layUID As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditIdTransakcieQrKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditIdTransakcieTerminal As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layIdTransakcieTerminal As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layIdTransakcieQrKod As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

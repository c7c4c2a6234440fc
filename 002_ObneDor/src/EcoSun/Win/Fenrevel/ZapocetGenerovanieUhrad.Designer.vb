Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZapocetGenerovanieUhrad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZapocetGenerovanieUhrad))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditDruh = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditUcet = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGenerovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemGenerovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDruh = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.ButtonEditKurz = New ObneDor.EcoSun.Win.bButtonEditKurz()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemGenerovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.ButtonEditKurz)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDruh)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUcet)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonGenerovat)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(543, 52, 450, 400))
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(488, 153)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.Location = New System.Drawing.Point(317, 12)
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.Mask.EditMask = "f0"
        Me.BTextEditCislo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.Size = New System.Drawing.Size(159, 20)
        Me.BTextEditCislo.StyleController = Me.BLayoutControlMain
        Me.BTextEditCislo.TabIndex = 10
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(78, 36)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(159, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum.TabIndex = 9
        '
        'BLookUpEditDruh
        '
        Me.BLookUpEditDruh.DajLenPrezeranie = False
        Me.BLookUpEditDruh.EditValueObject = Nothing
        Me.BLookUpEditDruh.EnterIndex = 0
        Me.BLookUpEditDruh.EnterStop = False
        Me.BLookUpEditDruh.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditDruh.Location = New System.Drawing.Point(78, 12)
        Me.BLookUpEditDruh.Name = "BLookUpEditDruh"
        Me.BLookUpEditDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruh.NoUpAndDown = True
        Me.BLookUpEditDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDruh.Size = New System.Drawing.Size(159, 20)
        Me.BLookUpEditDruh.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditDruh.TabIndex = 8
        Me.BLookUpEditDruh.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcet
        '
        Me.BLookUpEditUcet.DajLenPrezeranie = False
        Me.BLookUpEditUcet.EditValueObject = Nothing
        Me.BLookUpEditUcet.EnterIndex = 0
        Me.BLookUpEditUcet.EnterStop = False
        Me.BLookUpEditUcet.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditUcet.Location = New System.Drawing.Point(317, 36)
        Me.BLookUpEditUcet.Name = "BLookUpEditUcet"
        Me.BLookUpEditUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcet.NoUpAndDown = True
        Me.BLookUpEditUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUcet.Size = New System.Drawing.Size(159, 20)
        Me.BLookUpEditUcet.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditUcet.TabIndex = 7
        Me.BLookUpEditUcet.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(363, 119)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(113, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonGenerovat
        '
        Me.BSimpleButtonGenerovat.EnterIndex = 0
        Me.BSimpleButtonGenerovat.EnterMoveNextControl = False
        Me.BSimpleButtonGenerovat.EnterStop = False
        Me.BSimpleButtonGenerovat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGenerovat.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonGenerovat.Location = New System.Drawing.Point(246, 119)
        Me.BSimpleButtonGenerovat.Name = "BSimpleButtonGenerovat"
        Me.BSimpleButtonGenerovat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerovat.Size = New System.Drawing.Size(113, 22)
        Me.BSimpleButtonGenerovat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonGenerovat.TabIndex = 4
        Me.BSimpleButtonGenerovat.Text = "Generovať"
        '
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemGenerovat, Me.LayoutControlItemZrusit, Me.EmptySpaceItem3, Me.EmptySpaceItem1, Me.LayoutControlItemCislo, Me.EmptySpaceItem2, Me.LayoutControlItemDruh, Me.LayoutControlItemUcet, Me.LayoutControlItemDatum, Me.BLayoutControlItem1})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(488, 153)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'LayoutControlItemGenerovat
        '
        Me.LayoutControlItemGenerovat.Control = Me.BSimpleButtonGenerovat
        Me.LayoutControlItemGenerovat.Location = New System.Drawing.Point(234, 107)
        Me.LayoutControlItemGenerovat.Name = "LayoutControlItemGenerovat"
        Me.LayoutControlItemGenerovat.Size = New System.Drawing.Size(117, 26)
        Me.LayoutControlItemGenerovat.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemGenerovat.TextVisible = False
        '
        'LayoutControlItemZrusit
        '
        Me.LayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItemZrusit.Location = New System.Drawing.Point(351, 107)
        Me.LayoutControlItemZrusit.Name = "LayoutControlItemZrusit"
        Me.LayoutControlItemZrusit.Size = New System.Drawing.Size(117, 26)
        Me.LayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZrusit.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 107)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(234, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(468, 35)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemCislo
        '
        Me.LayoutControlItemCislo.Control = Me.BTextEditCislo
        Me.LayoutControlItemCislo.Location = New System.Drawing.Point(239, 0)
        Me.LayoutControlItemCislo.Name = "LayoutControlItemCislo"
        Me.LayoutControlItemCislo.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItemCislo.Text = "Číslo dokladu"
        Me.LayoutControlItemCislo.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(229, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemDruh
        '
        Me.LayoutControlItemDruh.Control = Me.BLookUpEditDruh
        Me.LayoutControlItemDruh.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDruh.Name = "LayoutControlItemDruh"
        Me.LayoutControlItemDruh.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItemDruh.Text = "Druh dokladu"
        Me.LayoutControlItemDruh.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItemUcet
        '
        Me.LayoutControlItemUcet.Control = Me.BLookUpEditUcet
        Me.LayoutControlItemUcet.Location = New System.Drawing.Point(239, 24)
        Me.LayoutControlItemUcet.Name = "LayoutControlItemUcet"
        Me.LayoutControlItemUcet.Size = New System.Drawing.Size(229, 48)
        Me.LayoutControlItemUcet.Text = "Účet"
        Me.LayoutControlItemUcet.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItemDatum
        '
        Me.LayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.LayoutControlItemDatum.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemDatum.Name = "LayoutControlItemDatum"
        Me.LayoutControlItemDatum.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItemDatum.Text = "Dátum"
        Me.LayoutControlItemDatum.TextSize = New System.Drawing.Size(63, 13)
        '
        'ButtonEditKurz
        '
        Me.ButtonEditKurz.CheckButtonZadavatVMene = Nothing
        Me.ButtonEditKurz.CheckEditCM = Nothing
        Me.ButtonEditKurz.DateEditDatumKurzu = Nothing
        Me.ButtonEditKurz.EditForm = Nothing
        Me.ButtonEditKurz.EnterIndex = 0
        Me.ButtonEditKurz.EnterStop = False
        Me.ButtonEditKurz.HodnotaAutomatickyPamatat = False
        Me.ButtonEditKurz.Location = New System.Drawing.Point(78, 60)
        Me.ButtonEditKurz.LookUpEditMena = Nothing
        Me.ButtonEditKurz.MenaKurzu = Nothing
        Me.ButtonEditKurz.Name = "ButtonEditKurz"
        Me.ButtonEditKurz.NeaktualizujKurz = False
        Me.ButtonEditKurz.NoUpAndDown = True
        Me.ButtonEditKurz.Properties.Appearance.Options.UseTextOptions = True
        Me.ButtonEditKurz.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ButtonEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditKurz.Size = New System.Drawing.Size(159, 20)
        Me.ButtonEditKurz.StyleController = Me.BLayoutControlMain
        Me.ButtonEditKurz.TabIndex = 11
        Me.ButtonEditKurz.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.ButtonEditKurz
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(229, 24)
        Me.BLayoutControlItem1.Text = "Kurz"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(63, 13)
        '
        'ZapocetGenerovanieUhrad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(488, 153)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ZapocetGenerovanieUhrad"
        Me.Text = "Zápočet - generovanie úhrad"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemGenerovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonGenerovat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemGenerovat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditUcet As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemUcet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDruh As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemDruh As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents ButtonEditKurz As ObneDor.EcoSun.Win.bButtonEditKurz
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

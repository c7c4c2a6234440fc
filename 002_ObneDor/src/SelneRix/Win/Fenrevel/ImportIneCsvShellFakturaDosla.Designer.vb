Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportIneCsvShellFakturaDosla
    Inherits Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportIneCsvShellFakturaDosla))
        Me.BLayoutControlMain = New Fw.Win.bLayoutControl()
        Me.BButtonEditAdresar = New Fw.Win.bButtonEdit()
        Me.BSimpleButtonZrusit = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonImport = New Fw.Win.bSimpleButton()
        Me.BButtonEditSubor = New Fw.Win.bButtonEdit()
        Me.BLookUpEditTypDokladu = New Fw.Win.bLookUpEdit()
        Me.BLookUpEditDodavatel = New Fw.Win.bLookUpEdit()
        Me.BTextEditVsShell = New Fw.Win.bTextEdit()
        Me.BTextEditDatumP = New Fw.Win.bTextEdit()
        Me.Root = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemImport = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresar = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDodavatel = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVsShell = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDatumP = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypDokladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemSubor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditJedenSubor = New Fw.Win.bCheckEdit()
        Me.layJedenSubor = New Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDodavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVsShell.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDatumP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVsShell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatumP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditJedenSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layJedenSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditAdresar)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonImport)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditSubor)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDodavatel)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditVsShell)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDatumP)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditJedenSubor)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(803, 29, 650, 400))
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(539, 158)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BButtonEditAdresar
        '
        Me.BButtonEditAdresar.EnterIndex = 0
        Me.BButtonEditAdresar.EnterStop = False
        Me.BButtonEditAdresar.HodnotaAutomatickyPamatat = True
        Me.BButtonEditAdresar.Location = New System.Drawing.Point(82, 12)
        Me.BButtonEditAdresar.Name = "BButtonEditAdresar"
        Me.BButtonEditAdresar.NoUpAndDown = True
        Me.BButtonEditAdresar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditAdresar.Size = New System.Drawing.Size(445, 20)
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
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(344, 108)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(183, 22)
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
        Me.BSimpleButtonImport.Location = New System.Drawing.Point(244, 108)
        Me.BSimpleButtonImport.Name = "BSimpleButtonImport"
        Me.BSimpleButtonImport.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImport.Size = New System.Drawing.Size(96, 22)
        Me.BSimpleButtonImport.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonImport.TabIndex = 4
        Me.BSimpleButtonImport.Text = "Spustiť import"
        '
        'BButtonEditSubor
        '
        Me.BButtonEditSubor.EnterIndex = 0
        Me.BButtonEditSubor.EnterStop = False
        Me.BButtonEditSubor.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSubor.Location = New System.Drawing.Point(82, 60)
        Me.BButtonEditSubor.Name = "BButtonEditSubor"
        Me.BButtonEditSubor.NoUpAndDown = True
        Me.BButtonEditSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSubor.Size = New System.Drawing.Size(54, 20)
        Me.BButtonEditSubor.StyleController = Me.BLayoutControlMain
        Me.BButtonEditSubor.TabIndex = 6
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladu.Location = New System.Drawing.Point(82, 36)
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu.Size = New System.Drawing.Size(158, 20)
        Me.BLookUpEditTypDokladu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu.TabIndex = 7
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDodavatel
        '
        Me.BLookUpEditDodavatel.DajLenPrezeranie = False
        Me.BLookUpEditDodavatel.EditValueObject = Nothing
        Me.BLookUpEditDodavatel.EnterIndex = 0
        Me.BLookUpEditDodavatel.EnterStop = False
        Me.BLookUpEditDodavatel.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditDodavatel.Location = New System.Drawing.Point(314, 60)
        Me.BLookUpEditDodavatel.Name = "BLookUpEditDodavatel"
        Me.BLookUpEditDodavatel.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDodavatel.NoUpAndDown = True
        Me.BLookUpEditDodavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDodavatel.Size = New System.Drawing.Size(213, 20)
        Me.BLookUpEditDodavatel.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditDodavatel.TabIndex = 7
        Me.BLookUpEditDodavatel.VypniTriBodkyTlacitka = False
        '
        'BTextEditVsShell
        '
        Me.BTextEditVsShell.EnterIndex = 0
        Me.BTextEditVsShell.EnterStop = False
        Me.BTextEditVsShell.HodnotaAutomatickyPamatat = True
        Me.BTextEditVsShell.Location = New System.Drawing.Point(314, 36)
        Me.BTextEditVsShell.Name = "BTextEditVsShell"
        Me.BTextEditVsShell.NoUpAndDown = True
        Me.BTextEditVsShell.ReadOnlyKeepNormalColors = True
        Me.BTextEditVsShell.Size = New System.Drawing.Size(213, 20)
        Me.BTextEditVsShell.StyleController = Me.BLayoutControlMain
        Me.BTextEditVsShell.TabIndex = 174
        '
        'BTextEditDatumP
        '
        Me.BTextEditDatumP.EnterIndex = 0
        Me.BTextEditDatumP.EnterStop = False
        Me.BTextEditDatumP.HodnotaAutomatickyPamatat = True
        Me.BTextEditDatumP.Location = New System.Drawing.Point(324, 84)
        Me.BTextEditDatumP.Name = "BTextEditDatumP"
        Me.BTextEditDatumP.NoUpAndDown = True
        Me.BTextEditDatumP.ReadOnlyKeepNormalColors = True
        Me.BTextEditDatumP.Size = New System.Drawing.Size(203, 20)
        Me.BTextEditDatumP.StyleController = Me.BLayoutControlMain
        Me.BTextEditDatumP.TabIndex = 174
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemImport, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemAdresar, Me.BLayoutControlItemDodavatel, Me.BLayoutControlItemVsShell, Me.BLayoutControlItemDatumP, Me.BLayoutControlItemTypDokladu, Me.BLayoutControlItemSubor, Me.SimpleLabelItem1, Me.EmptySpaceItem3, Me.layJedenSubor})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(539, 158)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemImport
        '
        Me.BLayoutControlItemImport.Control = Me.BSimpleButtonImport
        Me.BLayoutControlItemImport.Location = New System.Drawing.Point(232, 96)
        Me.BLayoutControlItemImport.Name = "BLayoutControlItemImport"
        Me.BLayoutControlItemImport.Size = New System.Drawing.Size(100, 42)
        Me.BLayoutControlItemImport.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemImport.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(332, 96)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(187, 42)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemAdresar
        '
        Me.BLayoutControlItemAdresar.Control = Me.BButtonEditAdresar
        Me.BLayoutControlItemAdresar.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemAdresar.Name = "BLayoutControlItemAdresar"
        Me.BLayoutControlItemAdresar.Size = New System.Drawing.Size(519, 24)
        Me.BLayoutControlItemAdresar.Text = "Adresár"
        Me.BLayoutControlItemAdresar.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItemDodavatel
        '
        Me.BLayoutControlItemDodavatel.Control = Me.BLookUpEditDodavatel
        Me.BLayoutControlItemDodavatel.CustomizationFormText = "Typ dokladu"
        Me.BLayoutControlItemDodavatel.Location = New System.Drawing.Point(232, 48)
        Me.BLayoutControlItemDodavatel.Name = "BLayoutControlItemDodavatel"
        Me.BLayoutControlItemDodavatel.Size = New System.Drawing.Size(287, 24)
        Me.BLayoutControlItemDodavatel.Text = "Dodávateľ"
        Me.BLayoutControlItemDodavatel.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItemVsShell
        '
        Me.BLayoutControlItemVsShell.Control = Me.BTextEditVsShell
        Me.BLayoutControlItemVsShell.CustomizationFormText = "VS  shell"
        Me.BLayoutControlItemVsShell.Location = New System.Drawing.Point(232, 24)
        Me.BLayoutControlItemVsShell.Name = "BLayoutControlItemVsShell"
        Me.BLayoutControlItemVsShell.Size = New System.Drawing.Size(287, 24)
        Me.BLayoutControlItemVsShell.Text = "VS  Shell"
        Me.BLayoutControlItemVsShell.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItemDatumP
        '
        Me.BLayoutControlItemDatumP.Control = Me.BTextEditDatumP
        Me.BLayoutControlItemDatumP.CustomizationFormText = "VS  Shell"
        Me.BLayoutControlItemDatumP.Location = New System.Drawing.Point(232, 72)
        Me.BLayoutControlItemDatumP.Name = "BLayoutControlItemDatumP"
        Me.BLayoutControlItemDatumP.Size = New System.Drawing.Size(287, 24)
        Me.BLayoutControlItemDatumP.Text = "Dátum príchodu"
        Me.BLayoutControlItemDatumP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemDatumP.TextSize = New System.Drawing.Size(75, 13)
        Me.BLayoutControlItemDatumP.TextToControlDistance = 5
        '
        'BLayoutControlItemTypDokladu
        '
        Me.BLayoutControlItemTypDokladu.Control = Me.BLookUpEditTypDokladu
        Me.BLayoutControlItemTypDokladu.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemTypDokladu.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladu.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemTypDokladu.Name = "BLayoutControlItemTypDokladu"
        Me.BLayoutControlItemTypDokladu.Size = New System.Drawing.Size(232, 24)
        Me.BLayoutControlItemTypDokladu.Text = "Typ dokladu"
        Me.BLayoutControlItemTypDokladu.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItemSubor
        '
        Me.BLayoutControlItemSubor.Control = Me.BButtonEditSubor
        Me.BLayoutControlItemSubor.CustomizationFormText = "Súbor"
        Me.BLayoutControlItemSubor.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemSubor.Name = "BLayoutControlItemSubor"
        Me.BLayoutControlItemSubor.Size = New System.Drawing.Size(128, 24)
        Me.BLayoutControlItemSubor.Text = "Súbor"
        Me.BLayoutControlItemSubor.TextSize = New System.Drawing.Size(58, 13)
        Me.BLayoutControlItemSubor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(128, 48)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(104, 24)
        Me.SimpleLabelItem1.Text = "Sklad 00"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(58, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(232, 42)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditJedenSubor
        '
        Me.BCheckEditJedenSubor.EnterIndex = 0
        Me.BCheckEditJedenSubor.EnterStop = False
        Me.BCheckEditJedenSubor.HodnotaAutomatickyPamatat = True
        Me.BCheckEditJedenSubor.Location = New System.Drawing.Point(12, 84)
        Me.BCheckEditJedenSubor.Name = "BCheckEditJedenSubor"
        Me.BCheckEditJedenSubor.Properties.Caption = "Jeden súbor"
        Me.BCheckEditJedenSubor.Size = New System.Drawing.Size(228, 20)
        Me.BCheckEditJedenSubor.StyleController = Me.BLayoutControlMain
        Me.BCheckEditJedenSubor.TabIndex = 53
        '
        'layJedenSubor
        '
        Me.layJedenSubor.Control = Me.BCheckEditJedenSubor
        Me.layJedenSubor.CustomizationFormText = "SSCC párovať podľa EANu namiesto Čísla"
        Me.layJedenSubor.Location = New System.Drawing.Point(0, 72)
        Me.layJedenSubor.Name = "layJedenSubor"
        Me.layJedenSubor.Size = New System.Drawing.Size(232, 24)
        Me.layJedenSubor.Text = "Jeden súbor"
        Me.layJedenSubor.TextSize = New System.Drawing.Size(0, 0)
        Me.layJedenSubor.TextVisible = False
        '
        'ImportIneCsvShellFakturaDosla
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(539, 158)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ImportIneCsvShellFakturaDosla"
        Me.Text = "SHELL Faktúra došlá"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDodavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVsShell.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDatumP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVsShell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatumP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditJedenSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layJedenSubor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BButtonEditAdresar As Fw.Win.bButtonEdit
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonImport As Fw.Win.bSimpleButton
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemImport As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAdresar As Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditSubor As Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemSubor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditTypDokladu As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditDodavatel As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemDodavatel As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVsShell As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemVsShell As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDatumP As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemDatumP As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditJedenSubor As Fw.Win.bCheckEdit
    Friend WithEvents layJedenSubor As Fw.Win.bLayoutControlItem
End Class
End Namespace

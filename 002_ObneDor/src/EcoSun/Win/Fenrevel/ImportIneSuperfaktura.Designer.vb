Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ImportIneSuperfaktura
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportIneSuperfaktura))
        Me.BLayoutControlMain = New Fw.Win.bLayoutControl()
        Me.BButtonEditAdresar = New Fw.Win.bButtonEdit()
        Me.BSimpleButtonZrusit = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonImport = New Fw.Win.bSimpleButton()
        Me.BButtonEditSubor = New Fw.Win.bButtonEdit()
        Me.BLookUpEditTypDokladu = New Fw.Win.bLookUpEdit()
        Me.BLookUpEditTypDokladuEU = New Fw.Win.bLookUpEdit()
        Me.BCheckEditCisloFa = New Fw.Win.bCheckEdit()
        Me.Root = New Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemImport = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresar = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSubor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemTypDokladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemTypDokladuEU = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayCisloFa = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLookUpEditTypDokladuPDP = New Fw.Win.bLookUpEdit()
        Me.BLayoutControlItemTypDokladuPDP = New Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladuEU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCisloFa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladuEU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayCisloFa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladuPDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladuPDP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditAdresar)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonImport)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditSubor)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladuEU)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditCisloFa)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladuPDP)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(803, 29, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(539, 168)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BButtonEditAdresar
        '
        Me.BButtonEditAdresar.EnterIndex = 0
        Me.BButtonEditAdresar.EnterStop = False
        Me.BButtonEditAdresar.HodnotaAutomatickyPamatat = True
        Me.BButtonEditAdresar.Location = New System.Drawing.Point(71, 12)
        Me.BButtonEditAdresar.Name = "BButtonEditAdresar"
        Me.BButtonEditAdresar.NoUpAndDown = True
        Me.BButtonEditAdresar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditAdresar.Size = New System.Drawing.Size(456, 20)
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
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(340, 84)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(187, 22)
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
        Me.BSimpleButtonImport.Location = New System.Drawing.Point(172, 84)
        Me.BSimpleButtonImport.Name = "BSimpleButtonImport"
        Me.BSimpleButtonImport.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImport.Size = New System.Drawing.Size(164, 22)
        Me.BSimpleButtonImport.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonImport.TabIndex = 4
        Me.BSimpleButtonImport.Text = "Spustiť import"
        '
        'BButtonEditSubor
        '
        Me.BButtonEditSubor.EnterIndex = 0
        Me.BButtonEditSubor.EnterStop = False
        Me.BButtonEditSubor.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSubor.Location = New System.Drawing.Point(71, 36)
        Me.BButtonEditSubor.Name = "BButtonEditSubor"
        Me.BButtonEditSubor.NoUpAndDown = True
        Me.BButtonEditSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSubor.Size = New System.Drawing.Size(456, 20)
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
        Me.BLookUpEditTypDokladu.Location = New System.Drawing.Point(71, 60)
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditTypDokladu.Size = New System.Drawing.Size(81, 20)
        Me.BLookUpEditTypDokladu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu.TabIndex = 7
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypDokladuEU
        '
        Me.BLookUpEditTypDokladuEU.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladuEU.EditValueObject = Nothing
        Me.BLookUpEditTypDokladuEU.EnterIndex = 0
        Me.BLookUpEditTypDokladuEU.EnterStop = False
        Me.BLookUpEditTypDokladuEU.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladuEU.Location = New System.Drawing.Point(71, 108)
        Me.BLookUpEditTypDokladuEU.Name = "BLookUpEditTypDokladuEU"
        Me.BLookUpEditTypDokladuEU.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladuEU.NoUpAndDown = True
        Me.BLookUpEditTypDokladuEU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditTypDokladuEU.Size = New System.Drawing.Size(81, 20)
        Me.BLookUpEditTypDokladuEU.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladuEU.TabIndex = 7
        Me.BLookUpEditTypDokladuEU.VypniTriBodkyTlacitka = False
        '
        'BCheckEditCisloFa
        '
        Me.BCheckEditCisloFa.EnterIndex = 0
        Me.BCheckEditCisloFa.EnterStop = False
        Me.BCheckEditCisloFa.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCisloFa.Location = New System.Drawing.Point(172, 60)
        Me.BCheckEditCisloFa.Name = "BCheckEditCisloFa"
        Me.BCheckEditCisloFa.Properties.Caption = "Importované číslo do KV, číslovanie dokladu z číselného radu pre typ"
        Me.BCheckEditCisloFa.Size = New System.Drawing.Size(355, 20)
        Me.BCheckEditCisloFa.StyleController = Me.BLayoutControlMain
        Me.BCheckEditCisloFa.TabIndex = 7
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItemImport, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemAdresar, Me.BLayoutControlItemSubor, Me.BLayoutControlItemTypDokladu, Me.BLayoutControlItemTypDokladuEU, Me.BLayCisloFa, Me.EmptySpaceItem1, Me.BLayoutControlItemTypDokladuPDP})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(539, 168)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(144, 28)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemImport
        '
        Me.BLayoutControlItemImport.Control = Me.BSimpleButtonImport
        Me.BLayoutControlItemImport.Location = New System.Drawing.Point(160, 72)
        Me.BLayoutControlItemImport.Name = "BLayoutControlItemImport"
        Me.BLayoutControlItemImport.Size = New System.Drawing.Size(168, 76)
        Me.BLayoutControlItemImport.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemImport.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(328, 72)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(191, 76)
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
        Me.BLayoutControlItemAdresar.TextSize = New System.Drawing.Size(47, 13)
        '
        'BLayoutControlItemSubor
        '
        Me.BLayoutControlItemSubor.Control = Me.BButtonEditSubor
        Me.BLayoutControlItemSubor.CustomizationFormText = "Súbor"
        Me.BLayoutControlItemSubor.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemSubor.Name = "BLayoutControlItemSubor"
        Me.BLayoutControlItemSubor.Size = New System.Drawing.Size(519, 24)
        Me.BLayoutControlItemSubor.Text = "Súbor"
        Me.BLayoutControlItemSubor.TextSize = New System.Drawing.Size(47, 13)
        Me.BLayoutControlItemSubor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemTypDokladu
        '
        Me.BLayoutControlItemTypDokladu.Control = Me.BLookUpEditTypDokladu
        Me.BLayoutControlItemTypDokladu.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemTypDokladu.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladu.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemTypDokladu.Name = "BLayoutControlItemTypDokladu"
        Me.BLayoutControlItemTypDokladu.Size = New System.Drawing.Size(144, 24)
        Me.BLayoutControlItemTypDokladu.Text = "Tuzemsko"
        Me.BLayoutControlItemTypDokladu.TextSize = New System.Drawing.Size(47, 13)
        '
        'BLayoutControlItemTypDokladuEU
        '
        Me.BLayoutControlItemTypDokladuEU.Control = Me.BLookUpEditTypDokladuEU
        Me.BLayoutControlItemTypDokladuEU.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemTypDokladuEU.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladuEU.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemTypDokladuEU.Name = "BLayoutControlItemTypDokladuEU"
        Me.BLayoutControlItemTypDokladuEU.Size = New System.Drawing.Size(144, 24)
        Me.BLayoutControlItemTypDokladuEU.Text = "EÚ"
        Me.BLayoutControlItemTypDokladuEU.TextSize = New System.Drawing.Size(47, 13)
        '
        'BLayCisloFa
        '
        Me.BLayCisloFa.Control = Me.BCheckEditCisloFa
        Me.BLayCisloFa.CustomizationFormText = "BLayoutControlItem1"
        Me.BLayCisloFa.Location = New System.Drawing.Point(160, 48)
        Me.BLayCisloFa.Name = "BLayCisloFa"
        Me.BLayCisloFa.Size = New System.Drawing.Size(359, 24)
        Me.BLayCisloFa.Text = "BLayoutControlItem1"
        Me.BLayCisloFa.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayCisloFa.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(144, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(16, 100)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLookUpEditTypDokladuPDP
        '
        Me.BLookUpEditTypDokladuPDP.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladuPDP.EditValueObject = Nothing
        Me.BLookUpEditTypDokladuPDP.EnterIndex = 0
        Me.BLookUpEditTypDokladuPDP.EnterStop = False
        Me.BLookUpEditTypDokladuPDP.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladuPDP.Location = New System.Drawing.Point(71, 84)
        Me.BLookUpEditTypDokladuPDP.Name = "BLookUpEditTypDokladuPDP"
        Me.BLookUpEditTypDokladuPDP.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladuPDP.NoUpAndDown = True
        Me.BLookUpEditTypDokladuPDP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditTypDokladuPDP.Size = New System.Drawing.Size(81, 20)
        Me.BLookUpEditTypDokladuPDP.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladuPDP.TabIndex = 7
        Me.BLookUpEditTypDokladuPDP.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItemTypDokladuPDP
        '
        Me.BLayoutControlItemTypDokladuPDP.Control = Me.BLookUpEditTypDokladuPDP
        Me.BLayoutControlItemTypDokladuPDP.CustomizationFormText = "EÚ"
        Me.BLayoutControlItemTypDokladuPDP.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemTypDokladuPDP.Name = "BLayoutControlItemTypDokladuPDP"
        Me.BLayoutControlItemTypDokladuPDP.Size = New System.Drawing.Size(144, 24)
        Me.BLayoutControlItemTypDokladuPDP.Text = "PDP"
        Me.BLayoutControlItemTypDokladuPDP.TextSize = New System.Drawing.Size(47, 13)
        '
        'ImportIneSuperfaktura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(539, 168)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ImportIneSuperfaktura"
        Me.Text = "Import Superfaktura"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladuEU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCisloFa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladuEU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayCisloFa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladuPDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladuPDP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BButtonEditAdresar As Fw.Win.bButtonEdit
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonImport As Fw.Win.bSimpleButton
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemImport As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAdresar As Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditSubor As Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemSubor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladu As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuEU As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuEU As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditCisloFa As Fw.Win.bCheckEdit
    Friend WithEvents BLayCisloFa As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuPDP As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuPDP As Fw.Win.bLayoutControlItem
End Class
End Namespace

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportIneMrpObjednavkaPrima
    Inherits ObneDor.Fw.Win.bXtraForm

    'XtraForm overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportIneMrpObjednavkaPrima))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BButtonEditAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonImport = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditSubor = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpEditTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSubor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTypDokladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditAdresar)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonImport)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditSubor)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(803, 29, 650, 400))
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(539, 145)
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
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(386, 84)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(141, 22)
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
        Me.BSimpleButtonImport.Location = New System.Drawing.Point(289, 84)
        Me.BSimpleButtonImport.Name = "BSimpleButtonImport"
        Me.BSimpleButtonImport.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImport.Size = New System.Drawing.Size(93, 22)
        Me.BSimpleButtonImport.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonImport.TabIndex = 4
        Me.BSimpleButtonImport.Text = "Spustiť import"
        '
        'BButtonEditSubor
        '
        Me.BButtonEditSubor.EnterIndex = 0
        Me.BButtonEditSubor.EnterStop = False
        Me.BButtonEditSubor.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSubor.Location = New System.Drawing.Point(82, 36)
        Me.BButtonEditSubor.Name = "BButtonEditSubor"
        Me.BButtonEditSubor.NoUpAndDown = True
        Me.BButtonEditSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSubor.Size = New System.Drawing.Size(445, 20)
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
        Me.BLookUpEditTypDokladu.Location = New System.Drawing.Point(82, 60)
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu.Size = New System.Drawing.Size(88, 20)
        Me.BLookUpEditTypDokladu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu.TabIndex = 7
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItemImport, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemAdresar, Me.BLayoutControlItemSubor, Me.EmptySpaceItem1, Me.BLayoutControlItemTypDokladu, Me.SimpleLabelItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(539, 145)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(277, 53)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemImport
        '
        Me.BLayoutControlItemImport.Control = Me.BSimpleButtonImport
        Me.BLayoutControlItemImport.Location = New System.Drawing.Point(277, 72)
        Me.BLayoutControlItemImport.Name = "BLayoutControlItemImport"
        Me.BLayoutControlItemImport.Size = New System.Drawing.Size(97, 53)
        Me.BLayoutControlItemImport.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemImport.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(374, 72)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(145, 53)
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
        'BLayoutControlItemSubor
        '
        Me.BLayoutControlItemSubor.Control = Me.BButtonEditSubor
        Me.BLayoutControlItemSubor.CustomizationFormText = "Súbor"
        Me.BLayoutControlItemSubor.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemSubor.Name = "BLayoutControlItemSubor"
        Me.BLayoutControlItemSubor.Size = New System.Drawing.Size(519, 24)
        Me.BLayoutControlItemSubor.Text = "Súbor"
        Me.BLayoutControlItemSubor.TextSize = New System.Drawing.Size(58, 13)
        Me.BLayoutControlItemSubor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(277, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(242, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemTypDokladu
        '
        Me.BLayoutControlItemTypDokladu.Control = Me.BLookUpEditTypDokladu
        Me.BLayoutControlItemTypDokladu.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemTypDokladu.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladu.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemTypDokladu.Name = "BLayoutControlItemTypDokladu"
        Me.BLayoutControlItemTypDokladu.Size = New System.Drawing.Size(162, 24)
        Me.BLayoutControlItemTypDokladu.Text = "Typ dokladu"
        Me.BLayoutControlItemTypDokladu.TextSize = New System.Drawing.Size(58, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(162, 48)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(115, 24)
        Me.SimpleLabelItem1.Text = "Sklad 00"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(58, 13)
        '
        'ImportIneMrpObjednavkaPrima
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(539, 145)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ImportIneMrpObjednavkaPrima"
        Me.Text = "Import Mrp Objednavka Prima"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditTypDokladu As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladu As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace

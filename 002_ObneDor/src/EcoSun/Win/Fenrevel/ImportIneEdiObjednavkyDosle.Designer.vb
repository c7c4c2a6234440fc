Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportIneEdiObjednavkyDosle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportIneEdiObjednavkyDosle))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BButtonEditAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonImport = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditSubor = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpEditSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.CheckEditFajkaKatalog = New DevExpress.XtraEditors.CheckEdit()
        Me.BEnumGridLookUpEditCenyEDI = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditSklad1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.CheckEditNajlepsiaCena = New DevExpress.XtraEditors.CheckEdit()
        Me.BLookUpEditTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSubor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemSklad = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemSklad1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemNajlepsiaCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemFajkaKatalog = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemSubor = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditFajkaKatalog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditCenyEDI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSklad1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditNajlepsiaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNajlepsiaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFajkaKatalog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditAdresar)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonImport)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditSubor)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditSklad)
        Me.BLayoutControlMain.Controls.Add(Me.CheckEditFajkaKatalog)
        Me.BLayoutControlMain.Controls.Add(Me.BEnumGridLookUpEditCenyEDI)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditSklad1)
        Me.BLayoutControlMain.Controls.Add(Me.CheckEditNajlepsiaCena)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "1"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(803, 29, 650, 400))
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(587, 260)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BButtonEditAdresar
        '
        Me.BButtonEditAdresar.EnterIndex = 0
        Me.BButtonEditAdresar.EnterStop = False
        Me.BButtonEditAdresar.HodnotaAutomatickyPamatat = True
        Me.BButtonEditAdresar.Location = New System.Drawing.Point(55, 12)
        Me.BButtonEditAdresar.Name = "BButtonEditAdresar"
        Me.BButtonEditAdresar.NoUpAndDown = True
        Me.BButtonEditAdresar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditAdresar.Size = New System.Drawing.Size(520, 20)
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
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(286, 226)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(289, 22)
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
        Me.BSimpleButtonImport.Location = New System.Drawing.Point(177, 226)
        Me.BSimpleButtonImport.Name = "BSimpleButtonImport"
        Me.BSimpleButtonImport.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImport.Size = New System.Drawing.Size(105, 22)
        Me.BSimpleButtonImport.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonImport.TabIndex = 4
        Me.BSimpleButtonImport.Text = "Spustiť import"
        '
        'BButtonEditSubor
        '
        Me.BButtonEditSubor.EnterIndex = 0
        Me.BButtonEditSubor.EnterStop = False
        Me.BButtonEditSubor.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSubor.Location = New System.Drawing.Point(55, 36)
        Me.BButtonEditSubor.Name = "BButtonEditSubor"
        Me.BButtonEditSubor.NoUpAndDown = True
        Me.BButtonEditSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSubor.Size = New System.Drawing.Size(520, 20)
        Me.BButtonEditSubor.StyleController = Me.BLayoutControlMain
        Me.BButtonEditSubor.TabIndex = 6
        '
        'BLookUpEditSklad
        '
        Me.BLookUpEditSklad.DajLenPrezeranie = False
        Me.BLookUpEditSklad.EditValueObject = Nothing
        Me.BLookUpEditSklad.EnterIndex = 0
        Me.BLookUpEditSklad.EnterStop = False
        Me.BLookUpEditSklad.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditSklad.Location = New System.Drawing.Point(97, 87)
        Me.BLookUpEditSklad.Name = "BLookUpEditSklad"
        Me.BLookUpEditSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSklad.NoUpAndDown = True
        Me.BLookUpEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSklad.Size = New System.Drawing.Size(108, 20)
        Me.BLookUpEditSklad.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditSklad.TabIndex = 51
        Me.BLookUpEditSklad.VypniTriBodkyTlacitka = False
        '
        'CheckEditFajkaKatalog
        '
        Me.CheckEditFajkaKatalog.Location = New System.Drawing.Point(15, 131)
        Me.CheckEditFajkaKatalog.Name = "CheckEditFajkaKatalog"
        Me.CheckEditFajkaKatalog.Properties.Caption = "Založiť kartu do prvého skladu, ak sa nenájde EAN"
        Me.CheckEditFajkaKatalog.Size = New System.Drawing.Size(557, 20)
        Me.CheckEditFajkaKatalog.StyleController = Me.BLayoutControlMain
        Me.CheckEditFajkaKatalog.TabIndex = 6
        '
        'BEnumGridLookUpEditCenyEDI
        '
        Me.BEnumGridLookUpEditCenyEDI.EditValue = ""
        Me.BEnumGridLookUpEditCenyEDI.EnterIndex = 0
        Me.BEnumGridLookUpEditCenyEDI.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditCenyEDI.EnterStop = False
        Me.BEnumGridLookUpEditCenyEDI.HodnotaAutomatickyPamatat = True
        Me.BEnumGridLookUpEditCenyEDI.Location = New System.Drawing.Point(45, 168)
        Me.BEnumGridLookUpEditCenyEDI.Name = "BEnumGridLookUpEditCenyEDI"
        Me.BEnumGridLookUpEditCenyEDI.NoUpAndDown = True
        Me.BEnumGridLookUpEditCenyEDI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditCenyEDI.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditCenyEDI.Properties.NullText = "-"
        Me.BEnumGridLookUpEditCenyEDI.Size = New System.Drawing.Size(246, 20)
        Me.BEnumGridLookUpEditCenyEDI.StyleController = Me.BLayoutControlMain
        Me.BEnumGridLookUpEditCenyEDI.TabIndex = 95
        Me.BEnumGridLookUpEditCenyEDI.Tag = "3"
        Me.BEnumGridLookUpEditCenyEDI.ToolTip = "Číselník - F3"
        '
        'BLookUpEditSklad1
        '
        Me.BLookUpEditSklad1.DajLenPrezeranie = False
        Me.BLookUpEditSklad1.EditValueObject = Nothing
        Me.BLookUpEditSklad1.EnterIndex = 0
        Me.BLookUpEditSklad1.EnterStop = False
        Me.BLookUpEditSklad1.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditSklad1.Location = New System.Drawing.Point(288, 87)
        Me.BLookUpEditSklad1.Name = "BLookUpEditSklad1"
        Me.BLookUpEditSklad1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSklad1.NoUpAndDown = True
        Me.BLookUpEditSklad1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSklad1.Size = New System.Drawing.Size(287, 20)
        Me.BLookUpEditSklad1.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditSklad1.TabIndex = 51
        Me.BLookUpEditSklad1.VypniTriBodkyTlacitka = False
        '
        'CheckEditNajlepsiaCena
        '
        Me.CheckEditNajlepsiaCena.Location = New System.Drawing.Point(295, 168)
        Me.CheckEditNajlepsiaCena.Name = "CheckEditNajlepsiaCena"
        Me.CheckEditNajlepsiaCena.Properties.Caption = "Najlepšia cena"
        Me.CheckEditNajlepsiaCena.Size = New System.Drawing.Size(280, 20)
        Me.CheckEditNajlepsiaCena.StyleController = Me.BLayoutControlMain
        Me.CheckEditNajlepsiaCena.TabIndex = 6
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditTypDokladu.Location = New System.Drawing.Point(74, 192)
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu.Size = New System.Drawing.Size(501, 20)
        Me.BLookUpEditTypDokladu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu.TabIndex = 96
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItemImport, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemAdresar, Me.BLayoutControlItemSubor, Me.BLayoutControlItemSklad, Me.BLayoutControlItemSklad1, Me.SimpleLabelItem1, Me.BEmptySpaceItem1, Me.LayoutControlItemNajlepsiaCena, Me.LayoutControlItemFajkaKatalog, Me.LayoutControlItem21, Me.BEmptySpaceItem2, Me.SimpleLabelItemSubor, Me.BEmptySpaceItem3, Me.BLayoutControlItemTypDokladu})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(587, 260)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 214)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(165, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemImport
        '
        Me.BLayoutControlItemImport.Control = Me.BSimpleButtonImport
        Me.BLayoutControlItemImport.Location = New System.Drawing.Point(165, 214)
        Me.BLayoutControlItemImport.Name = "BLayoutControlItemImport"
        Me.BLayoutControlItemImport.Size = New System.Drawing.Size(109, 26)
        Me.BLayoutControlItemImport.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemImport.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(274, 214)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(293, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemAdresar
        '
        Me.BLayoutControlItemAdresar.Control = Me.BButtonEditAdresar
        Me.BLayoutControlItemAdresar.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemAdresar.Name = "BLayoutControlItemAdresar"
        Me.BLayoutControlItemAdresar.Size = New System.Drawing.Size(567, 24)
        Me.BLayoutControlItemAdresar.Text = "Adresár"
        Me.BLayoutControlItemAdresar.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemAdresar.TextSize = New System.Drawing.Size(38, 13)
        Me.BLayoutControlItemAdresar.TextToControlDistance = 5
        '
        'BLayoutControlItemSubor
        '
        Me.BLayoutControlItemSubor.Control = Me.BButtonEditSubor
        Me.BLayoutControlItemSubor.CustomizationFormText = "Súbor"
        Me.BLayoutControlItemSubor.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemSubor.Name = "BLayoutControlItemSubor"
        Me.BLayoutControlItemSubor.Size = New System.Drawing.Size(567, 24)
        Me.BLayoutControlItemSubor.Text = "Súbor"
        Me.BLayoutControlItemSubor.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemSubor.TextSize = New System.Drawing.Size(38, 13)
        Me.BLayoutControlItemSubor.TextToControlDistance = 5
        '
        'BLayoutControlItemSklad
        '
        Me.BLayoutControlItemSklad.Control = Me.BLookUpEditSklad
        Me.BLayoutControlItemSklad.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemSklad.CustomizationFormText = "Sklad"
        Me.BLayoutControlItemSklad.Location = New System.Drawing.Point(0, 75)
        Me.BLayoutControlItemSklad.Name = "BLayoutControlItemSklad"
        Me.BLayoutControlItemSklad.Size = New System.Drawing.Size(197, 24)
        Me.BLayoutControlItemSklad.Text = "Import do skladu"
        Me.BLayoutControlItemSklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemSklad.TextSize = New System.Drawing.Size(80, 13)
        Me.BLayoutControlItemSklad.TextToControlDistance = 5
        '
        'BLayoutControlItemSklad1
        '
        Me.BLayoutControlItemSklad1.Control = Me.BLookUpEditSklad1
        Me.BLayoutControlItemSklad1.CustomizationFormText = "Import do skladu"
        Me.BLayoutControlItemSklad1.Location = New System.Drawing.Point(197, 75)
        Me.BLayoutControlItemSklad1.Name = "BLayoutControlItemSklad1"
        Me.BLayoutControlItemSklad1.Size = New System.Drawing.Size(370, 24)
        Me.BLayoutControlItemSklad1.Text = "alebo do skladu"
        Me.BLayoutControlItemSklad1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemSklad1.TextSize = New System.Drawing.Size(74, 13)
        Me.BLayoutControlItemSklad1.TextToControlDistance = 5
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 99)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(567, 17)
        Me.SimpleLabelItem1.Text = "Druhý sklad nemusí byť vyplnený. Ak sú zadané obidva sklady, potom EAN karty môže" & _
    " byť iba v jednom z nich."
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(532, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 146)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(567, 10)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemNajlepsiaCena
        '
        Me.LayoutControlItemNajlepsiaCena.Control = Me.CheckEditNajlepsiaCena
        Me.LayoutControlItemNajlepsiaCena.CustomizationFormText = "LayoutControlItemNajlepsiaCena"
        Me.LayoutControlItemNajlepsiaCena.Location = New System.Drawing.Point(283, 156)
        Me.LayoutControlItemNajlepsiaCena.Name = "LayoutControlItemNajlepsiaCena"
        Me.LayoutControlItemNajlepsiaCena.Size = New System.Drawing.Size(284, 24)
        Me.LayoutControlItemNajlepsiaCena.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemNajlepsiaCena.TextVisible = False
        '
        'LayoutControlItemFajkaKatalog
        '
        Me.LayoutControlItemFajkaKatalog.Control = Me.CheckEditFajkaKatalog
        Me.LayoutControlItemFajkaKatalog.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemFajkaKatalog.CustomizationFormText = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaKatalog.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItemFajkaKatalog.Name = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaKatalog.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItemFajkaKatalog.Size = New System.Drawing.Size(567, 30)
        Me.LayoutControlItemFajkaKatalog.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemFajkaKatalog.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BEnumGridLookUpEditCenyEDI
        Me.LayoutControlItem21.CustomizationFormText = "Zaokrúhľovanie"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 156)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(283, 24)
        Me.LayoutControlItem21.Text = "Ceny "
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(28, 13)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 204)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(567, 10)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemSubor
        '
        Me.SimpleLabelItemSubor.AllowHotTrack = False
        Me.SimpleLabelItemSubor.CustomizationFormText = "Ak súbor nie je uvedený, tak program berie všetky súbory z adresára. "
        Me.SimpleLabelItemSubor.Location = New System.Drawing.Point(0, 48)
        Me.SimpleLabelItemSubor.Name = "SimpleLabelItemSubor"
        Me.SimpleLabelItemSubor.Size = New System.Drawing.Size(567, 17)
        Me.SimpleLabelItemSubor.Text = "Ak súbor nie je uvedený, tak program berie všetky súbory z adresára. Po importe ic" & _
    "h preloží  do podadresára Zaloha."
        Me.SimpleLabelItemSubor.TextSize = New System.Drawing.Size(562, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 65)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(567, 10)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemTypDokladu
        '
        Me.BLayoutControlItemTypDokladu.Control = Me.BLookUpEditTypDokladu
        Me.BLayoutControlItemTypDokladu.Location = New System.Drawing.Point(0, 180)
        Me.BLayoutControlItemTypDokladu.Name = "BLayoutControlItemTypDokladu"
        Me.BLayoutControlItemTypDokladu.Size = New System.Drawing.Size(567, 24)
        Me.BLayoutControlItemTypDokladu.Text = "Typ dokladu"
        Me.BLayoutControlItemTypDokladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemTypDokladu.TextSize = New System.Drawing.Size(57, 13)
        Me.BLayoutControlItemTypDokladu.TextToControlDistance = 5
        '
        'ImportIneEdiObjednavkyDosle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(587, 260)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ImportIneEdiObjednavkyDosle"
        Me.Text = "Import objednávok z EDI - TXT"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditFajkaKatalog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditCenyEDI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSklad1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditNajlepsiaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNajlepsiaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFajkaKatalog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BButtonEditAdresar As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonImport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemImport As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAdresar As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditSubor As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemSubor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemSklad As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditFajkaKatalog As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItemFajkaKatalog As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEnumGridLookUpEditCenyEDI As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditSklad1 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemSklad1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents CheckEditNajlepsiaCena As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItemNajlepsiaCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItemSubor As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladu As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

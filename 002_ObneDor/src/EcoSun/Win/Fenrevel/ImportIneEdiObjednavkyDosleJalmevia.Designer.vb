Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportIneEdiObjednavkyDosleJalmevia
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form 押盧k prepisuje metódu Dispose, aby vyčistil zoznam komponentov.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje Návrhár Windows Forms
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Nasledujúca procedúra je vyžadovaná Návrhárom Windows Forms
    'Môže byť modifikovaná pomocou Návrhára Windows Forms.  
    'Nemodifikujte ju pomocou editora kódov.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportIneEdiObjednavkyDosleJalmevia))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditVyberDatumu = New ObneDor.Fw.Win.bDateEdit()
        Me.BButtonEditAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonImport = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditSubor = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpEditSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.CheckEditFajkaKatalog = New DevExpress.XtraEditors.CheckEdit()
        Me.BEnumGridLookUpEditCenyEDI = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditSklad1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.CheckEditNajlepsiaCena = New DevExpress.XtraEditors.CheckEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSubor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemSklad = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemSklad1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItemNajlepsiaCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemFajkaKatalog = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.CheckEditDatum = New DevExpress.XtraEditors.CheckEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BDateEditVyberDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVyberDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditFajkaKatalog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditCenyEDI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSklad1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditNajlepsiaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNajlepsiaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFajkaKatalog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.CheckEditDatum)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditVyberDatumu)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditAdresar)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonImport)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditSubor)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditSklad)
        Me.BLayoutControlMain.Controls.Add(Me.CheckEditFajkaKatalog)
        Me.BLayoutControlMain.Controls.Add(Me.BEnumGridLookUpEditCenyEDI)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditSklad1)
        Me.BLayoutControlMain.Controls.Add(Me.CheckEditNajlepsiaCena)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(803, 29, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(578, 236)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BDateEditVyberDatumu
        '
        Me.BDateEditVyberDatumu.EditValue = Nothing
        Me.BDateEditVyberDatumu.EnterIndex = 0
        Me.BDateEditVyberDatumu.EnterStop = False
        Me.BDateEditVyberDatumu.HodnotaAutomatickyPamatat = True
        Me.BDateEditVyberDatumu.Location = New System.Drawing.Point(91, 179)
        Me.BDateEditVyberDatumu.Name = "BDateEditVyberDatumu"
        Me.BDateEditVyberDatumu.NoUpAndDown = True
        Me.BDateEditVyberDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVyberDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVyberDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVyberDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVyberDatumu.Size = New System.Drawing.Size(198, 20)
        Me.BDateEditVyberDatumu.StyleController = Me.BLayoutControlMain
        Me.BDateEditVyberDatumu.TabIndex = 96
        '
        'BButtonEditAdresar
        '
        Me.BButtonEditAdresar.EnterIndex = 0
        Me.BButtonEditAdresar.EnterStop = False
        Me.BButtonEditAdresar.HodnotaAutomatickyPamatat = True
        Me.BButtonEditAdresar.Location = New System.Drawing.Point(91, 12)
        Me.BButtonEditAdresar.Name = "BButtonEditAdresar"
        Me.BButtonEditAdresar.NoUpAndDown = True
        Me.BButtonEditAdresar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditAdresar.Size = New System.Drawing.Size(458, 20)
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
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(372, 203)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(177, 22)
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
        Me.BSimpleButtonImport.Location = New System.Drawing.Point(192, 203)
        Me.BSimpleButtonImport.Name = "BSimpleButtonImport"
        Me.BSimpleButtonImport.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImport.Size = New System.Drawing.Size(176, 22)
        Me.BSimpleButtonImport.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonImport.TabIndex = 4
        Me.BSimpleButtonImport.Text = "Spustiť import"
        '
        'BButtonEditSubor
        '
        Me.BButtonEditSubor.EnterIndex = 0
        Me.BButtonEditSubor.EnterStop = False
        Me.BButtonEditSubor.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSubor.Location = New System.Drawing.Point(91, 36)
        Me.BButtonEditSubor.Name = "BButtonEditSubor"
        Me.BButtonEditSubor.NoUpAndDown = True
        Me.BButtonEditSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSubor.Size = New System.Drawing.Size(458, 20)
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
        Me.BLookUpEditSklad.Location = New System.Drawing.Point(97, 60)
        Me.BLookUpEditSklad.Name = "BLookUpEditSklad"
        Me.BLookUpEditSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSklad.NoUpAndDown = True
        Me.BLookUpEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSklad.Size = New System.Drawing.Size(91, 20)
        Me.BLookUpEditSklad.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditSklad.TabIndex = 51
        Me.BLookUpEditSklad.VypniTriBodkyTlacitka = False
        '
        'CheckEditFajkaKatalog
        '
        Me.CheckEditFajkaKatalog.Location = New System.Drawing.Point(15, 104)
        Me.CheckEditFajkaKatalog.Name = "CheckEditFajkaKatalog"
        Me.CheckEditFajkaKatalog.Properties.Caption = "Založiť kartu do prvého skladu, ak sa nenájde EAN"
        Me.CheckEditFajkaKatalog.Size = New System.Drawing.Size(531, 20)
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
        Me.BEnumGridLookUpEditCenyEDI.Location = New System.Drawing.Point(45, 131)
        Me.BEnumGridLookUpEditCenyEDI.Name = "BEnumGridLookUpEditCenyEDI"
        Me.BEnumGridLookUpEditCenyEDI.NoUpAndDown = True
        Me.BEnumGridLookUpEditCenyEDI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditCenyEDI.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditCenyEDI.Properties.NullText = "-"
        Me.BEnumGridLookUpEditCenyEDI.Size = New System.Drawing.Size(233, 20)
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
        Me.BLookUpEditSklad1.Location = New System.Drawing.Point(451, 60)
        Me.BLookUpEditSklad1.Name = "BLookUpEditSklad1"
        Me.BLookUpEditSklad1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSklad1.NoUpAndDown = True
        Me.BLookUpEditSklad1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSklad1.Size = New System.Drawing.Size(98, 20)
        Me.BLookUpEditSklad1.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditSklad1.TabIndex = 51
        Me.BLookUpEditSklad1.VypniTriBodkyTlacitka = False
        '
        'CheckEditNajlepsiaCena
        '
        Me.CheckEditNajlepsiaCena.Location = New System.Drawing.Point(282, 131)
        Me.CheckEditNajlepsiaCena.Name = "CheckEditNajlepsiaCena"
        Me.CheckEditNajlepsiaCena.Properties.Caption = "Najlepšia cena"
        Me.CheckEditNajlepsiaCena.Size = New System.Drawing.Size(267, 20)
        Me.CheckEditNajlepsiaCena.StyleController = Me.BLayoutControlMain
        Me.CheckEditNajlepsiaCena.TabIndex = 6
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItemImport, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemAdresar, Me.BLayoutControlItemSubor, Me.BLayoutControlItemSklad, Me.BLayoutControlItemSklad1, Me.SimpleLabelItem1, Me.LayoutControlItemNajlepsiaCena, Me.LayoutControlItemFajkaKatalog, Me.LayoutControlItem21, Me.BEmptySpaceItem2, Me.BEmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(561, 237)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 191)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(180, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemImport
        '
        Me.BLayoutControlItemImport.Control = Me.BSimpleButtonImport
        Me.BLayoutControlItemImport.Location = New System.Drawing.Point(180, 191)
        Me.BLayoutControlItemImport.Name = "BLayoutControlItemImport"
        Me.BLayoutControlItemImport.Size = New System.Drawing.Size(180, 26)
        Me.BLayoutControlItemImport.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemImport.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(360, 191)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(181, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemAdresar
        '
        Me.BLayoutControlItemAdresar.Control = Me.BButtonEditAdresar
        Me.BLayoutControlItemAdresar.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemAdresar.Name = "BLayoutControlItemAdresar"
        Me.BLayoutControlItemAdresar.Size = New System.Drawing.Size(541, 24)
        Me.BLayoutControlItemAdresar.Text = "Adresár"
        Me.BLayoutControlItemAdresar.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItemSubor
        '
        Me.BLayoutControlItemSubor.Control = Me.BButtonEditSubor
        Me.BLayoutControlItemSubor.CustomizationFormText = "Súbor"
        Me.BLayoutControlItemSubor.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemSubor.Name = "BLayoutControlItemSubor"
        Me.BLayoutControlItemSubor.Size = New System.Drawing.Size(541, 24)
        Me.BLayoutControlItemSubor.Text = "Súbor"
        Me.BLayoutControlItemSubor.TextSize = New System.Drawing.Size(67, 13)
        Me.BLayoutControlItemSubor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemSklad
        '
        Me.BLayoutControlItemSklad.Control = Me.BLookUpEditSklad
        Me.BLayoutControlItemSklad.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemSklad.CustomizationFormText = "Sklad"
        Me.BLayoutControlItemSklad.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemSklad.Name = "BLayoutControlItemSklad"
        Me.BLayoutControlItemSklad.Size = New System.Drawing.Size(180, 24)
        Me.BLayoutControlItemSklad.Text = "Import do skladu"
        Me.BLayoutControlItemSklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemSklad.TextSize = New System.Drawing.Size(80, 13)
        Me.BLayoutControlItemSklad.TextToControlDistance = 5
        '
        'BLayoutControlItemSklad1
        '
        Me.BLayoutControlItemSklad1.Control = Me.BLookUpEditSklad1
        Me.BLayoutControlItemSklad1.CustomizationFormText = "Import do skladu"
        Me.BLayoutControlItemSklad1.Location = New System.Drawing.Point(360, 48)
        Me.BLayoutControlItemSklad1.Name = "BLayoutControlItemSklad1"
        Me.BLayoutControlItemSklad1.Size = New System.Drawing.Size(181, 24)
        Me.BLayoutControlItemSklad1.Text = "alebo do skladu"
        Me.BLayoutControlItemSklad1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemSklad1.TextSize = New System.Drawing.Size(74, 13)
        Me.BLayoutControlItemSklad1.TextToControlDistance = 5
        Me.BLayoutControlItemSklad1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 72)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(541, 17)
        Me.SimpleLabelItem1.Text = "Druhý sklad nemusí byť vyplnený. Ak sú zadané obidva sklady, potom EAN karty môže" &
    " byť iba v jednom z nich."
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(532, 13)
        Me.SimpleLabelItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItemNajlepsiaCena
        '
        Me.LayoutControlItemNajlepsiaCena.Control = Me.CheckEditNajlepsiaCena
        Me.LayoutControlItemNajlepsiaCena.CustomizationFormText = "LayoutControlItemNajlepsiaCena"
        Me.LayoutControlItemNajlepsiaCena.Location = New System.Drawing.Point(270, 119)
        Me.LayoutControlItemNajlepsiaCena.Name = "LayoutControlItemNajlepsiaCena"
        Me.LayoutControlItemNajlepsiaCena.Size = New System.Drawing.Size(271, 24)
        Me.LayoutControlItemNajlepsiaCena.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemNajlepsiaCena.TextVisible = False
        Me.LayoutControlItemNajlepsiaCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItemFajkaKatalog
        '
        Me.LayoutControlItemFajkaKatalog.Control = Me.CheckEditFajkaKatalog
        Me.LayoutControlItemFajkaKatalog.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemFajkaKatalog.CustomizationFormText = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaKatalog.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItemFajkaKatalog.Name = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaKatalog.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItemFajkaKatalog.Size = New System.Drawing.Size(541, 30)
        Me.LayoutControlItemFajkaKatalog.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemFajkaKatalog.TextVisible = False
        Me.LayoutControlItemFajkaKatalog.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BEnumGridLookUpEditCenyEDI
        Me.LayoutControlItem21.CustomizationFormText = "Zaokrúhľovanie"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 119)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(270, 24)
        Me.LayoutControlItem21.Text = "Ceny "
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(28, 13)
        Me.LayoutControlItem21.TextToControlDistance = 5
        Me.LayoutControlItem21.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(281, 143)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(260, 48)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(180, 48)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(180, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateEditVyberDatumu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 167)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(281, 24)
        Me.BLayoutControlItem1.Text = "Výber dátumu"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(67, 13)
        '
        'CheckEditDatum
        '
        Me.CheckEditDatum.Location = New System.Drawing.Point(12, 155)
        Me.CheckEditDatum.Name = "CheckEditDatum"
        Me.CheckEditDatum.Properties.Caption = "Import s dátumom "
        Me.CheckEditDatum.Size = New System.Drawing.Size(277, 20)
        Me.CheckEditDatum.StyleController = Me.BLayoutControlMain
        Me.CheckEditDatum.TabIndex = 97
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.CheckEditDatum
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 143)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(281, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'ImportIneEdiObjednavkyDosleJalmevia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(578, 236)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ImportIneEdiObjednavkyDosleJalmevia"
        Me.Text = "Import objednávok z EDI - TXT"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BDateEditVyberDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVyberDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditFajkaKatalog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditCenyEDI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSklad1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditNajlepsiaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNajlepsiaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFajkaKatalog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents BDateEditVyberDatumu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditDatum As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

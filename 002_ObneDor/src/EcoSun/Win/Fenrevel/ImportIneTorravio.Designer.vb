Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportIneTorravio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportIneTorravio))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BButtonEditAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonImport = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditSubor = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonSplatnost = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditTypDokladuEU = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditDphZakladna = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditDphZnizena = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditDphNulova = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditDphPDP = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditKarta = New ObneDor.Fw.Win.bSearchLookUpEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSubor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemTypDokladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypDokladuEU = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemDphZakladna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDphZnizena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDphNulova = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDphPDP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemFIFO = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditTypDokladu7 = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlItemTypDokladu7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladuEU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphZakladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphZnizena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphNulova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphPDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladuEU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDphZakladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDphZnizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDphNulova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDphPDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFIFO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladu7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditAdresar)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonImport)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditSubor)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonSplatnost)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladuEU)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDphZakladna)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDphZnizena)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDphNulova)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDphPDP)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKarta)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu7)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(803, 29, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(627, 205)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BButtonEditAdresar
        '
        Me.BButtonEditAdresar.EnterIndex = 0
        Me.BButtonEditAdresar.EnterStop = False
        Me.BButtonEditAdresar.HodnotaAutomatickyPamatat = True
        Me.BButtonEditAdresar.Location = New System.Drawing.Point(62, 12)
        Me.BButtonEditAdresar.Name = "BButtonEditAdresar"
        Me.BButtonEditAdresar.NoUpAndDown = True
        Me.BButtonEditAdresar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditAdresar.Size = New System.Drawing.Size(553, 20)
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
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(231, 171)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(384, 22)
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
        Me.BSimpleButtonImport.Location = New System.Drawing.Point(134, 171)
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
        Me.BButtonEditSubor.Location = New System.Drawing.Point(62, 36)
        Me.BButtonEditSubor.Name = "BButtonEditSubor"
        Me.BButtonEditSubor.NoUpAndDown = True
        Me.BButtonEditSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSubor.Size = New System.Drawing.Size(553, 20)
        Me.BButtonEditSubor.StyleController = Me.BLayoutControlMain
        Me.BButtonEditSubor.TabIndex = 6
        '
        'BSimpleButtonSplatnost
        '
        Me.BSimpleButtonSplatnost.EnterIndex = 0
        Me.BSimpleButtonSplatnost.EnterMoveNextControl = False
        Me.BSimpleButtonSplatnost.EnterStop = False
        Me.BSimpleButtonSplatnost.Location = New System.Drawing.Point(12, 171)
        Me.BSimpleButtonSplatnost.Name = "BSimpleButtonSplatnost"
        Me.BSimpleButtonSplatnost.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSplatnost.Size = New System.Drawing.Size(118, 22)
        Me.BSimpleButtonSplatnost.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonSplatnost.TabIndex = 128
        Me.BSimpleButtonSplatnost.Text = "Splatnosť"
        Me.BSimpleButtonSplatnost.Visible = False
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladu.Location = New System.Drawing.Point(67, 60)
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu.Size = New System.Drawing.Size(98, 20)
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
        Me.BLookUpEditTypDokladuEU.Location = New System.Drawing.Point(51, 108)
        Me.BLookUpEditTypDokladuEU.Name = "BLookUpEditTypDokladuEU"
        Me.BLookUpEditTypDokladuEU.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladuEU.NoUpAndDown = True
        Me.BLookUpEditTypDokladuEU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladuEU.Size = New System.Drawing.Size(114, 20)
        Me.BLookUpEditTypDokladuEU.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladuEU.TabIndex = 7
        Me.BLookUpEditTypDokladuEU.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDphZakladna
        '
        Me.BLookUpEditDphZakladna.DajLenPrezeranie = False
        Me.BLookUpEditDphZakladna.EditValueObject = Nothing
        Me.BLookUpEditDphZakladna.EnterIndex = 0
        Me.BLookUpEditDphZakladna.EnterStop = False
        Me.BLookUpEditDphZakladna.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditDphZakladna.Location = New System.Drawing.Point(346, 60)
        Me.BLookUpEditDphZakladna.Name = "BLookUpEditDphZakladna"
        Me.BLookUpEditDphZakladna.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDphZakladna.NoUpAndDown = True
        Me.BLookUpEditDphZakladna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDphZakladna.Size = New System.Drawing.Size(83, 20)
        Me.BLookUpEditDphZakladna.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditDphZakladna.TabIndex = 7
        Me.BLookUpEditDphZakladna.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDphZnizena
        '
        Me.BLookUpEditDphZnizena.DajLenPrezeranie = False
        Me.BLookUpEditDphZnizena.EditValueObject = Nothing
        Me.BLookUpEditDphZnizena.EnterIndex = 0
        Me.BLookUpEditDphZnizena.EnterStop = False
        Me.BLookUpEditDphZnizena.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditDphZnizena.Location = New System.Drawing.Point(340, 84)
        Me.BLookUpEditDphZnizena.Name = "BLookUpEditDphZnizena"
        Me.BLookUpEditDphZnizena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDphZnizena.NoUpAndDown = True
        Me.BLookUpEditDphZnizena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDphZnizena.Size = New System.Drawing.Size(89, 20)
        Me.BLookUpEditDphZnizena.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditDphZnizena.TabIndex = 7
        Me.BLookUpEditDphZnizena.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDphNulova
        '
        Me.BLookUpEditDphNulova.DajLenPrezeranie = False
        Me.BLookUpEditDphNulova.EditValueObject = Nothing
        Me.BLookUpEditDphNulova.EnterIndex = 0
        Me.BLookUpEditDphNulova.EnterStop = False
        Me.BLookUpEditDphNulova.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditDphNulova.Location = New System.Drawing.Point(336, 108)
        Me.BLookUpEditDphNulova.Name = "BLookUpEditDphNulova"
        Me.BLookUpEditDphNulova.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDphNulova.NoUpAndDown = True
        Me.BLookUpEditDphNulova.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDphNulova.Size = New System.Drawing.Size(93, 20)
        Me.BLookUpEditDphNulova.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditDphNulova.TabIndex = 7
        Me.BLookUpEditDphNulova.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDphPDP
        '
        Me.BLookUpEditDphPDP.DajLenPrezeranie = False
        Me.BLookUpEditDphPDP.EditValueObject = Nothing
        Me.BLookUpEditDphPDP.EnterIndex = 0
        Me.BLookUpEditDphPDP.EnterStop = False
        Me.BLookUpEditDphPDP.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditDphPDP.Location = New System.Drawing.Point(322, 132)
        Me.BLookUpEditDphPDP.Name = "BLookUpEditDphPDP"
        Me.BLookUpEditDphPDP.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDphPDP.NoUpAndDown = True
        Me.BLookUpEditDphPDP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDphPDP.Size = New System.Drawing.Size(293, 20)
        Me.BLookUpEditDphPDP.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditDphPDP.TabIndex = 7
        Me.BLookUpEditDphPDP.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditKarta
        '
        Me.BLookUpEditKarta.CriteriaIgnorovat = False
        Me.BLookUpEditKarta.DajLenPrezeranie = False
        Me.BLookUpEditKarta.EditValueObject = Nothing
        Me.BLookUpEditKarta.EnterIndex = 0
        Me.BLookUpEditKarta.EnterMoveNextControl = True
        Me.BLookUpEditKarta.EnterStop = False
        Me.BLookUpEditKarta.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditKarta.Location = New System.Drawing.Point(65, 132)
        Me.BLookUpEditKarta.Name = "BLookUpEditKarta"
        Me.BLookUpEditKarta.NoUpAndDown = True
        Me.BLookUpEditKarta.OknoZVonka = False
        Me.BLookUpEditKarta.Properties.AllowMouseWheel = False
        Me.BLookUpEditKarta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKarta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditKarta.Properties.NullText = "-"
        Me.BLookUpEditKarta.Size = New System.Drawing.Size(229, 20)
        Me.BLookUpEditKarta.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKarta.TabIndex = 8
        Me.BLookUpEditKarta.VypniTriBodkyTlacitka = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemZrusit, Me.BLayoutControlItemAdresar, Me.BLayoutControlItemSubor, Me.BLayoutControlItemTypDokladu, Me.BLayoutControlItemImport, Me.BLayoutControlItemFIFO, Me.BEmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItemTypDokladu7, Me.BLayoutControlItemDphZakladna, Me.BLayoutControlItemDphZnizena, Me.BLayoutControlItemDphNulova, Me.BLayoutControlItemTypDokladuEU, Me.BLayoutControlItemDphPDP, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(627, 205)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(219, 159)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(388, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemAdresar
        '
        Me.BLayoutControlItemAdresar.Control = Me.BButtonEditAdresar
        Me.BLayoutControlItemAdresar.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemAdresar.Name = "BLayoutControlItemAdresar"
        Me.BLayoutControlItemAdresar.Size = New System.Drawing.Size(607, 24)
        Me.BLayoutControlItemAdresar.Text = "Adresár"
        Me.BLayoutControlItemAdresar.TextSize = New System.Drawing.Size(38, 13)
        '
        'BLayoutControlItemSubor
        '
        Me.BLayoutControlItemSubor.Control = Me.BButtonEditSubor
        Me.BLayoutControlItemSubor.CustomizationFormText = "Súbor"
        Me.BLayoutControlItemSubor.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemSubor.Name = "BLayoutControlItemSubor"
        Me.BLayoutControlItemSubor.Size = New System.Drawing.Size(607, 24)
        Me.BLayoutControlItemSubor.Text = "Súbor"
        Me.BLayoutControlItemSubor.TextSize = New System.Drawing.Size(38, 13)
        Me.BLayoutControlItemSubor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemTypDokladu
        '
        Me.BLayoutControlItemTypDokladu.Control = Me.BLookUpEditTypDokladu
        Me.BLayoutControlItemTypDokladu.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemTypDokladu.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladu.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemTypDokladu.Name = "BLayoutControlItemTypDokladu"
        Me.BLayoutControlItemTypDokladu.Size = New System.Drawing.Size(157, 24)
        Me.BLayoutControlItemTypDokladu.Text = "Tuzemsko "
        Me.BLayoutControlItemTypDokladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemTypDokladu.TextSize = New System.Drawing.Size(50, 13)
        Me.BLayoutControlItemTypDokladu.TextToControlDistance = 5
        '
        'BLayoutControlItemImport
        '
        Me.BLayoutControlItemImport.Control = Me.BSimpleButtonImport
        Me.BLayoutControlItemImport.Location = New System.Drawing.Point(122, 159)
        Me.BLayoutControlItemImport.Name = "BLayoutControlItemImport"
        Me.BLayoutControlItemImport.Size = New System.Drawing.Size(97, 26)
        Me.BLayoutControlItemImport.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemImport.TextVisible = False
        '
        'BLayoutControlItemTypDokladuEU
        '
        Me.BLayoutControlItemTypDokladuEU.Control = Me.BLookUpEditTypDokladuEU
        Me.BLayoutControlItemTypDokladuEU.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemTypDokladuEU.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladuEU.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemTypDokladuEU.Name = "BLayoutControlItemTypDokladuEU"
        Me.BLayoutControlItemTypDokladuEU.Size = New System.Drawing.Size(157, 24)
        Me.BLayoutControlItemTypDokladuEU.Text = "Typ EÚ"
        Me.BLayoutControlItemTypDokladuEU.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemTypDokladuEU.TextSize = New System.Drawing.Size(34, 13)
        Me.BLayoutControlItemTypDokladuEU.TextToControlDistance = 5
        '
        'BLayoutControlItemDphZakladna
        '
        Me.BLayoutControlItemDphZakladna.Control = Me.BLookUpEditDphZakladna
        Me.BLayoutControlItemDphZakladna.CustomizationFormText = "Typ EÚ"
        Me.BLayoutControlItemDphZakladna.Location = New System.Drawing.Point(286, 48)
        Me.BLayoutControlItemDphZakladna.Name = "BLayoutControlItemDphZakladna"
        Me.BLayoutControlItemDphZakladna.Size = New System.Drawing.Size(135, 24)
        Me.BLayoutControlItemDphZakladna.Text = "Základná"
        Me.BLayoutControlItemDphZakladna.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemDphZakladna.TextSize = New System.Drawing.Size(43, 13)
        Me.BLayoutControlItemDphZakladna.TextToControlDistance = 5
        '
        'BLayoutControlItemDphZnizena
        '
        Me.BLayoutControlItemDphZnizena.Control = Me.BLookUpEditDphZnizena
        Me.BLayoutControlItemDphZnizena.CustomizationFormText = "Základná"
        Me.BLayoutControlItemDphZnizena.Location = New System.Drawing.Point(286, 72)
        Me.BLayoutControlItemDphZnizena.Name = "BLayoutControlItemDphZnizena"
        Me.BLayoutControlItemDphZnizena.Size = New System.Drawing.Size(135, 24)
        Me.BLayoutControlItemDphZnizena.Text = "Znížená"
        Me.BLayoutControlItemDphZnizena.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemDphZnizena.TextSize = New System.Drawing.Size(37, 13)
        Me.BLayoutControlItemDphZnizena.TextToControlDistance = 5
        '
        'BLayoutControlItemDphNulova
        '
        Me.BLayoutControlItemDphNulova.Control = Me.BLookUpEditDphNulova
        Me.BLayoutControlItemDphNulova.CustomizationFormText = "Znížená"
        Me.BLayoutControlItemDphNulova.Location = New System.Drawing.Point(286, 96)
        Me.BLayoutControlItemDphNulova.Name = "BLayoutControlItemDphNulova"
        Me.BLayoutControlItemDphNulova.Size = New System.Drawing.Size(135, 24)
        Me.BLayoutControlItemDphNulova.Text = "Nulová"
        Me.BLayoutControlItemDphNulova.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemDphNulova.TextSize = New System.Drawing.Size(33, 13)
        Me.BLayoutControlItemDphNulova.TextToControlDistance = 5
        '
        'BLayoutControlItemDphPDP
        '
        Me.BLayoutControlItemDphPDP.Control = Me.BLookUpEditDphPDP
        Me.BLayoutControlItemDphPDP.CustomizationFormText = "Nulová"
        Me.BLayoutControlItemDphPDP.Location = New System.Drawing.Point(286, 120)
        Me.BLayoutControlItemDphPDP.Name = "BLayoutControlItemDphPDP"
        Me.BLayoutControlItemDphPDP.Size = New System.Drawing.Size(321, 24)
        Me.BLayoutControlItemDphPDP.Text = "PDP"
        Me.BLayoutControlItemDphPDP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemDphPDP.TextSize = New System.Drawing.Size(19, 13)
        Me.BLayoutControlItemDphPDP.TextToControlDistance = 5
        '
        'BLayoutControlItemFIFO
        '
        Me.BLayoutControlItemFIFO.Control = Me.BSimpleButtonSplatnost
        Me.BLayoutControlItemFIFO.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemFIFO.CustomizationFormText = "Splatnosť"
        Me.BLayoutControlItemFIFO.Location = New System.Drawing.Point(0, 159)
        Me.BLayoutControlItemFIFO.Name = "BLayoutControlItemFIFO"
        Me.BLayoutControlItemFIFO.Size = New System.Drawing.Size(122, 26)
        Me.BLayoutControlItemFIFO.Text = "Splatnosť"
        Me.BLayoutControlItemFIFO.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemFIFO.TextVisible = False
        Me.BLayoutControlItemFIFO.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 144)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(607, 15)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditKarta
        Me.BLayoutControlItem2.CustomizationFormText = "Karta"
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(286, 24)
        Me.BLayoutControlItem2.Text = "Karta PDP"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(48, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLookUpEditTypDokladu7
        '
        Me.BLookUpEditTypDokladu7.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu7.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu7.EnterIndex = 0
        Me.BLookUpEditTypDokladu7.EnterStop = False
        Me.BLookUpEditTypDokladu7.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladu7.Location = New System.Drawing.Point(73, 84)
        Me.BLookUpEditTypDokladu7.Name = "BLookUpEditTypDokladu7"
        Me.BLookUpEditTypDokladu7.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu7.NoUpAndDown = True
        Me.BLookUpEditTypDokladu7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu7.Size = New System.Drawing.Size(92, 20)
        Me.BLookUpEditTypDokladu7.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu7.TabIndex = 7
        Me.BLookUpEditTypDokladu7.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItemTypDokladu7
        '
        Me.BLayoutControlItemTypDokladu7.Control = Me.BLookUpEditTypDokladu7
        Me.BLayoutControlItemTypDokladu7.CustomizationFormText = "Tuzemsko"
        Me.BLayoutControlItemTypDokladu7.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemTypDokladu7.Name = "BLayoutControlItemTypDokladu7"
        Me.BLayoutControlItemTypDokladu7.Size = New System.Drawing.Size(157, 24)
        Me.BLayoutControlItemTypDokladu7.Text = "Tuzemsko 7"
        Me.BLayoutControlItemTypDokladu7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemTypDokladu7.TextSize = New System.Drawing.Size(56, 13)
        Me.BLayoutControlItemTypDokladu7.TextToControlDistance = 5
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(421, 48)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(186, 72)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(157, 48)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(129, 72)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'ImportIneTorravio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(627, 205)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ImportIneTorravio"
        Me.Text = "Import Torravio"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladuEU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphZakladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphZnizena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphNulova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphPDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladuEU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDphZakladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDphZnizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDphNulova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDphPDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFIFO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladu7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BButtonEditAdresar As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonImport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItemImport As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAdresar As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditSubor As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemSubor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButtonSplatnost As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemFIFO As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuEU As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuEU As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditDphZakladna As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemDphZakladna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDphZnizena As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemDphZnizena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDphNulova As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemDphNulova As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditDphPDP As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemDphPDP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditKarta As ObneDor.Fw.Win.bSearchLookUpEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTypDokladu7 As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladu7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace

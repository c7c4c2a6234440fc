Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ImportIneCsvOBRAREL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportIneCsvOBRAREL))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BButtonEditAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonImport = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditSubor = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpEditSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.CheckEditFajkaKatalog = New DevExpress.XtraEditors.CheckEdit()
        Me.BButtonEditSuborPol = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpEditTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditTypDokladuEU = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditTypDokladuEUmimo = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditKarta = New ObneDor.Fw.Win.bSearchLookUpEdit()
        Me.BLayoutControlItemSuborPol = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemTypDokladuEU = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypDokladuEUmimo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemFajkaKatalog = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSubor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemTypDokladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemSklad = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditFajkaKatalog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSuborPol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladuEU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladuEUmimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSuborPol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladuEU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladuEUmimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFajkaKatalog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditSuborPol)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladuEU)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladuEUmimo)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKarta)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemSuborPol, Me.BLayoutControlItemTypDokladuEU, Me.BLayoutControlItem2, Me.BLayoutControlItemTypDokladuEUmimo, Me.LayoutControlItemFajkaKatalog, Me.BLayoutControlItemSubor})
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(803, 29, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(506, 119)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BButtonEditAdresar
        '
        Me.BButtonEditAdresar.EnterIndex = 0
        Me.BButtonEditAdresar.EnterStop = False
        Me.BButtonEditAdresar.HodnotaAutomatickyPamatat = True
        Me.BButtonEditAdresar.Location = New System.Drawing.Point(104, 12)
        Me.BButtonEditAdresar.Name = "BButtonEditAdresar"
        Me.BButtonEditAdresar.NoUpAndDown = True
        Me.BButtonEditAdresar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditAdresar.Size = New System.Drawing.Size(390, 20)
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
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(328, 85)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(166, 22)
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
        Me.BSimpleButtonImport.Location = New System.Drawing.Point(174, 85)
        Me.BSimpleButtonImport.Name = "BSimpleButtonImport"
        Me.BSimpleButtonImport.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImport.Size = New System.Drawing.Size(150, 22)
        Me.BSimpleButtonImport.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonImport.TabIndex = 4
        Me.BSimpleButtonImport.Text = "Spustiť import"
        '
        'BButtonEditSubor
        '
        Me.BButtonEditSubor.EnterIndex = 0
        Me.BButtonEditSubor.EnterStop = False
        Me.BButtonEditSubor.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSubor.Location = New System.Drawing.Point(104, 36)
        Me.BButtonEditSubor.Name = "BButtonEditSubor"
        Me.BButtonEditSubor.NoUpAndDown = True
        Me.BButtonEditSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSubor.Size = New System.Drawing.Size(390, 20)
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
        Me.BLookUpEditSklad.Location = New System.Drawing.Point(388, 36)
        Me.BLookUpEditSklad.Name = "BLookUpEditSklad"
        Me.BLookUpEditSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSklad.NoUpAndDown = True
        Me.BLookUpEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSklad.Size = New System.Drawing.Size(106, 20)
        Me.BLookUpEditSklad.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditSklad.TabIndex = 51
        Me.BLookUpEditSklad.VypniTriBodkyTlacitka = False
        '
        'CheckEditFajkaKatalog
        '
        Me.CheckEditFajkaKatalog.Location = New System.Drawing.Point(15, 87)
        Me.CheckEditFajkaKatalog.Name = "CheckEditFajkaKatalog"
        Me.CheckEditFajkaKatalog.Properties.Caption = "Došlé faktúry"
        Me.CheckEditFajkaKatalog.Size = New System.Drawing.Size(509, 20)
        Me.CheckEditFajkaKatalog.StyleController = Me.BLayoutControlMain
        Me.CheckEditFajkaKatalog.TabIndex = 6
        '
        'BButtonEditSuborPol
        '
        Me.BButtonEditSuborPol.EnterIndex = 0
        Me.BButtonEditSuborPol.EnterStop = False
        Me.BButtonEditSuborPol.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSuborPol.Location = New System.Drawing.Point(440, 60)
        Me.BButtonEditSuborPol.Name = "BButtonEditSuborPol"
        Me.BButtonEditSuborPol.NoUpAndDown = True
        Me.BButtonEditSuborPol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSuborPol.Size = New System.Drawing.Size(87, 20)
        Me.BButtonEditSuborPol.StyleController = Me.BLayoutControlMain
        Me.BButtonEditSuborPol.TabIndex = 6
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladu.Location = New System.Drawing.Point(104, 36)
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu.Size = New System.Drawing.Size(121, 20)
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
        Me.BLookUpEditTypDokladuEU.Location = New System.Drawing.Point(116, 84)
        Me.BLookUpEditTypDokladuEU.Name = "BLookUpEditTypDokladuEU"
        Me.BLookUpEditTypDokladuEU.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladuEU.NoUpAndDown = True
        Me.BLookUpEditTypDokladuEU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladuEU.Size = New System.Drawing.Size(124, 20)
        Me.BLookUpEditTypDokladuEU.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladuEU.TabIndex = 7
        Me.BLookUpEditTypDokladuEU.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypDokladuEUmimo
        '
        Me.BLookUpEditTypDokladuEUmimo.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladuEUmimo.EditValueObject = Nothing
        Me.BLookUpEditTypDokladuEUmimo.EnterIndex = 0
        Me.BLookUpEditTypDokladuEUmimo.EnterStop = False
        Me.BLookUpEditTypDokladuEUmimo.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladuEUmimo.Location = New System.Drawing.Point(116, 84)
        Me.BLookUpEditTypDokladuEUmimo.Name = "BLookUpEditTypDokladuEUmimo"
        Me.BLookUpEditTypDokladuEUmimo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladuEUmimo.NoUpAndDown = True
        Me.BLookUpEditTypDokladuEUmimo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladuEUmimo.Size = New System.Drawing.Size(411, 20)
        Me.BLookUpEditTypDokladuEUmimo.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladuEUmimo.TabIndex = 7
        Me.BLookUpEditTypDokladuEUmimo.VypniTriBodkyTlacitka = False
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
        Me.BLookUpEditKarta.Location = New System.Drawing.Point(348, 84)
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
        Me.BLookUpEditKarta.Size = New System.Drawing.Size(179, 20)
        Me.BLookUpEditKarta.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKarta.TabIndex = 8
        Me.BLookUpEditKarta.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItemSuborPol
        '
        Me.BLayoutControlItemSuborPol.Control = Me.BButtonEditSuborPol
        Me.BLayoutControlItemSuborPol.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemSuborPol.CustomizationFormText = "Súbor"
        Me.BLayoutControlItemSuborPol.Location = New System.Drawing.Point(324, 48)
        Me.BLayoutControlItemSuborPol.Name = "BLayoutControlItemSuborPol"
        Me.BLayoutControlItemSuborPol.Size = New System.Drawing.Size(195, 24)
        Me.BLayoutControlItemSuborPol.Text = "POL"
        Me.BLayoutControlItemSuborPol.TextSize = New System.Drawing.Size(92, 13)
        Me.BLayoutControlItemSuborPol.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemTypDokladuEU
        '
        Me.BLayoutControlItemTypDokladuEU.Control = Me.BLookUpEditTypDokladuEU
        Me.BLayoutControlItemTypDokladuEU.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemTypDokladuEU.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladuEU.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemTypDokladuEU.Name = "BLayoutControlItemTypDokladuEU"
        Me.BLayoutControlItemTypDokladuEU.Size = New System.Drawing.Size(232, 24)
        Me.BLayoutControlItemTypDokladuEU.Text = "Typ dokladu EÚ"
        Me.BLayoutControlItemTypDokladuEU.TextSize = New System.Drawing.Size(92, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditKarta
        Me.BLayoutControlItem2.CustomizationFormText = "Karta"
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(232, 72)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(287, 24)
        Me.BLayoutControlItem2.Text = "Karta"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(92, 13)
        '
        'BLayoutControlItemTypDokladuEUmimo
        '
        Me.BLayoutControlItemTypDokladuEUmimo.Control = Me.BLookUpEditTypDokladuEUmimo
        Me.BLayoutControlItemTypDokladuEUmimo.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemTypDokladuEUmimo.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladuEUmimo.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemTypDokladuEUmimo.Name = "BLayoutControlItemTypDokladuEUmimo"
        Me.BLayoutControlItemTypDokladuEUmimo.Size = New System.Drawing.Size(519, 24)
        Me.BLayoutControlItemTypDokladuEUmimo.Text = "Typ mimo EÚ"
        Me.BLayoutControlItemTypDokladuEUmimo.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItemFajkaKatalog
        '
        Me.LayoutControlItemFajkaKatalog.Control = Me.CheckEditFajkaKatalog
        Me.LayoutControlItemFajkaKatalog.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemFajkaKatalog.CustomizationFormText = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaKatalog.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemFajkaKatalog.Name = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaKatalog.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItemFajkaKatalog.Size = New System.Drawing.Size(519, 30)
        Me.LayoutControlItemFajkaKatalog.TextVisible = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItemImport, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemAdresar, Me.BLayoutControlItemTypDokladu, Me.BLayoutControlItemSklad, Me.BEmptySpaceItem1, Me.EmptySpaceItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(506, 119)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 73)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(162, 26)
        '
        'BLayoutControlItemImport
        '
        Me.BLayoutControlItemImport.Control = Me.BSimpleButtonImport
        Me.BLayoutControlItemImport.Location = New System.Drawing.Point(162, 73)
        Me.BLayoutControlItemImport.Name = "BLayoutControlItemImport"
        Me.BLayoutControlItemImport.Size = New System.Drawing.Size(154, 26)
        Me.BLayoutControlItemImport.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(316, 73)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(170, 26)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemAdresar
        '
        Me.BLayoutControlItemAdresar.Control = Me.BButtonEditAdresar
        Me.BLayoutControlItemAdresar.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemAdresar.Name = "BLayoutControlItemAdresar"
        Me.BLayoutControlItemAdresar.Size = New System.Drawing.Size(486, 24)
        Me.BLayoutControlItemAdresar.Text = "Adresár"
        Me.BLayoutControlItemAdresar.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemSubor
        '
        Me.BLayoutControlItemSubor.Control = Me.BButtonEditSubor
        Me.BLayoutControlItemSubor.CustomizationFormText = "Súbor"
        Me.BLayoutControlItemSubor.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemSubor.Name = "BLayoutControlItemSubor"
        Me.BLayoutControlItemSubor.Size = New System.Drawing.Size(486, 24)
        Me.BLayoutControlItemSubor.Text = "Súbor CSV"
        Me.BLayoutControlItemSubor.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemTypDokladu
        '
        Me.BLayoutControlItemTypDokladu.Control = Me.BLookUpEditTypDokladu
        Me.BLayoutControlItemTypDokladu.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladu.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemTypDokladu.Name = "BLayoutControlItemTypDokladu"
        Me.BLayoutControlItemTypDokladu.Size = New System.Drawing.Size(217, 24)
        Me.BLayoutControlItemTypDokladu.Text = "Typ OBJD"
        Me.BLayoutControlItemTypDokladu.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemSklad
        '
        Me.BLayoutControlItemSklad.Control = Me.BLookUpEditSklad
        Me.BLayoutControlItemSklad.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemSklad.CustomizationFormText = "Sklad"
        Me.BLayoutControlItemSklad.Location = New System.Drawing.Point(284, 24)
        Me.BLayoutControlItemSklad.Name = "BLayoutControlItemSklad"
        Me.BLayoutControlItemSklad.Size = New System.Drawing.Size(202, 24)
        Me.BLayoutControlItemSklad.Text = "Import do skladu"
        Me.BLayoutControlItemSklad.TextSize = New System.Drawing.Size(80, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(217, 24)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(67, 24)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(486, 25)
        '
        'ImportIneCsvOBRAREL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(506, 119)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ImportIneCsvOBRAREL"
        Me.Text = "Import OBJD z CSV do OBRAREL"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditFajkaKatalog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSuborPol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladuEU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladuEUmimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSuborPol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladuEU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladuEUmimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFajkaKatalog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents BButtonEditSuborPol As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemSuborPol As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuEU As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuEU As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuEUmimo As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuEUmimo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditKarta As ObneDor.Fw.Win.bSearchLookUpEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ImportIneXml_IsdocFdSolleren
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportIneXml_IsdocFdSolleren))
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
        Me.CheckEditFajkaJednotky = New DevExpress.XtraEditors.CheckEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemFajkaKatalog = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemTypDokladuEU = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemTypDokladuEUmimo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemSuborPol = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemSubor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemTypDokladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemFajkaJednotky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemSklad = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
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
        CType(Me.CheckEditFajkaJednotky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFajkaKatalog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladuEU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladuEUmimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSuborPol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFajkaJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControlMain.Controls.Add(Me.CheckEditFajkaJednotky)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(803, 29, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(539, 132)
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
        Me.BButtonEditAdresar.Size = New System.Drawing.Size(455, 20)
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
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(315, 100)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(195, 22)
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
        Me.BSimpleButtonImport.Location = New System.Drawing.Point(143, 100)
        Me.BSimpleButtonImport.Name = "BSimpleButtonImport"
        Me.BSimpleButtonImport.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImport.Size = New System.Drawing.Size(168, 22)
        Me.BSimpleButtonImport.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonImport.TabIndex = 4
        Me.BSimpleButtonImport.Text = "Spustiť import"
        '
        'BButtonEditSubor
        '
        Me.BButtonEditSubor.EnterIndex = 0
        Me.BButtonEditSubor.EnterStop = False
        Me.BButtonEditSubor.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSubor.Location = New System.Drawing.Point(238, 76)
        Me.BButtonEditSubor.Name = "BButtonEditSubor"
        Me.BButtonEditSubor.NoUpAndDown = True
        Me.BButtonEditSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSubor.Size = New System.Drawing.Size(50, 20)
        Me.BButtonEditSubor.StyleController = Me.BLayoutControlMain
        Me.BButtonEditSubor.TabIndex = 6
        '
        'BLookUpEditSklad
        '
        Me.BLookUpEditSklad.DajLenPrezeranie = False
        Me.BLookUpEditSklad.EditValueObject = CType(Nothing, ObneDor.Fw.Data.XPObjectObneDor)
        Me.BLookUpEditSklad.EnterIndex = 0
        Me.BLookUpEditSklad.EnterStop = False
        Me.BLookUpEditSklad.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditSklad.Location = New System.Drawing.Point(205, 46)
        Me.BLookUpEditSklad.Name = "BLookUpEditSklad"
        Me.BLookUpEditSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSklad.NoUpAndDown = True
        Me.BLookUpEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditSklad.Size = New System.Drawing.Size(82, 20)
        Me.BLookUpEditSklad.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditSklad.TabIndex = 51
        Me.BLookUpEditSklad.VypniTriBodkyTlacitka = False
        '
        'CheckEditFajkaKatalog
        '
        Me.CheckEditFajkaKatalog.Location = New System.Drawing.Point(340, 49)
        Me.CheckEditFajkaKatalog.Name = "CheckEditFajkaKatalog"
        Me.CheckEditFajkaKatalog.Properties.Caption = "Založiť karty"
        Me.CheckEditFajkaKatalog.Size = New System.Drawing.Size(83, 20)
        Me.CheckEditFajkaKatalog.StyleController = Me.BLayoutControlMain
        Me.CheckEditFajkaKatalog.TabIndex = 6
        '
        'BButtonEditSuborPol
        '
        Me.BButtonEditSuborPol.EnterIndex = 0
        Me.BButtonEditSuborPol.EnterStop = False
        Me.BButtonEditSuborPol.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSuborPol.Location = New System.Drawing.Point(167, 76)
        Me.BButtonEditSuborPol.Name = "BButtonEditSuborPol"
        Me.BButtonEditSuborPol.NoUpAndDown = True
        Me.BButtonEditSuborPol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSuborPol.Size = New System.Drawing.Size(50, 20)
        Me.BButtonEditSuborPol.StyleController = Me.BLayoutControlMain
        Me.BButtonEditSuborPol.TabIndex = 6
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu.EditValueObject = CType(Nothing, ObneDor.Fw.Data.XPObjectObneDor)
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladu.Location = New System.Drawing.Point(75, 46)
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditTypDokladu.Size = New System.Drawing.Size(78, 20)
        Me.BLookUpEditTypDokladu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu.TabIndex = 7
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypDokladuEU
        '
        Me.BLookUpEditTypDokladuEU.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladuEU.EditValueObject = CType(Nothing, ObneDor.Fw.Data.XPObjectObneDor)
        Me.BLookUpEditTypDokladuEU.EnterIndex = 0
        Me.BLookUpEditTypDokladuEU.EnterStop = False
        Me.BLookUpEditTypDokladuEU.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladuEU.Location = New System.Drawing.Point(66, 76)
        Me.BLookUpEditTypDokladuEU.Name = "BLookUpEditTypDokladuEU"
        Me.BLookUpEditTypDokladuEU.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladuEU.NoUpAndDown = True
        Me.BLookUpEditTypDokladuEU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditTypDokladuEU.Size = New System.Drawing.Size(73, 20)
        Me.BLookUpEditTypDokladuEU.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladuEU.TabIndex = 7
        Me.BLookUpEditTypDokladuEU.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypDokladuEUmimo
        '
        Me.BLookUpEditTypDokladuEUmimo.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladuEUmimo.EditValueObject = CType(Nothing, ObneDor.Fw.Data.XPObjectObneDor)
        Me.BLookUpEditTypDokladuEUmimo.EnterIndex = 0
        Me.BLookUpEditTypDokladuEUmimo.EnterStop = False
        Me.BLookUpEditTypDokladuEUmimo.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladuEUmimo.Location = New System.Drawing.Point(410, 76)
        Me.BLookUpEditTypDokladuEUmimo.Name = "BLookUpEditTypDokladuEUmimo"
        Me.BLookUpEditTypDokladuEUmimo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladuEUmimo.NoUpAndDown = True
        Me.BLookUpEditTypDokladuEUmimo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditTypDokladuEUmimo.Size = New System.Drawing.Size(100, 20)
        Me.BLookUpEditTypDokladuEUmimo.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladuEUmimo.TabIndex = 7
        Me.BLookUpEditTypDokladuEUmimo.VypniTriBodkyTlacitka = False
        '
        'CheckEditFajkaJednotky
        '
        Me.CheckEditFajkaJednotky.Location = New System.Drawing.Point(292, 76)
        Me.CheckEditFajkaJednotky.Name = "CheckEditFajkaJednotky"
        Me.CheckEditFajkaJednotky.Properties.Caption = "jednotky"
        Me.CheckEditFajkaJednotky.Size = New System.Drawing.Size(69, 20)
        Me.CheckEditFajkaJednotky.StyleController = Me.BLayoutControlMain
        Me.CheckEditFajkaJednotky.TabIndex = 6
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItemImport, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemAdresar, Me.LayoutControlItemFajkaKatalog, Me.BLayoutControlItemTypDokladuEU, Me.BLayoutControlItemTypDokladuEUmimo, Me.BLayoutControlItemSuborPol, Me.BLayoutControlItemSubor, Me.BLayoutControlItemTypDokladu, Me.LayoutControlItemFajkaJednotky, Me.BEmptySpaceItem1, Me.BLayoutControlItemSklad, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3, Me.BEmptySpaceItem4})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(522, 134)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 88)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(131, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemImport
        '
        Me.BLayoutControlItemImport.Control = Me.BSimpleButtonImport
        Me.BLayoutControlItemImport.Location = New System.Drawing.Point(131, 88)
        Me.BLayoutControlItemImport.Name = "BLayoutControlItemImport"
        Me.BLayoutControlItemImport.Size = New System.Drawing.Size(172, 26)
        Me.BLayoutControlItemImport.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemImport.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(303, 88)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(199, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemAdresar
        '
        Me.BLayoutControlItemAdresar.Control = Me.BButtonEditAdresar
        Me.BLayoutControlItemAdresar.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemAdresar.Name = "BLayoutControlItemAdresar"
        Me.BLayoutControlItemAdresar.Size = New System.Drawing.Size(502, 24)
        Me.BLayoutControlItemAdresar.Text = "Adresár"
        Me.BLayoutControlItemAdresar.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemAdresar.TextSize = New System.Drawing.Size(38, 13)
        Me.BLayoutControlItemAdresar.TextToControlDistance = 5
        '
        'LayoutControlItemFajkaKatalog
        '
        Me.LayoutControlItemFajkaKatalog.Control = Me.CheckEditFajkaKatalog
        Me.LayoutControlItemFajkaKatalog.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemFajkaKatalog.CustomizationFormText = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaKatalog.Location = New System.Drawing.Point(325, 34)
        Me.LayoutControlItemFajkaKatalog.Name = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaKatalog.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItemFajkaKatalog.Size = New System.Drawing.Size(93, 30)
        Me.LayoutControlItemFajkaKatalog.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemFajkaKatalog.TextVisible = False
        '
        'BLayoutControlItemTypDokladuEU
        '
        Me.BLayoutControlItemTypDokladuEU.Control = Me.BLookUpEditTypDokladuEU
        Me.BLayoutControlItemTypDokladuEU.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemTypDokladuEU.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladuEU.Location = New System.Drawing.Point(0, 64)
        Me.BLayoutControlItemTypDokladuEU.Name = "BLayoutControlItemTypDokladuEU"
        Me.BLayoutControlItemTypDokladuEU.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItemTypDokladuEU.Text = "Typ do EÚ"
        Me.BLayoutControlItemTypDokladuEU.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemTypDokladuEU.TextSize = New System.Drawing.Size(49, 13)
        Me.BLayoutControlItemTypDokladuEU.TextToControlDistance = 5
        Me.BLayoutControlItemTypDokladuEU.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemTypDokladuEUmimo
        '
        Me.BLayoutControlItemTypDokladuEUmimo.Control = Me.BLookUpEditTypDokladuEUmimo
        Me.BLayoutControlItemTypDokladuEUmimo.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemTypDokladuEUmimo.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladuEUmimo.Location = New System.Drawing.Point(353, 64)
        Me.BLayoutControlItemTypDokladuEUmimo.Name = "BLayoutControlItemTypDokladuEUmimo"
        Me.BLayoutControlItemTypDokladuEUmimo.Size = New System.Drawing.Size(149, 24)
        Me.BLayoutControlItemTypDokladuEUmimo.Text = "mimo EÚ"
        Me.BLayoutControlItemTypDokladuEUmimo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemTypDokladuEUmimo.TextSize = New System.Drawing.Size(40, 13)
        Me.BLayoutControlItemTypDokladuEUmimo.TextToControlDistance = 5
        Me.BLayoutControlItemTypDokladuEUmimo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemSuborPol
        '
        Me.BLayoutControlItemSuborPol.Control = Me.BButtonEditSuborPol
        Me.BLayoutControlItemSuborPol.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemSuborPol.CustomizationFormText = "Súbor"
        Me.BLayoutControlItemSuborPol.Location = New System.Drawing.Point(131, 64)
        Me.BLayoutControlItemSuborPol.Name = "BLayoutControlItemSuborPol"
        Me.BLayoutControlItemSuborPol.Size = New System.Drawing.Size(78, 24)
        Me.BLayoutControlItemSuborPol.Text = "POL"
        Me.BLayoutControlItemSuborPol.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemSuborPol.TextSize = New System.Drawing.Size(19, 13)
        Me.BLayoutControlItemSuborPol.TextToControlDistance = 5
        Me.BLayoutControlItemSuborPol.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemSubor
        '
        Me.BLayoutControlItemSubor.Control = Me.BButtonEditSubor
        Me.BLayoutControlItemSubor.CustomizationFormText = "Súbor"
        Me.BLayoutControlItemSubor.Location = New System.Drawing.Point(209, 64)
        Me.BLayoutControlItemSubor.Name = "BLayoutControlItemSubor"
        Me.BLayoutControlItemSubor.Size = New System.Drawing.Size(71, 24)
        Me.BLayoutControlItemSubor.Text = "VE"
        Me.BLayoutControlItemSubor.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemSubor.TextSize = New System.Drawing.Size(12, 13)
        Me.BLayoutControlItemSubor.TextToControlDistance = 5
        Me.BLayoutControlItemSubor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemTypDokladu
        '
        Me.BLayoutControlItemTypDokladu.Control = Me.BLookUpEditTypDokladu
        Me.BLayoutControlItemTypDokladu.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladu.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItemTypDokladu.Name = "BLayoutControlItemTypDokladu"
        Me.BLayoutControlItemTypDokladu.Size = New System.Drawing.Size(145, 30)
        Me.BLayoutControlItemTypDokladu.Text = "Typ dokladu"
        Me.BLayoutControlItemTypDokladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemTypDokladu.TextSize = New System.Drawing.Size(58, 13)
        Me.BLayoutControlItemTypDokladu.TextToControlDistance = 5
        '
        'LayoutControlItemFajkaJednotky
        '
        Me.LayoutControlItemFajkaJednotky.Control = Me.CheckEditFajkaJednotky
        Me.LayoutControlItemFajkaJednotky.CustomizationFormText = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaJednotky.Location = New System.Drawing.Point(280, 64)
        Me.LayoutControlItemFajkaJednotky.Name = "LayoutControlItemFajkaJednotky"
        Me.LayoutControlItemFajkaJednotky.Size = New System.Drawing.Size(73, 24)
        Me.LayoutControlItemFajkaJednotky.Text = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaJednotky.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemFajkaJednotky.TextVisible = False
        Me.LayoutControlItemFajkaJednotky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(418, 34)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(84, 30)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemSklad
        '
        Me.BLayoutControlItemSklad.Control = Me.BLookUpEditSklad
        Me.BLayoutControlItemSklad.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemSklad.CustomizationFormText = "Sklad"
        Me.BLayoutControlItemSklad.Location = New System.Drawing.Point(164, 34)
        Me.BLayoutControlItemSklad.Name = "BLayoutControlItemSklad"
        Me.BLayoutControlItemSklad.Size = New System.Drawing.Size(115, 30)
        Me.BLayoutControlItemSklad.Text = "sklad"
        Me.BLayoutControlItemSklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemSklad.TextSize = New System.Drawing.Size(24, 13)
        Me.BLayoutControlItemSklad.TextToControlDistance = 5
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(502, 10)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(145, 34)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(19, 30)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(279, 34)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(46, 30)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'ImportIneXml_IsdocFdSolleren
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(539, 132)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ImportIneXml_IsdocFD"
        Me.Text = "Import IsDoc faktúry došlé"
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
        CType(Me.CheckEditFajkaJednotky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFajkaKatalog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladuEU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladuEUmimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSuborPol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFajkaJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents CheckEditFajkaJednotky As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItemFajkaJednotky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace

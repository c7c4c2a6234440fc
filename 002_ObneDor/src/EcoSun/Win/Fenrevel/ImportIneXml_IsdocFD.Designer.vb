Namespace EcoSun.Win.Fenrevel
Partial Class ImportIneXml_IsdocFD
    Inherits ObneDor.Fw.Win.bXtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportIneXml_IsdocFD))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditDatumPrichod = New ObneDor.Fw.Win.bDateEdit()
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
        Me.CheckEditFajkaNeskladova = New DevExpress.XtraEditors.CheckEdit()
        Me.BDateEditDatumSplatnost = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumUctPlnenie = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumDanPlnenie = New ObneDor.Fw.Win.bDateEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemFajkaKatalog = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemTypDokladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemTypDokladuEUmimo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemFajkaJednotky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSklad = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemFajkaNeskladova = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlDatumPrichodu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlDatumSplatnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlDatumUctPlnenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlDatumDanPlnenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSuborPol = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemSubor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemTypDokladuEU = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BDateEditDatumPrichod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPrichod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditFajkaKatalog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSuborPol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladuEU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDokladuEUmimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditFajkaJednotky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditFajkaNeskladova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSplatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSplatnost.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumUctPlnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumUctPlnenie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDanPlnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDanPlnenie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFajkaKatalog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladuEUmimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFajkaJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFajkaNeskladova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlDatumPrichodu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlDatumSplatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlDatumUctPlnenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlDatumDanPlnenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSuborPol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladuEU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumPrichod)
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
        Me.BLayoutControlMain.Controls.Add(Me.CheckEditFajkaNeskladova)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumSplatnost)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumUctPlnenie)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumDanPlnenie)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(803, 29, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(539, 188)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = Global.DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BDateEditDatumPrichod
        '
        Me.BDateEditDatumPrichod.EditValue = Nothing
        Me.BDateEditDatumPrichod.EnterIndex = 0
        Me.BDateEditDatumPrichod.EnterStop = False
        Me.BDateEditDatumPrichod.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPrichod.Location = New System.Drawing.Point(251, 36)
        Me.BDateEditDatumPrichod.Name = "BDateEditDatumPrichod"
        Me.BDateEditDatumPrichod.NoUpAndDown = True
        Me.BDateEditDatumPrichod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDatumPrichod.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDatumPrichod.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPrichod.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumPrichod.Size = New System.Drawing.Size(91, 20)
        Me.BDateEditDatumPrichod.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumPrichod.TabIndex = 52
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
        Me.BButtonEditAdresar.Size = New System.Drawing.Size(472, 20)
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
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(374, 154)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(153, 22)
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
        Me.BSimpleButtonImport.Location = New System.Drawing.Point(251, 154)
        Me.BSimpleButtonImport.Name = "BSimpleButtonImport"
        Me.BSimpleButtonImport.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImport.Size = New System.Drawing.Size(119, 22)
        Me.BSimpleButtonImport.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonImport.TabIndex = 4
        Me.BSimpleButtonImport.Text = "Spustiť import"
        '
        'BButtonEditSubor
        '
        Me.BButtonEditSubor.EnterIndex = 0
        Me.BButtonEditSubor.EnterStop = False
        Me.BButtonEditSubor.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSubor.Location = New System.Drawing.Point(39, 36)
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
        Me.BLookUpEditSklad.EditValueObject = Nothing
        Me.BLookUpEditSklad.EnterIndex = 0
        Me.BLookUpEditSklad.EnterStop = False
        Me.BLookUpEditSklad.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditSklad.Location = New System.Drawing.Point(403, 60)
        Me.BLookUpEditSklad.Name = "BLookUpEditSklad"
        Me.BLookUpEditSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSklad.NoUpAndDown = True
        Me.BLookUpEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditSklad.Size = New System.Drawing.Size(124, 20)
        Me.BLookUpEditSklad.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditSklad.TabIndex = 51
        Me.BLookUpEditSklad.VypniTriBodkyTlacitka = False
        '
        'CheckEditFajkaKatalog
        '
        Me.CheckEditFajkaKatalog.Location = New System.Drawing.Point(377, 87)
        Me.CheckEditFajkaKatalog.Name = "CheckEditFajkaKatalog"
        Me.CheckEditFajkaKatalog.Properties.Caption = "Založiť karty"
        Me.CheckEditFajkaKatalog.Size = New System.Drawing.Size(147, 20)
        Me.CheckEditFajkaKatalog.StyleController = Me.BLayoutControlMain
        Me.CheckEditFajkaKatalog.TabIndex = 6
        '
        'BButtonEditSuborPol
        '
        Me.BButtonEditSuborPol.EnterIndex = 0
        Me.BButtonEditSuborPol.EnterStop = False
        Me.BButtonEditSuborPol.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSuborPol.Location = New System.Drawing.Point(117, 36)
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
        Me.BLookUpEditTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypDokladu.Location = New System.Drawing.Point(75, 60)
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditTypDokladu.Size = New System.Drawing.Size(92, 20)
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
        Me.BLookUpEditTypDokladuEU.Location = New System.Drawing.Point(66, 108)
        Me.BLookUpEditTypDokladuEU.Name = "BLookUpEditTypDokladuEU"
        Me.BLookUpEditTypDokladuEU.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladuEU.NoUpAndDown = True
        Me.BLookUpEditTypDokladuEU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditTypDokladuEU.Size = New System.Drawing.Size(101, 20)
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
        Me.BLookUpEditTypDokladuEUmimo.Location = New System.Drawing.Point(65, 84)
        Me.BLookUpEditTypDokladuEUmimo.Name = "BLookUpEditTypDokladuEUmimo"
        Me.BLookUpEditTypDokladuEUmimo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladuEUmimo.NoUpAndDown = True
        Me.BLookUpEditTypDokladuEUmimo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditTypDokladuEUmimo.Size = New System.Drawing.Size(102, 20)
        Me.BLookUpEditTypDokladuEUmimo.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladuEUmimo.TabIndex = 7
        Me.BLookUpEditTypDokladuEUmimo.VypniTriBodkyTlacitka = False
        '
        'CheckEditFajkaJednotky
        '
        Me.CheckEditFajkaJednotky.Location = New System.Drawing.Point(374, 36)
        Me.CheckEditFajkaJednotky.Name = "CheckEditFajkaJednotky"
        Me.CheckEditFajkaJednotky.Properties.Caption = "jednotky"
        Me.CheckEditFajkaJednotky.Size = New System.Drawing.Size(153, 20)
        Me.CheckEditFajkaJednotky.StyleController = Me.BLayoutControlMain
        Me.CheckEditFajkaJednotky.TabIndex = 6
        '
        'CheckEditFajkaNeskladova
        '
        Me.CheckEditFajkaNeskladova.Location = New System.Drawing.Point(377, 117)
        Me.CheckEditFajkaNeskladova.Name = "CheckEditFajkaNeskladova"
        Me.CheckEditFajkaNeskladova.Properties.Caption = "Neskladové"
        Me.CheckEditFajkaNeskladova.Size = New System.Drawing.Size(147, 20)
        Me.CheckEditFajkaNeskladova.StyleController = Me.BLayoutControlMain
        Me.CheckEditFajkaNeskladova.TabIndex = 6
        '
        'BDateEditDatumSplatnost
        '
        Me.BDateEditDatumSplatnost.EditValue = Nothing
        Me.BDateEditDatumSplatnost.EnterIndex = 0
        Me.BDateEditDatumSplatnost.EnterStop = False
        Me.BDateEditDatumSplatnost.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumSplatnost.Location = New System.Drawing.Point(251, 60)
        Me.BDateEditDatumSplatnost.Name = "BDateEditDatumSplatnost"
        Me.BDateEditDatumSplatnost.NoUpAndDown = True
        Me.BDateEditDatumSplatnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDatumSplatnost.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDatumSplatnost.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumSplatnost.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumSplatnost.Size = New System.Drawing.Size(91, 20)
        Me.BDateEditDatumSplatnost.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumSplatnost.TabIndex = 52
        '
        'BDateEditDatumUctPlnenie
        '
        Me.BDateEditDatumUctPlnenie.EditValue = Nothing
        Me.BDateEditDatumUctPlnenie.EnterIndex = 0
        Me.BDateEditDatumUctPlnenie.EnterStop = False
        Me.BDateEditDatumUctPlnenie.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumUctPlnenie.Location = New System.Drawing.Point(251, 84)
        Me.BDateEditDatumUctPlnenie.Name = "BDateEditDatumUctPlnenie"
        Me.BDateEditDatumUctPlnenie.NoUpAndDown = True
        Me.BDateEditDatumUctPlnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDatumUctPlnenie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDatumUctPlnenie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumUctPlnenie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumUctPlnenie.Size = New System.Drawing.Size(91, 20)
        Me.BDateEditDatumUctPlnenie.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumUctPlnenie.TabIndex = 52
        '
        'BDateEditDatumDanPlnenie
        '
        Me.BDateEditDatumDanPlnenie.EditValue = Nothing
        Me.BDateEditDatumDanPlnenie.EnterIndex = 0
        Me.BDateEditDatumDanPlnenie.EnterStop = False
        Me.BDateEditDatumDanPlnenie.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDanPlnenie.Location = New System.Drawing.Point(251, 108)
        Me.BDateEditDatumDanPlnenie.Name = "BDateEditDatumDanPlnenie"
        Me.BDateEditDatumDanPlnenie.NoUpAndDown = True
        Me.BDateEditDatumDanPlnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDatumDanPlnenie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDatumDanPlnenie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDanPlnenie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDanPlnenie.Size = New System.Drawing.Size(91, 20)
        Me.BDateEditDatumDanPlnenie.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumDanPlnenie.TabIndex = 52
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemImport, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemAdresar, Me.LayoutControlItemFajkaKatalog, Me.BLayoutControlItemTypDokladu, Me.BEmptySpaceItem2, Me.BLayoutControlItemTypDokladuEUmimo, Me.LayoutControlItemFajkaJednotky, Me.BLayoutControlItemSklad, Me.LayoutControlItemFajkaNeskladova, Me.BEmptySpaceItem1, Me.BEmptySpaceItem3, Me.BLayoutControlItemSuborPol, Me.BLayoutControlItemSubor, Me.BLayoutControlItemTypDokladuEU, Me.BEmptySpaceItem5, Me.BLayoutControlDatumPrichodu, Me.BLayoutControlDatumSplatnost, Me.BLayoutControlDatumUctPlnenie, Me.BLayoutControlDatumDanPlnenie, Me.BEmptySpaceItem4})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(539, 188)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemImport
        '
        Me.BLayoutControlItemImport.Control = Me.BSimpleButtonImport
        Me.BLayoutControlItemImport.Location = New System.Drawing.Point(239, 142)
        Me.BLayoutControlItemImport.Name = "BLayoutControlItemImport"
        Me.BLayoutControlItemImport.Size = New System.Drawing.Size(123, 26)
        Me.BLayoutControlItemImport.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(362, 142)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(157, 26)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemAdresar
        '
        Me.BLayoutControlItemAdresar.Control = Me.BButtonEditAdresar
        Me.BLayoutControlItemAdresar.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemAdresar.Name = "BLayoutControlItemAdresar"
        Me.BLayoutControlItemAdresar.Size = New System.Drawing.Size(519, 24)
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
        Me.LayoutControlItemFajkaKatalog.Location = New System.Drawing.Point(362, 72)
        Me.LayoutControlItemFajkaKatalog.Name = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaKatalog.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItemFajkaKatalog.Size = New System.Drawing.Size(157, 30)
        Me.LayoutControlItemFajkaKatalog.TextVisible = False
        '
        'BLayoutControlItemTypDokladu
        '
        Me.BLayoutControlItemTypDokladu.Control = Me.BLookUpEditTypDokladu
        Me.BLayoutControlItemTypDokladu.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladu.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemTypDokladu.Name = "BLayoutControlItemTypDokladu"
        Me.BLayoutControlItemTypDokladu.Size = New System.Drawing.Size(159, 24)
        Me.BLayoutControlItemTypDokladu.Text = "Typ dokladu"
        Me.BLayoutControlItemTypDokladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemTypDokladu.TextSize = New System.Drawing.Size(58, 13)
        Me.BLayoutControlItemTypDokladu.TextToControlDistance = 5
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        '
        'BLayoutControlItemTypDokladuEUmimo
        '
        Me.BLayoutControlItemTypDokladuEUmimo.Control = Me.BLookUpEditTypDokladuEUmimo
        Me.BLayoutControlItemTypDokladuEUmimo.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemTypDokladuEUmimo.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladuEUmimo.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemTypDokladuEUmimo.Name = "BLayoutControlItemTypDokladuEUmimo"
        Me.BLayoutControlItemTypDokladuEUmimo.Size = New System.Drawing.Size(159, 24)
        Me.BLayoutControlItemTypDokladuEUmimo.Text = "Dobropisy"
        Me.BLayoutControlItemTypDokladuEUmimo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemTypDokladuEUmimo.TextSize = New System.Drawing.Size(48, 13)
        Me.BLayoutControlItemTypDokladuEUmimo.TextToControlDistance = 5
        '
        'LayoutControlItemFajkaJednotky
        '
        Me.LayoutControlItemFajkaJednotky.Control = Me.CheckEditFajkaJednotky
        Me.LayoutControlItemFajkaJednotky.CustomizationFormText = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaJednotky.Location = New System.Drawing.Point(362, 24)
        Me.LayoutControlItemFajkaJednotky.Name = "LayoutControlItemFajkaJednotky"
        Me.LayoutControlItemFajkaJednotky.Size = New System.Drawing.Size(157, 24)
        Me.LayoutControlItemFajkaJednotky.Text = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaJednotky.TextVisible = False
        Me.LayoutControlItemFajkaJednotky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemSklad
        '
        Me.BLayoutControlItemSklad.Control = Me.BLookUpEditSklad
        Me.BLayoutControlItemSklad.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemSklad.CustomizationFormText = "Sklad"
        Me.BLayoutControlItemSklad.Location = New System.Drawing.Point(362, 48)
        Me.BLayoutControlItemSklad.Name = "BLayoutControlItemSklad"
        Me.BLayoutControlItemSklad.Size = New System.Drawing.Size(157, 24)
        Me.BLayoutControlItemSklad.Text = "sklad"
        Me.BLayoutControlItemSklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemSklad.TextSize = New System.Drawing.Size(24, 13)
        Me.BLayoutControlItemSklad.TextToControlDistance = 5
        '
        'LayoutControlItemFajkaNeskladova
        '
        Me.LayoutControlItemFajkaNeskladova.Control = Me.CheckEditFajkaNeskladova
        Me.LayoutControlItemFajkaNeskladova.CustomizationFormText = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaNeskladova.Location = New System.Drawing.Point(362, 102)
        Me.LayoutControlItemFajkaNeskladova.Name = "LayoutControlItemFajkaNeskladova"
        Me.LayoutControlItemFajkaNeskladova.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItemFajkaNeskladova.Size = New System.Drawing.Size(157, 30)
        Me.LayoutControlItemFajkaNeskladova.Text = "LayoutControlItemFajkaKatalog"
        Me.LayoutControlItemFajkaNeskladova.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(159, 24)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(11, 108)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 142)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(239, 26)
        '
        'BLayoutControlDatumPrichodu
        '
        Me.BLayoutControlDatumPrichodu.Control = Me.BDateEditDatumPrichod
        Me.BLayoutControlDatumPrichodu.Location = New System.Drawing.Point(170, 24)
        Me.BLayoutControlDatumPrichodu.Name = "BLayoutControlDatumPrichodu"
        Me.BLayoutControlDatumPrichodu.Size = New System.Drawing.Size(164, 24)
        Me.BLayoutControlDatumPrichodu.Text = "Príchod"
        Me.BLayoutControlDatumPrichodu.TextSize = New System.Drawing.Size(57, 13)
        '
        'BLayoutControlDatumSplatnost
        '
        Me.BLayoutControlDatumSplatnost.Control = Me.BDateEditDatumSplatnost
        Me.BLayoutControlDatumSplatnost.CustomizationFormText = "Príchod"
        Me.BLayoutControlDatumSplatnost.Location = New System.Drawing.Point(170, 48)
        Me.BLayoutControlDatumSplatnost.Name = "BLayoutControlDatumSplatnost"
        Me.BLayoutControlDatumSplatnost.Size = New System.Drawing.Size(164, 24)
        Me.BLayoutControlDatumSplatnost.Text = "Splatnosť"
        Me.BLayoutControlDatumSplatnost.TextSize = New System.Drawing.Size(57, 13)
        '
        'BLayoutControlDatumUctPlnenie
        '
        Me.BLayoutControlDatumUctPlnenie.Control = Me.BDateEditDatumUctPlnenie
        Me.BLayoutControlDatumUctPlnenie.CustomizationFormText = "Splatnosť"
        Me.BLayoutControlDatumUctPlnenie.Location = New System.Drawing.Point(170, 72)
        Me.BLayoutControlDatumUctPlnenie.Name = "BLayoutControlDatumUctPlnenie"
        Me.BLayoutControlDatumUctPlnenie.Size = New System.Drawing.Size(164, 24)
        Me.BLayoutControlDatumUctPlnenie.Text = "Účt.plnenie"
        Me.BLayoutControlDatumUctPlnenie.TextSize = New System.Drawing.Size(57, 13)
        '
        'BLayoutControlDatumDanPlnenie
        '
        Me.BLayoutControlDatumDanPlnenie.Control = Me.BDateEditDatumDanPlnenie
        Me.BLayoutControlDatumDanPlnenie.CustomizationFormText = "Účt.plnenie"
        Me.BLayoutControlDatumDanPlnenie.Location = New System.Drawing.Point(170, 96)
        Me.BLayoutControlDatumDanPlnenie.Name = "BLayoutControlDatumDanPlnenie"
        Me.BLayoutControlDatumDanPlnenie.Size = New System.Drawing.Size(164, 36)
        Me.BLayoutControlDatumDanPlnenie.Text = "Daň.plnenie"
        Me.BLayoutControlDatumDanPlnenie.TextSize = New System.Drawing.Size(57, 13)
        '
        'BLayoutControlItemSuborPol
        '
        Me.BLayoutControlItemSuborPol.Control = Me.BButtonEditSuborPol
        Me.BLayoutControlItemSuborPol.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemSuborPol.CustomizationFormText = "Súbor"
        Me.BLayoutControlItemSuborPol.Location = New System.Drawing.Point(81, 24)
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
        Me.BLayoutControlItemSubor.Location = New System.Drawing.Point(10, 24)
        Me.BLayoutControlItemSubor.Name = "BLayoutControlItemSubor"
        Me.BLayoutControlItemSubor.Size = New System.Drawing.Size(71, 24)
        Me.BLayoutControlItemSubor.Text = "VE"
        Me.BLayoutControlItemSubor.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemSubor.TextSize = New System.Drawing.Size(12, 13)
        Me.BLayoutControlItemSubor.TextToControlDistance = 5
        Me.BLayoutControlItemSubor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(334, 24)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(28, 108)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 132)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(519, 10)
        '
        'BLayoutControlItemTypDokladuEU
        '
        Me.BLayoutControlItemTypDokladuEU.Control = Me.BLookUpEditTypDokladuEU
        Me.BLayoutControlItemTypDokladuEU.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemTypDokladuEU.CustomizationFormText = "Typ dokladu - tuzem.,neplatci EU"
        Me.BLayoutControlItemTypDokladuEU.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemTypDokladuEU.Name = "BLayoutControlItemTypDokladuEU"
        Me.BLayoutControlItemTypDokladuEU.Size = New System.Drawing.Size(159, 36)
        Me.BLayoutControlItemTypDokladuEU.Text = "Typ do EÚ"
        Me.BLayoutControlItemTypDokladuEU.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemTypDokladuEU.TextSize = New System.Drawing.Size(49, 13)
        Me.BLayoutControlItemTypDokladuEU.TextToControlDistance = 5
        Me.BLayoutControlItemTypDokladuEU.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'ImportIneXml_IsdocFD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(539, 188)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ImportIneXml_IsdocFD"
        Me.Text = "Import IsDoc faktúry došlé"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BDateEditDatumPrichod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPrichod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditFajkaKatalog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSuborPol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladuEU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDokladuEUmimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditFajkaJednotky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditFajkaNeskladova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSplatnost.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSplatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumUctPlnenie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumUctPlnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDanPlnenie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDanPlnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFajkaKatalog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladuEUmimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFajkaJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFajkaNeskladova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlDatumPrichodu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlDatumSplatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlDatumUctPlnenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlDatumDanPlnenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSuborPol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladuEU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace

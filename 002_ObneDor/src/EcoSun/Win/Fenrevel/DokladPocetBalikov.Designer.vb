Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DokladPocetBalikov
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DokladPocetBalikov))
		Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
		Me.BTextEditVyskyBalikov = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditSirkyBalikov = New ObneDor.Fw.Win.bTextEdit()
		Me.btnCalririoObjednat = New ObneDor.Fw.Win.bSimpleButton()
		Me.btnZmenitDopravuNaCalririo = New ObneDor.Fw.Win.bSimpleButton()
		Me.BTextEditHmotnosti = New ObneDor.Fw.Win.bTextEdit()
		Me.BLookUpEditXpcDoprava = New ObneDor.Fw.Win.bLookUpEditXpc()
		Me.BCalcEditHmotnost = New ObneDor.Fw.Win.bCalcEdit()
		Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
		Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
		Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
		Me.BSpinEditPocet = New ObneDor.Fw.Win.bSpinEdit()
		Me.BLookUpEditXpcSluzba = New ObneDor.Fw.Win.bLookUpEditXpc()
		Me.BTextEditDlzkyBalikov = New ObneDor.Fw.Win.bTextEdit()
		Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.BLayoutControlItemPocet = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.BLayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemHmotnost = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemDoprava = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.BLayoutControlItemCalririoSluzba = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemHmotnosti = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layBtnZmenitDopravuNaCalririo = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layBtnCalririoObjednat = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.laySirkyBalikov = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layVyskyBalikov = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.layDlzkyBalikov = New ObneDor.Fw.Win.bLayoutControlItem()
		CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControlMain.SuspendLayout()
		CType(Me.BTextEditVyskyBalikov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditSirkyBalikov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditHmotnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditXpcDoprava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BCalcEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BSpinEditPocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditXpcSluzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditDlzkyBalikov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemPocet, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemHmotnost, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemCalririoSluzba, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemHmotnosti, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layBtnZmenitDopravuNaCalririo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layBtnCalririoObjednat, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.laySirkyBalikov, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layVyskyBalikov, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layDlzkyBalikov, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BLayoutControlMain
		'
		Me.BLayoutControlMain.Controls.Add(Me.BTextEditVyskyBalikov)
		Me.BLayoutControlMain.Controls.Add(Me.BTextEditSirkyBalikov)
		Me.BLayoutControlMain.Controls.Add(Me.btnCalririoObjednat)
		Me.BLayoutControlMain.Controls.Add(Me.btnZmenitDopravuNaCalririo)
		Me.BLayoutControlMain.Controls.Add(Me.BTextEditHmotnosti)
		Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcDoprava)
		Me.BLayoutControlMain.Controls.Add(Me.BCalcEditHmotnost)
		Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
		Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
		Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum)
		Me.BLayoutControlMain.Controls.Add(Me.BSpinEditPocet)
		Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcSluzba)
		Me.BLayoutControlMain.Controls.Add(Me.BTextEditDlzkyBalikov)
		Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
		Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControlMain.Name = "BLayoutControlMain"
		Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(534, 250, 650, 400))
		Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
		Me.BLayoutControlMain.Size = New System.Drawing.Size(347, 285)
		Me.BLayoutControlMain.TabIndex = 0
		Me.BLayoutControlMain.Text = "BLayoutControl1"
		Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
		'
		'BTextEditVyskyBalikov
		'
		Me.BTextEditVyskyBalikov.EditValue = ""
		Me.BTextEditVyskyBalikov.EnterIndex = 0
		Me.BTextEditVyskyBalikov.EnterStop = False
		Me.BTextEditVyskyBalikov.HodnotaAutomatickyPamatat = True
		Me.BTextEditVyskyBalikov.Location = New System.Drawing.Point(88, 132)
		Me.BTextEditVyskyBalikov.Name = "BTextEditVyskyBalikov"
		Me.BTextEditVyskyBalikov.NoUpAndDown = True
		Me.BTextEditVyskyBalikov.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BTextEditVyskyBalikov.Properties.NullValuePrompt = "Výšky oddelené bodkočiarkou"
		Me.BTextEditVyskyBalikov.ReadOnlyKeepNormalColors = True
		Me.BTextEditVyskyBalikov.Size = New System.Drawing.Size(247, 20)
		Me.BTextEditVyskyBalikov.StyleController = Me.BLayoutControlMain
		Me.BTextEditVyskyBalikov.TabIndex = 14
		'
		'BTextEditSirkyBalikov
		'
		Me.BTextEditSirkyBalikov.EditValue = ""
		Me.BTextEditSirkyBalikov.EnterIndex = 0
		Me.BTextEditSirkyBalikov.EnterStop = False
		Me.BTextEditSirkyBalikov.HodnotaAutomatickyPamatat = True
		Me.BTextEditSirkyBalikov.Location = New System.Drawing.Point(88, 108)
		Me.BTextEditSirkyBalikov.Name = "BTextEditSirkyBalikov"
		Me.BTextEditSirkyBalikov.NoUpAndDown = True
		Me.BTextEditSirkyBalikov.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BTextEditSirkyBalikov.Properties.NullValuePrompt = "Šírky oddelené bodkočiarkou"
		Me.BTextEditSirkyBalikov.ReadOnlyKeepNormalColors = True
		Me.BTextEditSirkyBalikov.Size = New System.Drawing.Size(247, 20)
		Me.BTextEditSirkyBalikov.StyleController = Me.BLayoutControlMain
		Me.BTextEditSirkyBalikov.TabIndex = 13
		'
		'btnCalririoObjednat
		'
		Me.btnCalririoObjednat.EnterIndex = 0
		Me.btnCalririoObjednat.EnterMoveNextControl = False
		Me.btnCalririoObjednat.EnterStop = False
		Me.btnCalririoObjednat.ImageOptions.Image = My.Resources.Resources.calririo_confirm_16x16
		Me.btnCalririoObjednat.Location = New System.Drawing.Point(260, 206)
		Me.btnCalririoObjednat.Name = "btnCalririoObjednat"
		Me.btnCalririoObjednat.PaintDisabledAsEnabled = False
		Me.btnCalririoObjednat.Size = New System.Drawing.Size(75, 22)
		Me.btnCalririoObjednat.StyleController = Me.BLayoutControlMain
		Me.btnCalririoObjednat.TabIndex = 12
		Me.btnCalririoObjednat.Text = "Objednať"
		'
		'btnZmenitDopravuNaCalririo
		'
		Me.btnZmenitDopravuNaCalririo.EnterIndex = 0
		Me.btnZmenitDopravuNaCalririo.EnterMoveNextControl = False
		Me.btnZmenitDopravuNaCalririo.EnterStop = False
		Me.btnZmenitDopravuNaCalririo.ImageOptions.Image = My.Resources.Resources.calririo_16x16
		Me.btnZmenitDopravuNaCalririo.Location = New System.Drawing.Point(260, 180)
		Me.btnZmenitDopravuNaCalririo.Name = "btnZmenitDopravuNaCalririo"
		Me.btnZmenitDopravuNaCalririo.PaintDisabledAsEnabled = False
		Me.btnZmenitDopravuNaCalririo.Size = New System.Drawing.Size(75, 22)
		Me.btnZmenitDopravuNaCalririo.StyleController = Me.BLayoutControlMain
		Me.btnZmenitDopravuNaCalririo.TabIndex = 11
		Me.btnZmenitDopravuNaCalririo.Text = "Zmeniť"
		'
		'BTextEditHmotnosti
		'
		Me.BTextEditHmotnosti.EditValue = ""
		Me.BTextEditHmotnosti.EnterIndex = 0
		Me.BTextEditHmotnosti.EnterStop = False
		Me.BTextEditHmotnosti.HodnotaAutomatickyPamatat = True
		Me.BTextEditHmotnosti.Location = New System.Drawing.Point(88, 84)
		Me.BTextEditHmotnosti.Name = "BTextEditHmotnosti"
		Me.BTextEditHmotnosti.NoUpAndDown = True
		Me.BTextEditHmotnosti.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BTextEditHmotnosti.Properties.NullValuePrompt = "Hmotnosti oddelené bodkočiarkou"
		Me.BTextEditHmotnosti.ReadOnlyKeepNormalColors = True
		Me.BTextEditHmotnosti.Size = New System.Drawing.Size(247, 20)
		Me.BTextEditHmotnosti.StyleController = Me.BLayoutControlMain
		Me.BTextEditHmotnosti.TabIndex = 10
		'
		'BLookUpEditXpcDoprava
		'
		Me.BLookUpEditXpcDoprava.DajLenPrezeranie = False
		Me.BLookUpEditXpcDoprava.EditValueObject = Nothing
		Me.BLookUpEditXpcDoprava.EnterIndex = 0
		Me.BLookUpEditXpcDoprava.EnterStop = False
		Me.BLookUpEditXpcDoprava.HodnotaAutomatickyPamatat = True
		Me.BLookUpEditXpcDoprava.Location = New System.Drawing.Point(88, 180)
		Me.BLookUpEditXpcDoprava.Name = "BLookUpEditXpcDoprava"
		Me.BLookUpEditXpcDoprava.NoCriteriaAutoHodnota = False
		Me.BLookUpEditXpcDoprava.NoUpAndDown = True
		Me.BLookUpEditXpcDoprava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BLookUpEditXpcDoprava.Size = New System.Drawing.Size(168, 20)
		Me.BLookUpEditXpcDoprava.StyleController = Me.BLayoutControlMain
		Me.BLookUpEditXpcDoprava.TabIndex = 9
		Me.BLookUpEditXpcDoprava.VypniTriBodkyTlacitka = True
		'
		'BCalcEditHmotnost
		'
		Me.BCalcEditHmotnost.EnterIndex = 0
		Me.BCalcEditHmotnost.EnterStop = False
		Me.BCalcEditHmotnost.HodnotaAutomatickyPamatat = False
		Me.BCalcEditHmotnost.Location = New System.Drawing.Point(88, 60)
		Me.BCalcEditHmotnost.Name = "BCalcEditHmotnost"
		Me.BCalcEditHmotnost.NemenitDisabledColor = False
		Me.BCalcEditHmotnost.NezobrazovatKalkulacku = True
		Me.BCalcEditHmotnost.NezobrazovatNulu = False
		Me.BCalcEditHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditHmotnost.Size = New System.Drawing.Size(124, 20)
		Me.BCalcEditHmotnost.StyleController = Me.BLayoutControlMain
		Me.BCalcEditHmotnost.TabIndex = 8
		Me.BCalcEditHmotnost.ZobrazovatNulyZaDesCiarkou = False
		'
		'BSimpleButtonZrusit
		'
		Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.BSimpleButtonZrusit.EnterIndex = 0
		Me.BSimpleButtonZrusit.EnterMoveNextControl = False
		Me.BSimpleButtonZrusit.EnterStop = False
		Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
		Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(134, 251)
		Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
		Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
		Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(127, 22)
		Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
		Me.BSimpleButtonZrusit.TabIndex = 7
		Me.BSimpleButtonZrusit.Text = "Zrušiť"
		'
		'BSimpleButtonOK
		'
		Me.BSimpleButtonOK.EnterIndex = 0
		Me.BSimpleButtonOK.EnterMoveNextControl = False
		Me.BSimpleButtonOK.EnterStop = False
		Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
		Me.BSimpleButtonOK.Location = New System.Drawing.Point(12, 251)
		Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
		Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
		Me.BSimpleButtonOK.Size = New System.Drawing.Size(118, 22)
		Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
		Me.BSimpleButtonOK.TabIndex = 6
		Me.BSimpleButtonOK.Text = "OK"
		'
		'BDateEditDatum
		'
		Me.BDateEditDatum.EditValue = Nothing
		Me.BDateEditDatum.EnterIndex = 0
		Me.BDateEditDatum.EnterStop = False
		Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
		Me.BDateEditDatum.Location = New System.Drawing.Point(88, 36)
		Me.BDateEditDatum.Name = "BDateEditDatum"
		Me.BDateEditDatum.NoUpAndDown = True
		Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
		Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
		Me.BDateEditDatum.Size = New System.Drawing.Size(124, 20)
		Me.BDateEditDatum.StyleController = Me.BLayoutControlMain
		Me.BDateEditDatum.TabIndex = 5
		'
		'BSpinEditPocet
		'
		Me.BSpinEditPocet.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.BSpinEditPocet.Location = New System.Drawing.Point(88, 12)
		Me.BSpinEditPocet.Name = "BSpinEditPocet"
		Me.BSpinEditPocet.NoUpAndDown = True
		Me.BSpinEditPocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BSpinEditPocet.Properties.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
		Me.BSpinEditPocet.Size = New System.Drawing.Size(124, 20)
		Me.BSpinEditPocet.StyleController = Me.BLayoutControlMain
		Me.BSpinEditPocet.TabIndex = 4
		'
		'BLookUpEditXpcSluzba
		'
		Me.BLookUpEditXpcSluzba.DajLenPrezeranie = False
		Me.BLookUpEditXpcSluzba.EditValueObject = Nothing
		Me.BLookUpEditXpcSluzba.EnterIndex = 0
		Me.BLookUpEditXpcSluzba.EnterStop = False
		Me.BLookUpEditXpcSluzba.HodnotaAutomatickyPamatat = True
		Me.BLookUpEditXpcSluzba.Location = New System.Drawing.Point(138, 206)
		Me.BLookUpEditXpcSluzba.Name = "BLookUpEditXpcSluzba"
		Me.BLookUpEditXpcSluzba.NoCriteriaAutoHodnota = False
		Me.BLookUpEditXpcSluzba.NoUpAndDown = True
		Me.BLookUpEditXpcSluzba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BLookUpEditXpcSluzba.Size = New System.Drawing.Size(118, 20)
		Me.BLookUpEditXpcSluzba.StyleController = Me.BLayoutControlMain
		Me.BLookUpEditXpcSluzba.TabIndex = 9
		Me.BLookUpEditXpcSluzba.VypniTriBodkyTlacitka = True
		'
		'BTextEditDlzkyBalikov
		'
		Me.BTextEditDlzkyBalikov.EditValue = ""
		Me.BTextEditDlzkyBalikov.EnterIndex = 0
		Me.BTextEditDlzkyBalikov.EnterStop = False
		Me.BTextEditDlzkyBalikov.HodnotaAutomatickyPamatat = True
		Me.BTextEditDlzkyBalikov.Location = New System.Drawing.Point(88, 156)
		Me.BTextEditDlzkyBalikov.Name = "BTextEditDlzkyBalikov"
		Me.BTextEditDlzkyBalikov.NoUpAndDown = True
		Me.BTextEditDlzkyBalikov.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BTextEditDlzkyBalikov.Properties.NullValuePrompt = "Dĺžky oddelené bodkočiarkou"
		Me.BTextEditDlzkyBalikov.ReadOnlyKeepNormalColors = True
		Me.BTextEditDlzkyBalikov.Size = New System.Drawing.Size(247, 20)
		Me.BTextEditDlzkyBalikov.StyleController = Me.BLayoutControlMain
		Me.BTextEditDlzkyBalikov.TabIndex = 14
		'
		'BLayoutControlGroupRoot
		'
		Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLayoutControlGroupRoot.GroupBordersVisible = False
		Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPocet, Me.EmptySpaceItem1, Me.BLayoutControlItemDatum, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemOK, Me.BLayoutControlItemHmotnost, Me.BLayoutControlItemDoprava, Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.BLayoutControlItemCalririoSluzba, Me.BLayoutControlItemHmotnosti, Me.layBtnZmenitDopravuNaCalririo, Me.layBtnCalririoObjednat, Me.laySirkyBalikov, Me.layVyskyBalikov, Me.layDlzkyBalikov})
		Me.BLayoutControlGroupRoot.Name = "Root"
		Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(347, 285)
		Me.BLayoutControlGroupRoot.TextVisible = False
		'
		'BLayoutControlItemPocet
		'
		Me.BLayoutControlItemPocet.Control = Me.BSpinEditPocet
		Me.BLayoutControlItemPocet.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControlItemPocet.Name = "BLayoutControlItemPocet"
		Me.BLayoutControlItemPocet.Size = New System.Drawing.Size(204, 24)
		Me.BLayoutControlItemPocet.Text = "Počet balíkov"
		Me.BLayoutControlItemPocet.TextSize = New System.Drawing.Size(64, 13)
		'
		'EmptySpaceItem1
		'
		Me.EmptySpaceItem1.AllowHotTrack = False
		Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 220)
		Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
		Me.EmptySpaceItem1.Size = New System.Drawing.Size(327, 19)
		Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
		'
		'BLayoutControlItemDatum
		'
		Me.BLayoutControlItemDatum.Control = Me.BDateEditDatum
		Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(0, 24)
		Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
		Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(204, 24)
		Me.BLayoutControlItemDatum.Text = "Dátum"
		Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(64, 13)
		'
		'BLayoutControlItemZrusit
		'
		Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
		Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(122, 239)
		Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
		Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(131, 26)
		Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
		Me.BLayoutControlItemZrusit.TextVisible = False
		'
		'BLayoutControlItemOK
		'
		Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
		Me.BLayoutControlItemOK.Location = New System.Drawing.Point(0, 239)
		Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
		Me.BLayoutControlItemOK.Size = New System.Drawing.Size(122, 26)
		Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
		Me.BLayoutControlItemOK.TextVisible = False
		'
		'BLayoutControlItemHmotnost
		'
		Me.BLayoutControlItemHmotnost.Control = Me.BCalcEditHmotnost
		Me.BLayoutControlItemHmotnost.Location = New System.Drawing.Point(0, 48)
		Me.BLayoutControlItemHmotnost.Name = "BLayoutControlItemHmotnost"
		Me.BLayoutControlItemHmotnost.Size = New System.Drawing.Size(204, 24)
		Me.BLayoutControlItemHmotnost.Text = "Hmotnosť"
		Me.BLayoutControlItemHmotnost.TextSize = New System.Drawing.Size(64, 13)
		'
		'BLayoutControlItemDoprava
		'
		Me.BLayoutControlItemDoprava.Control = Me.BLookUpEditXpcDoprava
		Me.BLayoutControlItemDoprava.Location = New System.Drawing.Point(0, 168)
		Me.BLayoutControlItemDoprava.Name = "BLayoutControlItemDoprava"
		Me.BLayoutControlItemDoprava.Size = New System.Drawing.Size(248, 26)
		Me.BLayoutControlItemDoprava.Text = "Doprava"
		Me.BLayoutControlItemDoprava.TextSize = New System.Drawing.Size(64, 13)
		'
		'EmptySpaceItem3
		'
		Me.EmptySpaceItem3.AllowHotTrack = False
		Me.EmptySpaceItem3.Location = New System.Drawing.Point(253, 239)
		Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
		Me.EmptySpaceItem3.Size = New System.Drawing.Size(74, 26)
		Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
		'
		'EmptySpaceItem2
		'
		Me.EmptySpaceItem2.AllowHotTrack = False
		Me.EmptySpaceItem2.Location = New System.Drawing.Point(204, 0)
		Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
		Me.EmptySpaceItem2.Size = New System.Drawing.Size(123, 72)
		Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
		'
		'BLayoutControlItemCalririoSluzba
		'
		Me.BLayoutControlItemCalririoSluzba.Control = Me.BLookUpEditXpcSluzba
		Me.BLayoutControlItemCalririoSluzba.CustomizationFormText = "Doprava"
		Me.BLayoutControlItemCalririoSluzba.Location = New System.Drawing.Point(0, 194)
		Me.BLayoutControlItemCalririoSluzba.Name = "BLayoutControlItemCalririoSluzba"
		Me.BLayoutControlItemCalririoSluzba.Size = New System.Drawing.Size(248, 26)
		Me.BLayoutControlItemCalririoSluzba.Text = "Výber služby calririo"
		Me.BLayoutControlItemCalririoSluzba.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItemCalririoSluzba.TextSize = New System.Drawing.Size(121, 13)
		Me.BLayoutControlItemCalririoSluzba.TextToControlDistance = 5
		'
		'BLayoutControlItemHmotnosti
		'
		Me.BLayoutControlItemHmotnosti.Control = Me.BTextEditHmotnosti
		Me.BLayoutControlItemHmotnosti.Location = New System.Drawing.Point(0, 72)
		Me.BLayoutControlItemHmotnosti.Name = "BLayoutControlItemHmotnosti"
		Me.BLayoutControlItemHmotnosti.Size = New System.Drawing.Size(327, 24)
		Me.BLayoutControlItemHmotnosti.Text = "Hmotnosti"
		Me.BLayoutControlItemHmotnosti.TextSize = New System.Drawing.Size(64, 13)
		'
		'layBtnZmenitDopravuNaCalririo
		'
		Me.layBtnZmenitDopravuNaCalririo.Control = Me.btnZmenitDopravuNaCalririo
		Me.layBtnZmenitDopravuNaCalririo.Location = New System.Drawing.Point(248, 168)
		Me.layBtnZmenitDopravuNaCalririo.MinSize = New System.Drawing.Size(26, 26)
		Me.layBtnZmenitDopravuNaCalririo.Name = "layBtnZmenitDopravuNaCalririo"
		Me.layBtnZmenitDopravuNaCalririo.Size = New System.Drawing.Size(79, 26)
		Me.layBtnZmenitDopravuNaCalririo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		Me.layBtnZmenitDopravuNaCalririo.Text = "Zmeniť dopravu na Calririo"
		Me.layBtnZmenitDopravuNaCalririo.TextSize = New System.Drawing.Size(0, 0)
		Me.layBtnZmenitDopravuNaCalririo.TextVisible = False
		'
		'layBtnCalririoObjednat
		'
		Me.layBtnCalririoObjednat.Control = Me.btnCalririoObjednat
		Me.layBtnCalririoObjednat.Location = New System.Drawing.Point(248, 194)
		Me.layBtnCalririoObjednat.MinSize = New System.Drawing.Size(26, 26)
		Me.layBtnCalririoObjednat.Name = "layBtnCalririoObjednat"
		Me.layBtnCalririoObjednat.Size = New System.Drawing.Size(79, 26)
		Me.layBtnCalririoObjednat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		Me.layBtnCalririoObjednat.Text = "Calririo objednať"
		Me.layBtnCalririoObjednat.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.layBtnCalririoObjednat.TextSize = New System.Drawing.Size(0, 0)
		Me.layBtnCalririoObjednat.TextToControlDistance = 0
		Me.layBtnCalririoObjednat.TextVisible = False
		'
		'laySirkyBalikov
		'
		Me.laySirkyBalikov.Control = Me.BTextEditSirkyBalikov
		Me.laySirkyBalikov.Location = New System.Drawing.Point(0, 96)
		Me.laySirkyBalikov.Name = "laySirkyBalikov"
		Me.laySirkyBalikov.Size = New System.Drawing.Size(327, 24)
		Me.laySirkyBalikov.Text = "Šírky balíkov"
		Me.laySirkyBalikov.TextSize = New System.Drawing.Size(64, 13)
		'
		'layVyskyBalikov
		'
		Me.layVyskyBalikov.Control = Me.BTextEditVyskyBalikov
		Me.layVyskyBalikov.Location = New System.Drawing.Point(0, 120)
		Me.layVyskyBalikov.Name = "layVyskyBalikov"
		Me.layVyskyBalikov.Size = New System.Drawing.Size(327, 24)
		Me.layVyskyBalikov.Text = "Výšky balíkov"
		Me.layVyskyBalikov.TextSize = New System.Drawing.Size(64, 13)
		'
		'layDlzkyBalikov
		'
		Me.layDlzkyBalikov.Control = Me.BTextEditDlzkyBalikov
		Me.layDlzkyBalikov.CustomizationFormText = "Dĺžky balíkov"
		Me.layDlzkyBalikov.Location = New System.Drawing.Point(0, 144)
		Me.layDlzkyBalikov.Name = "layDlzkyBalikov"
		Me.layDlzkyBalikov.Size = New System.Drawing.Size(327, 24)
		Me.layDlzkyBalikov.Text = "Dĺžky balíkov"
		Me.layDlzkyBalikov.TextSize = New System.Drawing.Size(64, 13)
		'
		'DokladPocetBalikov
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.BSimpleButtonZrusit
		Me.ClientSize = New System.Drawing.Size(347, 285)
		Me.Controls.Add(Me.BLayoutControlMain)
		Me.Name = "DokladPocetBalikov"
		Me.Text = "Počet balíkov"
		CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControlMain.ResumeLayout(False)
		CType(Me.BTextEditVyskyBalikov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditSirkyBalikov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditHmotnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditXpcDoprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BCalcEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BSpinEditPocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditXpcSluzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditDlzkyBalikov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemPocet, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemHmotnost, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemDoprava, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemCalririoSluzba, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemHmotnosti, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layBtnZmenitDopravuNaCalririo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layBtnCalririoObjednat, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.laySirkyBalikov, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layVyskyBalikov, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layDlzkyBalikov, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
	Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
	Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
	Friend WithEvents BSpinEditPocet As ObneDor.Fw.Win.bSpinEdit
	Friend WithEvents BLayoutControlItemPocet As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents BLayoutControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BLayoutControlItemOK As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents BCalcEditHmotnost As ObneDor.Fw.Win.bCalcEdit
	Friend WithEvents BLayoutControlItemHmotnost As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BLookUpEditXpcDoprava As ObneDor.Fw.Win.bLookUpEditXpc
	Friend WithEvents BLayoutControlItemDoprava As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BLookUpEditXpcSluzba As ObneDor.Fw.Win.bLookUpEditXpc
	Friend WithEvents BLayoutControlItemCalririoSluzba As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BTextEditHmotnosti As ObneDor.Fw.Win.bTextEdit
	Friend WithEvents BLayoutControlItemHmotnosti As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents btnCalririoObjednat As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents btnZmenitDopravuNaCalririo As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents layBtnZmenitDopravuNaCalririo As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents layBtnCalririoObjednat As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BTextEditVyskyBalikov As ObneDor.Fw.Win.bTextEdit
	Friend WithEvents BTextEditSirkyBalikov As ObneDor.Fw.Win.bTextEdit
	Friend WithEvents laySirkyBalikov As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents layVyskyBalikov As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BTextEditDlzkyBalikov As ObneDor.Fw.Win.bTextEdit
	Friend WithEvents layDlzkyBalikov As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

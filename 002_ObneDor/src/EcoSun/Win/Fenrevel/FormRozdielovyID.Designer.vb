Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRozdielovyID
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXpcCisloInv = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLabelInfo = New ObneDor.Fw.Win.bLabel()
        Me.BCheckEditOceniť = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPodlaTovSkup = New ObneDor.Fw.Win.bCheckEdit()
        Me.BRadioGroup1 = New ObneDor.Fw.Win.bRadioGroup()
        Me.BTextEditPopisManka = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopisPrebytky = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcDokladManka = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcDokladPrebytky = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditRozdelitDoklad = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVytvorDoklad = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditInvDate = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupHlavicka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDate = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemCisInv = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupDelitDoklad = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupJedenDoklad = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupDvaDoklady = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPopisPrebytky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPopisManka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupUprava = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcCisloInv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOceniť.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodlaTovSkup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisManka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisPrebytky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDokladManka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDokladPrebytky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozdelitDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditInvDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditInvDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupHlavicka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisInv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupDelitDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupJedenDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupDvaDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopisPrebytky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopisManka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupUprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcCisloInv)
        Me.BLayoutControl1.Controls.Add(Me.BLabelInfo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOceniť)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPodlaTovSkup)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroup1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisManka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisPrebytky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDokladManka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDokladPrebytky)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozdelitDoklad)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVytvorDoklad)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditInvDate)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(603, 275, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(537, 509)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditXpcCisloInv
        '
        Me.BLookUpEditXpcCisloInv.DajLenPrezeranie = False
        Me.BLookUpEditXpcCisloInv.EditValueObject = Nothing
        Me.BLookUpEditXpcCisloInv.EnterIndex = 0
        Me.BLookUpEditXpcCisloInv.EnterStop = False
        Me.BLookUpEditXpcCisloInv.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcCisloInv.Location = New System.Drawing.Point(334, 79)
        Me.BLookUpEditXpcCisloInv.Name = "BLookUpEditXpcCisloInv"
        Me.BLookUpEditXpcCisloInv.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcCisloInv.NoUpAndDown = True
        Me.BLookUpEditXpcCisloInv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcCisloInv.Size = New System.Drawing.Size(115, 20)
        Me.BLookUpEditXpcCisloInv.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcCisloInv.TabIndex = 21
        Me.BLookUpEditXpcCisloInv.VypniTriBodkyTlacitka = True
        '
        'BLabelInfo
        '
        Me.BLabelInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.BLabelInfo.ForeColor = System.Drawing.Color.Navy
        Me.BLabelInfo.Location = New System.Drawing.Point(37, 35)
        Me.BLabelInfo.Name = "BLabelInfo"
        Me.BLabelInfo.Size = New System.Drawing.Size(412, 40)
        Me.BLabelInfo.TabIndex = 20
        Me.BLabelInfo.Text = "Pomocou tejto voľby sa vytvorí taký výdavkový interný (VI) doklad, že okamžité sta" &
    "vy na kartách sa budú rovnať inventúrnym stavom!"
        '
        'BCheckEditOceniť
        '
        Me.BCheckEditOceniť.EnterIndex = 0
        Me.BCheckEditOceniť.EnterStop = False
        Me.BCheckEditOceniť.HodnotaAutomatickyPamatat = True
        Me.BCheckEditOceniť.Location = New System.Drawing.Point(14, 431)
        Me.BCheckEditOceniť.Name = "BCheckEditOceniť"
        Me.BCheckEditOceniť.Properties.Caption = "Oceniť výdavkový interný doklad okamžitou priemernou cenou"
        Me.BCheckEditOceniť.Size = New System.Drawing.Size(492, 20)
        Me.BCheckEditOceniť.StyleController = Me.BLayoutControl1
        Me.BCheckEditOceniť.TabIndex = 19
        '
        'BCheckEditPodlaTovSkup
        '
        Me.BCheckEditPodlaTovSkup.EnterIndex = 0
        Me.BCheckEditPodlaTovSkup.EnterStop = False
        Me.BCheckEditPodlaTovSkup.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPodlaTovSkup.Location = New System.Drawing.Point(14, 407)
        Me.BCheckEditPodlaTovSkup.Name = "BCheckEditPodlaTovSkup"
        Me.BCheckEditPodlaTovSkup.Properties.Caption = "VI doklady vytvoriť podľa tovarových skupín"
        Me.BCheckEditPodlaTovSkup.Size = New System.Drawing.Size(492, 20)
        Me.BCheckEditPodlaTovSkup.StyleController = Me.BLayoutControl1
        Me.BCheckEditPodlaTovSkup.TabIndex = 18
        '
        'BRadioGroup1
        '
        Me.BRadioGroup1.HodnotaAutomatickyPamatat = True
        Me.BRadioGroup1.Location = New System.Drawing.Point(14, 317)
        Me.BRadioGroup1.Name = "BRadioGroup1"
        Me.BRadioGroup1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroup1.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroup1.Properties.Columns = 1
        Me.BRadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "LEN na kartách uvedených na dokladoch inventúry"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Na VŠETKÝCH skladových kartách (neuvedené=0) okrem komisných"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Na VŠETKÝCH komisných kartách (neuvedené=0) okrem skladových")})
        Me.BRadioGroup1.Size = New System.Drawing.Size(492, 76)
        Me.BRadioGroup1.StyleController = Me.BLayoutControl1
        Me.BRadioGroup1.TabIndex = 17
        '
        'BTextEditPopisManka
        '
        Me.BTextEditPopisManka.EnterIndex = 0
        Me.BTextEditPopisManka.EnterStop = False
        Me.BTextEditPopisManka.HodnotaAutomatickyPamatat = True
        Me.BTextEditPopisManka.Location = New System.Drawing.Point(244, 230)
        Me.BTextEditPopisManka.Name = "BTextEditPopisManka"
        Me.BTextEditPopisManka.NoUpAndDown = True
        Me.BTextEditPopisManka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisManka.Size = New System.Drawing.Size(262, 20)
        Me.BTextEditPopisManka.StyleController = Me.BLayoutControl1
        Me.BTextEditPopisManka.TabIndex = 15
        '
        'BTextEditPopisPrebytky
        '
        Me.BTextEditPopisPrebytky.EnterIndex = 0
        Me.BTextEditPopisPrebytky.EnterStop = False
        Me.BTextEditPopisPrebytky.HodnotaAutomatickyPamatat = True
        Me.BTextEditPopisPrebytky.Location = New System.Drawing.Point(244, 206)
        Me.BTextEditPopisPrebytky.Name = "BTextEditPopisPrebytky"
        Me.BTextEditPopisPrebytky.NoUpAndDown = True
        Me.BTextEditPopisPrebytky.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisPrebytky.Size = New System.Drawing.Size(262, 20)
        Me.BTextEditPopisPrebytky.StyleController = Me.BLayoutControl1
        Me.BTextEditPopisPrebytky.TabIndex = 14
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = True
        Me.BTextEditPopis.Location = New System.Drawing.Point(245, 172)
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.Size = New System.Drawing.Size(261, 20)
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis.TabIndex = 13
        '
        'BLookUpEditXpcDokladManka
        '
        Me.BLookUpEditXpcDokladManka.DajLenPrezeranie = False
        Me.BLookUpEditXpcDokladManka.EditValueObject = Nothing
        Me.BLookUpEditXpcDokladManka.EnterIndex = 0
        Me.BLookUpEditXpcDokladManka.EnterStop = False
        Me.BLookUpEditXpcDokladManka.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcDokladManka.Location = New System.Drawing.Point(108, 230)
        Me.BLookUpEditXpcDokladManka.Name = "BLookUpEditXpcDokladManka"
        Me.BLookUpEditXpcDokladManka.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDokladManka.NoUpAndDown = True
        Me.BLookUpEditXpcDokladManka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcDokladManka.Size = New System.Drawing.Size(92, 20)
        Me.BLookUpEditXpcDokladManka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDokladManka.TabIndex = 12
        Me.BLookUpEditXpcDokladManka.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcDokladPrebytky
        '
        Me.BLookUpEditXpcDokladPrebytky.DajLenPrezeranie = False
        Me.BLookUpEditXpcDokladPrebytky.EditValueObject = Nothing
        Me.BLookUpEditXpcDokladPrebytky.EnterIndex = 0
        Me.BLookUpEditXpcDokladPrebytky.EnterStop = False
        Me.BLookUpEditXpcDokladPrebytky.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcDokladPrebytky.Location = New System.Drawing.Point(108, 206)
        Me.BLookUpEditXpcDokladPrebytky.Name = "BLookUpEditXpcDokladPrebytky"
        Me.BLookUpEditXpcDokladPrebytky.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDokladPrebytky.NoUpAndDown = True
        Me.BLookUpEditXpcDokladPrebytky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcDokladPrebytky.Size = New System.Drawing.Size(92, 20)
        Me.BLookUpEditXpcDokladPrebytky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDokladPrebytky.TabIndex = 11
        Me.BLookUpEditXpcDokladPrebytky.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXpcTypDokladu
        '
        Me.BLookUpEditXpcTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditXpcTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditXpcTypDokladu.EnterIndex = 0
        Me.BLookUpEditXpcTypDokladu.EnterStop = False
        Me.BLookUpEditXpcTypDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcTypDokladu.Location = New System.Drawing.Point(108, 172)
        Me.BLookUpEditXpcTypDokladu.Name = "BLookUpEditXpcTypDokladu"
        Me.BLookUpEditXpcTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTypDokladu.NoUpAndDown = True
        Me.BLookUpEditXpcTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcTypDokladu.Size = New System.Drawing.Size(93, 20)
        Me.BLookUpEditXpcTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTypDokladu.TabIndex = 10
        Me.BLookUpEditXpcTypDokladu.VypniTriBodkyTlacitka = True
        '
        'BCheckEditRozdelitDoklad
        '
        Me.BCheckEditRozdelitDoklad.EnterIndex = 0
        Me.BCheckEditRozdelitDoklad.EnterStop = False
        Me.BCheckEditRozdelitDoklad.HodnotaAutomatickyPamatat = True
        Me.BCheckEditRozdelitDoklad.Location = New System.Drawing.Point(14, 148)
        Me.BCheckEditRozdelitDoklad.Name = "BCheckEditRozdelitDoklad"
        Me.BCheckEditRozdelitDoklad.Properties.Caption = "Rozdeliť prebytky a manká"
        Me.BCheckEditRozdelitDoklad.Size = New System.Drawing.Size(151, 20)
        Me.BCheckEditRozdelitDoklad.StyleController = Me.BLayoutControl1
        Me.BCheckEditRozdelitDoklad.TabIndex = 9
        '
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.CausesValidation = False
        Me.BSimpleButtonZrus.EnterIndex = 0
        Me.BSimpleButtonZrus.EnterMoveNextControl = False
        Me.BSimpleButtonZrus.EnterStop = False
        Me.BSimpleButtonZrus.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Action_Close
        Me.BSimpleButtonZrus.Location = New System.Drawing.Point(251, 477)
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        Me.BSimpleButtonZrus.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrus.Size = New System.Drawing.Size(111, 22)
        Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrus.TabIndex = 7
        Me.BSimpleButtonZrus.Text = "Zrušiť"
        '
        'BSimpleButtonVytvorDoklad
        '
        Me.BSimpleButtonVytvorDoklad.CausesValidation = False
        Me.BSimpleButtonVytvorDoklad.EnterIndex = 0
        Me.BSimpleButtonVytvorDoklad.EnterMoveNextControl = False
        Me.BSimpleButtonVytvorDoklad.EnterStop = False
        Me.BSimpleButtonVytvorDoklad.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.ObjPrepocet
        Me.BSimpleButtonVytvorDoklad.Location = New System.Drawing.Point(140, 477)
        Me.BSimpleButtonVytvorDoklad.Name = "BSimpleButtonVytvorDoklad"
        Me.BSimpleButtonVytvorDoklad.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVytvorDoklad.Size = New System.Drawing.Size(107, 22)
        Me.BSimpleButtonVytvorDoklad.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonVytvorDoklad.TabIndex = 6
        Me.BSimpleButtonVytvorDoklad.Text = "Vytvoriť doklad"
        '
        'BDateEditInvDate
        '
        Me.BDateEditInvDate.EditValue = New Date(2016, 1, 19, 14, 25, 52, 0)
        Me.BDateEditInvDate.EnterIndex = 0
        Me.BDateEditInvDate.EnterStop = False
        Me.BDateEditInvDate.HodnotaAutomatickyPamatat = True
        Me.BDateEditInvDate.Location = New System.Drawing.Point(108, 79)
        Me.BDateEditInvDate.Name = "BDateEditInvDate"
        Me.BDateEditInvDate.NoUpAndDown = True
        Me.BDateEditInvDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditInvDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditInvDate.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditInvDate.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditInvDate.Size = New System.Drawing.Size(93, 20)
        Me.BDateEditInvDate.StyleController = Me.BLayoutControl1
        Me.BDateEditInvDate.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.LayoutControlGroupHlavicka, Me.LayoutControlGroupDelitDoklad, Me.LayoutControlGroupUprava, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 511)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonVytvorDoklad
        Me.LayoutControlItem2.Location = New System.Drawing.Point(138, 475)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(105, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(111, 26)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonZrus
        Me.LayoutControlItem3.Location = New System.Drawing.Point(249, 475)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(61, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(115, 26)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 475)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(138, 26)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(364, 475)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(156, 26)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupHlavicka
        '
        Me.LayoutControlGroupHlavicka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem6, Me.LayoutControlItem12, Me.EmptySpaceItem7, Me.EmptySpaceItem2, Me.LayoutControlItemDate, Me.EmptySpaceItem3, Me.LayoutControlItemCisInv})
        Me.LayoutControlGroupHlavicka.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupHlavicka.Name = "LayoutControlGroupHlavicka"
        Me.LayoutControlGroupHlavicka.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupHlavicka.Size = New System.Drawing.Size(520, 113)
        Me.LayoutControlGroupHlavicka.Text = "Inventúrny doklad"
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(23, 44)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLabelInfo
        Me.LayoutControlItem12.Location = New System.Drawing.Point(23, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(416, 44)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(416, 44)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(416, 44)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(439, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(57, 44)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(439, 44)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(57, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemDate
        '
        Me.LayoutControlItemDate.Control = Me.BDateEditInvDate
        Me.LayoutControlItemDate.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItemDate.Name = "LayoutControlItemDate"
        Me.LayoutControlItemDate.Size = New System.Drawing.Size(191, 24)
        Me.LayoutControlItemDate.Text = "Dátum inv."
        Me.LayoutControlItemDate.TextSize = New System.Drawing.Size(89, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(191, 44)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(35, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemCisInv
        '
        Me.LayoutControlItemCisInv.Control = Me.BLookUpEditXpcCisloInv
        Me.LayoutControlItemCisInv.Location = New System.Drawing.Point(226, 44)
        Me.LayoutControlItemCisInv.Name = "LayoutControlItemCisInv"
        Me.LayoutControlItemCisInv.Size = New System.Drawing.Size(213, 24)
        Me.LayoutControlItemCisInv.Text = "Č. inventúry"
        Me.LayoutControlItemCisInv.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlGroupDelitDoklad
        '
        Me.LayoutControlGroupDelitDoklad.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.EmptySpaceItem5, Me.LayoutControlGroupJedenDoklad, Me.LayoutControlGroupDvaDoklady})
        Me.LayoutControlGroupDelitDoklad.Location = New System.Drawing.Point(0, 113)
        Me.LayoutControlGroupDelitDoklad.Name = "LayoutControlGroupDelitDoklad"
        Me.LayoutControlGroupDelitDoklad.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupDelitDoklad.Size = New System.Drawing.Size(520, 151)
        Me.LayoutControlGroupDelitDoklad.Text = "Rozdelenie dokladu"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditRozdelitDoklad
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(155, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(155, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(341, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupJedenDoklad
        '
        Me.LayoutControlGroupJedenDoklad.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroupJedenDoklad.GroupBordersVisible = False
        Me.LayoutControlGroupJedenDoklad.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.EmptySpaceItem8, Me.LayoutControlItemPopis, Me.BEmptySpaceItem2})
        Me.LayoutControlGroupJedenDoklad.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlGroupJedenDoklad.Name = "LayoutControlGroupJedenDoklad"
        Me.LayoutControlGroupJedenDoklad.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupJedenDoklad.Size = New System.Drawing.Size(496, 34)
        Me.LayoutControlGroupJedenDoklad.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXpcTypDokladu
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(191, 24)
        Me.LayoutControlItem6.Text = "Typ dokladu"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(89, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(496, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPopis
        '
        Me.LayoutControlItemPopis.Control = Me.BTextEditPopis
        Me.LayoutControlItemPopis.Location = New System.Drawing.Point(201, 0)
        Me.LayoutControlItemPopis.Name = "LayoutControlItemPopis"
        Me.LayoutControlItemPopis.Size = New System.Drawing.Size(295, 24)
        Me.LayoutControlItemPopis.Text = "Popis"
        Me.LayoutControlItemPopis.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPopis.TextSize = New System.Drawing.Size(25, 13)
        Me.LayoutControlItemPopis.TextToControlDistance = 5
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(191, 0)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupDvaDoklady
        '
        Me.LayoutControlGroupDvaDoklady.GroupBordersVisible = False
        Me.LayoutControlGroupDvaDoklady.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem7, Me.LayoutControlItemPopisPrebytky, Me.LayoutControlItemPopisManka, Me.BEmptySpaceItem3})
        Me.LayoutControlGroupDvaDoklady.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlGroupDvaDoklady.Name = "LayoutControlGroupDvaDoklady"
        Me.LayoutControlGroupDvaDoklady.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupDvaDoklady.Size = New System.Drawing.Size(496, 48)
        Me.LayoutControlGroupDvaDoklady.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditXpcDokladManka
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem8.Text = "Dokl. pre manká"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXpcDokladPrebytky
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem7.Text = "Dokl. pre prebytky"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItemPopisPrebytky
        '
        Me.LayoutControlItemPopisPrebytky.Control = Me.BTextEditPopisPrebytky
        Me.LayoutControlItemPopisPrebytky.Location = New System.Drawing.Point(200, 0)
        Me.LayoutControlItemPopisPrebytky.Name = "LayoutControlItemPopisPrebytky"
        Me.LayoutControlItemPopisPrebytky.Size = New System.Drawing.Size(296, 24)
        Me.LayoutControlItemPopisPrebytky.Text = "Popis"
        Me.LayoutControlItemPopisPrebytky.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPopisPrebytky.TextSize = New System.Drawing.Size(25, 13)
        Me.LayoutControlItemPopisPrebytky.TextToControlDistance = 5
        '
        'LayoutControlItemPopisManka
        '
        Me.LayoutControlItemPopisManka.Control = Me.BTextEditPopisManka
        Me.LayoutControlItemPopisManka.Location = New System.Drawing.Point(200, 24)
        Me.LayoutControlItemPopisManka.Name = "LayoutControlItemPopisManka"
        Me.LayoutControlItemPopisManka.Size = New System.Drawing.Size(296, 24)
        Me.LayoutControlItemPopisManka.Text = "Popis"
        Me.LayoutControlItemPopisManka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPopisManka.TextSize = New System.Drawing.Size(25, 13)
        Me.LayoutControlItemPopisManka.TextToControlDistance = 5
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(190, 0)
        Me.BEmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.BEmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupUprava
        '
        Me.LayoutControlGroupUprava.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.EmptySpaceItem10, Me.LayoutControlItem11, Me.LayoutControlItem9, Me.EmptySpaceItem1})
        Me.LayoutControlGroupUprava.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlGroupUprava.Name = "LayoutControlGroupUprava"
        Me.LayoutControlGroupUprava.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupUprava.Size = New System.Drawing.Size(520, 211)
        Me.LayoutControlGroupUprava.Text = "Parametre dokladu"
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BRadioGroup1
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 98)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(228, 98)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(496, 98)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Spôsob úpravy stavov na skladových kartách"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(218, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 98)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(492, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(492, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(496, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditOceniť
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 132)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditPodlaTovSkup
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 156)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(496, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 501)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(520, 10)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'FormRozdielovyID
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(537, 509)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormRozdielovyID"
        Me.Text = "Vytvorenie rozdielového inventúrneho dokladu"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcCisloInv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOceniť.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodlaTovSkup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisManka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisPrebytky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDokladManka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDokladPrebytky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozdelitDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditInvDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditInvDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupHlavicka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisInv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupDelitDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupJedenDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupDvaDoklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopisPrebytky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopisManka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupUprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonVytvorDoklad As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BDateEditInvDate As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRozdelitDoklad As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcTypDokladu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlGroupJedenDoklad As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcDokladManka As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcDokladPrebytky As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlGroupDvaDoklady As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopisManka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPopisPrebytky As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemPopis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPopisPrebytky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPopisManka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroup1 As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditOceniť As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodlaTovSkup As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLabelInfo As ObneDor.Fw.Win.bLabel
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcCisloInv As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlGroupDelitDoklad As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroupUprava As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemCisInv As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDate As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroupHlavicka As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace

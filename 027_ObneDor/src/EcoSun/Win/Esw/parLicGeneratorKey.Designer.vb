Namespace EcoSun.Win.Esw
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parLicGeneratorKey
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parLicGeneratorKey))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UEditSearchDovod = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton5 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditStartDate = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditDovod = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditEMAIL = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTelefon = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton3 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton4 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonRucne = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditDatCas = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEditKluc = New ObneDor.Fw.Win.bMemoEdit()
        Me.BSimpleButtonGenKey = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditServer = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDBname = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypDB = New ObneDor.Fw.Win.bTextEdit()
        Me.BLinkLabelOrg = New ObneDor.Fw.Win.bLinkLabel()
        Me.BMemoEdit1 = New ObneDor.Fw.Win.bMemoEdit()
        Me.BSimpleButtonReadLic = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSpinEditPocDni = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditPreICO = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPreIco = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.UEditSearchDovod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDovod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEMAIL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDatCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditKluc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDBname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypDB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPreICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPreIco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UEditSearchDovod)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton5)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditStartDate)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDovod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEMAIL)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTelefon)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton3)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton4)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRucne)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDatCas)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditKluc)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGenKey)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditServer)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDBname)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypDB)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelOrg)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonReadLic)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocDni)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPreICO)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(611, 170, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UEditSearchDovod
        '
        Me.UEditSearchDovod.EnterMoveNextControl = True
        Me.UEditSearchDovod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.UEditSearchDovod, "UEditSearchDovod")
        Me.UEditSearchDovod.Name = "UEditSearchDovod"
        Me.UEditSearchDovod.NoUpAndDown = True
        Me.UEditSearchDovod.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("UEditSearchDovod.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.UEditSearchDovod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.UEditSearchDovod.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton5
        '
        resources.ApplyResources(Me.BSimpleButton5, "BSimpleButton5")
        Me.BSimpleButton5.Name = "BSimpleButton5"
        Me.BSimpleButton5.StyleController = Me.BLayoutControl1
        '
        'BDateEditStartDate
        '
        resources.ApplyResources(Me.BDateEditStartDate, "BDateEditStartDate")
        Me.BDateEditStartDate.EnterMoveNextControl = True
        Me.BDateEditStartDate.HodnotaAutomatickyPamatat = False
        Me.BDateEditStartDate.Name = "BDateEditStartDate"
        Me.BDateEditStartDate.NoUpAndDown = True
        Me.BDateEditStartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditStartDate.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditStartDate.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditStartDate.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditStartDate.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditStartDate.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditStartDate.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditStartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditStartDate.Properties.Mask.EditMask = resources.GetString("BDateEditStartDate.Properties.Mask.EditMask")
        Me.BDateEditStartDate.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditStartDate.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditStartDate.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditStartDate.Properties.ShowWeekNumbers = True
        Me.BDateEditStartDate.StyleController = Me.BLayoutControl1
        '
        'BTextEditDovod
        '
        Me.BTextEditDovod.EnterMoveNextControl = True
        Me.BTextEditDovod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDovod, "BTextEditDovod")
        Me.BTextEditDovod.Name = "BTextEditDovod"
        Me.BTextEditDovod.NoUpAndDown = True
        Me.BTextEditDovod.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDovod.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDovod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDovod.Properties.ReadOnly = True
        Me.BTextEditDovod.StyleController = Me.BLayoutControl1
        '
        'BTextEditEMAIL
        '
        Me.BTextEditEMAIL.EnterMoveNextControl = True
        Me.BTextEditEMAIL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEMAIL, "BTextEditEMAIL")
        Me.BTextEditEMAIL.Name = "BTextEditEMAIL"
        Me.BTextEditEMAIL.NoUpAndDown = True
        Me.BTextEditEMAIL.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditEMAIL.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditEMAIL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEMAIL.Properties.ReadOnly = True
        Me.BTextEditEMAIL.StyleController = Me.BLayoutControl1
        '
        'BTextEditTelefon
        '
        Me.BTextEditTelefon.EnterMoveNextControl = True
        Me.BTextEditTelefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTelefon, "BTextEditTelefon")
        Me.BTextEditTelefon.Name = "BTextEditTelefon"
        Me.BTextEditTelefon.NoUpAndDown = True
        Me.BTextEditTelefon.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTelefon.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTelefon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTelefon.Properties.ReadOnly = True
        Me.BTextEditTelefon.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton3
        '
        resources.ApplyResources(Me.BSimpleButton3, "BSimpleButton3")
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton4
        '
        resources.ApplyResources(Me.BSimpleButton4, "BSimpleButton4")
        Me.BSimpleButton4.Name = "BSimpleButton4"
        Me.BSimpleButton4.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonRucne
        '
        resources.ApplyResources(Me.BSimpleButtonRucne, "BSimpleButtonRucne")
        Me.BSimpleButtonRucne.Name = "BSimpleButtonRucne"
        Me.BSimpleButtonRucne.StyleController = Me.BLayoutControl1
        '
        'BTextEditDatCas
        '
        Me.BTextEditDatCas.EnterMoveNextControl = True
        Me.BTextEditDatCas.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDatCas, "BTextEditDatCas")
        Me.BTextEditDatCas.Name = "BTextEditDatCas"
        Me.BTextEditDatCas.NoUpAndDown = True
        Me.BTextEditDatCas.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDatCas.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDatCas.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDatCas.Properties.ReadOnly = True
        Me.BTextEditDatCas.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BMemoEditKluc
        '
        resources.ApplyResources(Me.BMemoEditKluc, "BMemoEditKluc")
        Me.BMemoEditKluc.Name = "BMemoEditKluc"
        Me.BMemoEditKluc.NoUpAndDown = False
        Me.BMemoEditKluc.Properties.ReadOnly = True
        Me.BMemoEditKluc.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonGenKey
        '
        resources.ApplyResources(Me.BSimpleButtonGenKey, "BSimpleButtonGenKey")
        Me.BSimpleButtonGenKey.Name = "BSimpleButtonGenKey"
        Me.BSimpleButtonGenKey.StyleController = Me.BLayoutControl1
        '
        'BTextEditServer
        '
        Me.BTextEditServer.EnterMoveNextControl = True
        Me.BTextEditServer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditServer, "BTextEditServer")
        Me.BTextEditServer.Name = "BTextEditServer"
        Me.BTextEditServer.NoUpAndDown = True
        Me.BTextEditServer.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditServer.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditServer.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditServer.Properties.ReadOnly = True
        Me.BTextEditServer.StyleController = Me.BLayoutControl1
        '
        'BTextEditDBname
        '
        Me.BTextEditDBname.EnterMoveNextControl = True
        Me.BTextEditDBname.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDBname, "BTextEditDBname")
        Me.BTextEditDBname.Name = "BTextEditDBname"
        Me.BTextEditDBname.NoUpAndDown = True
        Me.BTextEditDBname.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDBname.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDBname.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDBname.Properties.ReadOnly = True
        Me.BTextEditDBname.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypDB
        '
        Me.BTextEditTypDB.EnterMoveNextControl = True
        Me.BTextEditTypDB.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypDB, "BTextEditTypDB")
        Me.BTextEditTypDB.Name = "BTextEditTypDB"
        Me.BTextEditTypDB.NoUpAndDown = True
        Me.BTextEditTypDB.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTypDB.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTypDB.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypDB.Properties.ReadOnly = True
        Me.BTextEditTypDB.StyleController = Me.BLayoutControl1
        '
        'BLinkLabelOrg
        '
        Me.BLinkLabelOrg.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelOrg, "BLinkLabelOrg")
        Me.BLinkLabelOrg.Name = "BLinkLabelOrg"
        Me.BLinkLabelOrg.TabStop = True
        '
        'BMemoEdit1
        '
        resources.ApplyResources(Me.BMemoEdit1, "BMemoEdit1")
        Me.BMemoEdit1.Name = "BMemoEdit1"
        Me.BMemoEdit1.NoUpAndDown = False
        Me.BMemoEdit1.Properties.ReadOnly = True
        Me.BMemoEdit1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonReadLic
        '
        resources.ApplyResources(Me.BSimpleButtonReadLic, "BSimpleButtonReadLic")
        Me.BSimpleButtonReadLic.Name = "BSimpleButtonReadLic"
        Me.BSimpleButtonReadLic.StyleController = Me.BLayoutControl1
        '
        'BSpinEditPocDni
        '
        resources.ApplyResources(Me.BSpinEditPocDni, "BSpinEditPocDni")
        Me.BSpinEditPocDni.EnterMoveNextControl = True
        Me.BSpinEditPocDni.Name = "BSpinEditPocDni"
        Me.BSpinEditPocDni.NoUpAndDown = True
        Me.BSpinEditPocDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPocDni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPocDni.Properties.MaxValue = New Decimal(New Integer() {365, 0, 0, 0})
        Me.BSpinEditPocDni.StyleController = Me.BLayoutControl1
        '
        'BTextEditPreICO
        '
        Me.BTextEditPreICO.EnterMoveNextControl = True
        Me.BTextEditPreICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPreICO, "BTextEditPreICO")
        Me.BTextEditPreICO.Name = "BTextEditPreICO"
        Me.BTextEditPreICO.NoUpAndDown = True
        Me.BTextEditPreICO.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPreICO.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPreICO.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPreICO.Properties.ReadOnly = True
        Me.BTextEditPreICO.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem21, Me.EmptySpaceItem1, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(615, 461)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem7, Me.LayoutControlItem13, Me.LayoutControlItem15, Me.LayoutControlItem12, Me.LayoutControlItem6, Me.EmptySpaceItem2, Me.LayoutControlItem22, Me.LayoutControlItem10, Me.EmptySpaceItem5, Me.LayoutControlItem23})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(615, 148)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSpinEditPocDni
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(145, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BMemoEditKluc
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(372, 30)
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BSimpleButton4
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(372, 92)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(99, 32)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        Me.LayoutControlItem13.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BSimpleButton3
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(471, 92)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(138, 32)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        Me.LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(120, 32)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonGenKey
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(149, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(120, 92)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(252, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BDateEditStartDate
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(145, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(211, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditDatCas
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(372, 62)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(237, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(70, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(356, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(253, 30)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.UEditSearchDovod
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(149, 30)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(460, 32)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BSimpleButton5
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(408, 429)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(207, 32)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 429)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(408, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItemPreIco})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(615, 144)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLinkLabelOrg
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(415, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditTelefon
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(235, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEditEMAIL
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(235, 30)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(374, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextEditDovod
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(609, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditTypDB
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(173, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditDBname
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(173, 90)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(184, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditServer
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(357, 90)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(252, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItemPreIco
        '
        Me.LayoutControlItemPreIco.Control = Me.BTextEditPreICO
        resources.ApplyResources(Me.LayoutControlItemPreIco, "LayoutControlItemPreIco")
        Me.LayoutControlItemPreIco.Location = New System.Drawing.Point(415, 0)
        Me.LayoutControlItemPreIco.MaxSize = New System.Drawing.Size(194, 30)
        Me.LayoutControlItemPreIco.MinSize = New System.Drawing.Size(194, 30)
        Me.LayoutControlItemPreIco.Name = "LayoutControlItemPreIco"
        Me.LayoutControlItemPreIco.Size = New System.Drawing.Size(194, 30)
        Me.LayoutControlItemPreIco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPreIco.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup4.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem11, Me.LayoutControlItem14, Me.LayoutControlItem8, Me.EmptySpaceItem3})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(615, 120)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BMemoEdit1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 96)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(95, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(487, 96)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButtonRucne
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(497, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(112, 32)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BSimpleButtonReadLic
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(497, 32)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(112, 32)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(497, 64)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(112, 32)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(487, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 412)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(615, 17)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditDatCas
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(363, 31)
        Me.LayoutControlItem20.Name = "LayoutControlItem10"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(246, 31)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(61, 13)
        '
        'parLicGeneratorKey
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parLicGeneratorKey"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.UEditSearchDovod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDovod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEMAIL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDatCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditKluc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDBname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPreICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPreIco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSpinEditPocDni As Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonReadLic As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEdit1 As Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLinkLabelOrg As Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTypDB As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDBname As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditServer As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonGenKey As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditKluc As Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDatCas As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonRucne As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton4 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton3 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTelefon As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDovod As Fw.Win.bTextEdit
    Friend WithEvents BTextEditEMAIL As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditStartDate As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem22 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton5 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem21 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents UEditSearchDovod As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem23 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPreICO As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemPreIco As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
End Class
End Namespace

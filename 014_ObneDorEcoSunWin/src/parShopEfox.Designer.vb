<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parShopEfox
    Inherits ObneDor.EcoSun.Win._parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShopEfox))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonEFoxJournal = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonEFoxDatumCas = New ObneDor.Fw.Win.bSimpleButton()
        Me.bSpinEditEFoxLanPort = New ObneDor.Fw.Win.bSpinEdit()
        Me.bTextEditEFoxLanServer = New ObneDor.Fw.Win.bTextEdit()
        Me.bSpinEditEFoxUsbPortCOM = New ObneDor.Fw.Win.bSpinEdit()
        Me.bSpinEditEFoxComPortCOM = New ObneDor.Fw.Win.bSpinEdit()
        Me.bImageComboBoxEditEFoxTypTlaciarne = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.bImageComboBoxEditEFoxTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButtonEFoxTest = New ObneDor.Fw.Win.bSimpleButton()
        Me.bComboBoxEditEFoxComRychlost = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.bCheckEditEFoxZdielanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.bButtonEditEFoxCesta = New ObneDor.Fw.Win.bButtonEdit()
        Me.bSpinEditEFoxTcpPortCOM = New ObneDor.Fw.Win.bSpinEdit()
        Me.bSpinEditEFoxTcpPort = New ObneDor.Fw.Win.bSpinEdit()
        Me.bTextEditEFoxTcpServer = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItemFi3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemFi1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemFi2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemUSB1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItemCom2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCom1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItemLan1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemLan2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem16 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem17 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemFi4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.bSpinEditEFoxLanPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bTextEditEFoxLanServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditEFoxUsbPortCOM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditEFoxComPortCOM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bImageComboBoxEditEFoxTypTlaciarne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bImageComboBoxEditEFoxTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bComboBoxEditEFoxComRychlost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bCheckEditEFoxZdielanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bButtonEditEFoxCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditEFoxTcpPortCOM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditEFoxTcpPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bTextEditEFoxTcpServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFi3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFi1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFi2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUSB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCom2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCom1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemLan1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemLan2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFi4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonEFoxJournal)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonEFoxDatumCas)
        Me.BLayoutControl1.Controls.Add(Me.bSpinEditEFoxLanPort)
        Me.BLayoutControl1.Controls.Add(Me.bTextEditEFoxLanServer)
        Me.BLayoutControl1.Controls.Add(Me.bSpinEditEFoxUsbPortCOM)
        Me.BLayoutControl1.Controls.Add(Me.bSpinEditEFoxComPortCOM)
        Me.BLayoutControl1.Controls.Add(Me.bImageComboBoxEditEFoxTypTlaciarne)
        Me.BLayoutControl1.Controls.Add(Me.bImageComboBoxEditEFoxTyp)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonEFoxTest)
        Me.BLayoutControl1.Controls.Add(Me.bComboBoxEditEFoxComRychlost)
        Me.BLayoutControl1.Controls.Add(Me.bCheckEditEFoxZdielanie)
        Me.BLayoutControl1.Controls.Add(Me.bButtonEditEFoxCesta)
        Me.BLayoutControl1.Controls.Add(Me.bSpinEditEFoxTcpPortCOM)
        Me.BLayoutControl1.Controls.Add(Me.bSpinEditEFoxTcpPort)
        Me.BLayoutControl1.Controls.Add(Me.bTextEditEFoxTcpServer)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(816, 229, 477, 450)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButtonEFoxJournal
        '
        Me.BSimpleButtonEFoxJournal.EnterIndex = 0
        Me.BSimpleButtonEFoxJournal.EnterMoveNextControl = False
        Me.BSimpleButtonEFoxJournal.EnterStop = False
        Me.BSimpleButtonEFoxJournal.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BSimpleButtonEFoxJournal, "BSimpleButtonEFoxJournal")
        Me.BSimpleButtonEFoxJournal.Name = "BSimpleButtonEFoxJournal"
        Me.BSimpleButtonEFoxJournal.PaintDisabledAsEnabled = False
        Me.BSimpleButtonEFoxJournal.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonEFoxDatumCas
        '
        Me.BSimpleButtonEFoxDatumCas.EnterIndex = 0
        Me.BSimpleButtonEFoxDatumCas.EnterMoveNextControl = False
        Me.BSimpleButtonEFoxDatumCas.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonEFoxDatumCas, "BSimpleButtonEFoxDatumCas")
        Me.BSimpleButtonEFoxDatumCas.Name = "BSimpleButtonEFoxDatumCas"
        Me.BSimpleButtonEFoxDatumCas.PaintDisabledAsEnabled = False
        Me.BSimpleButtonEFoxDatumCas.StyleController = Me.BLayoutControl1
        '
        'bSpinEditEFoxLanPort
        '
        resources.ApplyResources(Me.bSpinEditEFoxLanPort, "bSpinEditEFoxLanPort")
        Me.bSpinEditEFoxLanPort.Name = "bSpinEditEFoxLanPort"
        Me.bSpinEditEFoxLanPort.NoUpAndDown = True
        Me.bSpinEditEFoxLanPort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bSpinEditEFoxLanPort.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bSpinEditEFoxLanPort.StyleController = Me.BLayoutControl1
        '
        'bTextEditEFoxLanServer
        '
        Me.bTextEditEFoxLanServer.EnterIndex = 0
        Me.bTextEditEFoxLanServer.EnterStop = False
        Me.bTextEditEFoxLanServer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bTextEditEFoxLanServer, "bTextEditEFoxLanServer")
        Me.bTextEditEFoxLanServer.Name = "bTextEditEFoxLanServer"
        Me.bTextEditEFoxLanServer.NoUpAndDown = True
        Me.bTextEditEFoxLanServer.ReadOnlyKeepNormalColors = True
        Me.bTextEditEFoxLanServer.StyleController = Me.BLayoutControl1
        '
        'bSpinEditEFoxUsbPortCOM
        '
        resources.ApplyResources(Me.bSpinEditEFoxUsbPortCOM, "bSpinEditEFoxUsbPortCOM")
        Me.bSpinEditEFoxUsbPortCOM.Name = "bSpinEditEFoxUsbPortCOM"
        Me.bSpinEditEFoxUsbPortCOM.NoUpAndDown = True
        Me.bSpinEditEFoxUsbPortCOM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bSpinEditEFoxUsbPortCOM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bSpinEditEFoxUsbPortCOM.StyleController = Me.BLayoutControl1
        '
        'bSpinEditEFoxComPortCOM
        '
        resources.ApplyResources(Me.bSpinEditEFoxComPortCOM, "bSpinEditEFoxComPortCOM")
        Me.bSpinEditEFoxComPortCOM.Name = "bSpinEditEFoxComPortCOM"
        Me.bSpinEditEFoxComPortCOM.NoUpAndDown = True
        Me.bSpinEditEFoxComPortCOM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bSpinEditEFoxComPortCOM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bSpinEditEFoxComPortCOM.StyleController = Me.BLayoutControl1
        '
        'bImageComboBoxEditEFoxTypTlaciarne
        '
        Me.bImageComboBoxEditEFoxTypTlaciarne.EnterIndex = 0
        Me.bImageComboBoxEditEFoxTypTlaciarne.EnterStop = False
        Me.bImageComboBoxEditEFoxTypTlaciarne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bImageComboBoxEditEFoxTypTlaciarne, "bImageComboBoxEditEFoxTypTlaciarne")
        Me.bImageComboBoxEditEFoxTypTlaciarne.Name = "bImageComboBoxEditEFoxTypTlaciarne"
        Me.bImageComboBoxEditEFoxTypTlaciarne.NoUpAndDown = True
        Me.bImageComboBoxEditEFoxTypTlaciarne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bImageComboBoxEditEFoxTypTlaciarne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bImageComboBoxEditEFoxTypTlaciarne.StyleController = Me.BLayoutControl1
        '
        'bImageComboBoxEditEFoxTyp
        '
        Me.bImageComboBoxEditEFoxTyp.EnterIndex = 0
        Me.bImageComboBoxEditEFoxTyp.EnterStop = False
        Me.bImageComboBoxEditEFoxTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bImageComboBoxEditEFoxTyp, "bImageComboBoxEditEFoxTyp")
        Me.bImageComboBoxEditEFoxTyp.Name = "bImageComboBoxEditEFoxTyp"
        Me.bImageComboBoxEditEFoxTyp.NoUpAndDown = True
        Me.bImageComboBoxEditEFoxTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bImageComboBoxEditEFoxTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bImageComboBoxEditEFoxTyp.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonEFoxTest
        '
        Me.BSimpleButtonEFoxTest.EnterIndex = 0
        Me.BSimpleButtonEFoxTest.EnterMoveNextControl = False
        Me.BSimpleButtonEFoxTest.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonEFoxTest, "BSimpleButtonEFoxTest")
        Me.BSimpleButtonEFoxTest.Name = "BSimpleButtonEFoxTest"
        Me.BSimpleButtonEFoxTest.PaintDisabledAsEnabled = False
        Me.BSimpleButtonEFoxTest.StyleController = Me.BLayoutControl1
        '
        'bComboBoxEditEFoxComRychlost
        '
        Me.bComboBoxEditEFoxComRychlost.EnterIndex = 0
        Me.bComboBoxEditEFoxComRychlost.EnterStop = False
        Me.bComboBoxEditEFoxComRychlost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bComboBoxEditEFoxComRychlost, "bComboBoxEditEFoxComRychlost")
        Me.bComboBoxEditEFoxComRychlost.Name = "bComboBoxEditEFoxComRychlost"
        Me.bComboBoxEditEFoxComRychlost.NoUpAndDown = False
        Me.bComboBoxEditEFoxComRychlost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bComboBoxEditEFoxComRychlost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bComboBoxEditEFoxComRychlost.Properties.Items.AddRange(New Object() {resources.GetString("bComboBoxEditEFoxComRychlost.Properties.Items"), resources.GetString("bComboBoxEditEFoxComRychlost.Properties.Items1"), resources.GetString("bComboBoxEditEFoxComRychlost.Properties.Items2"), resources.GetString("bComboBoxEditEFoxComRychlost.Properties.Items3"), resources.GetString("bComboBoxEditEFoxComRychlost.Properties.Items4")})
        Me.bComboBoxEditEFoxComRychlost.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.bComboBoxEditEFoxComRychlost.StyleController = Me.BLayoutControl1
        '
        'bCheckEditEFoxZdielanie
        '
        Me.bCheckEditEFoxZdielanie.EnterIndex = 0
        Me.bCheckEditEFoxZdielanie.EnterMoveNextControl = True
        Me.bCheckEditEFoxZdielanie.EnterStop = False
        Me.bCheckEditEFoxZdielanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bCheckEditEFoxZdielanie, "bCheckEditEFoxZdielanie")
        Me.bCheckEditEFoxZdielanie.Name = "bCheckEditEFoxZdielanie"
        Me.bCheckEditEFoxZdielanie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("bCheckEditEFoxZdielanie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.bCheckEditEFoxZdielanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bCheckEditEFoxZdielanie.Properties.Caption = resources.GetString("bCheckEditEFoxZdielanie.Properties.Caption")
        Me.bCheckEditEFoxZdielanie.StyleController = Me.BLayoutControl1
        '
        'bButtonEditEFoxCesta
        '
        Me.bButtonEditEFoxCesta.EnterIndex = 0
        Me.bButtonEditEFoxCesta.EnterStop = False
        Me.bButtonEditEFoxCesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bButtonEditEFoxCesta, "bButtonEditEFoxCesta")
        Me.bButtonEditEFoxCesta.Name = "bButtonEditEFoxCesta"
        Me.bButtonEditEFoxCesta.NoUpAndDown = True
        Me.bButtonEditEFoxCesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bButtonEditEFoxCesta.StyleController = Me.BLayoutControl1
        '
        'bSpinEditEFoxTcpPortCOM
        '
        resources.ApplyResources(Me.bSpinEditEFoxTcpPortCOM, "bSpinEditEFoxTcpPortCOM")
        Me.bSpinEditEFoxTcpPortCOM.EnterMoveNextControl = True
        Me.bSpinEditEFoxTcpPortCOM.Name = "bSpinEditEFoxTcpPortCOM"
        Me.bSpinEditEFoxTcpPortCOM.NoUpAndDown = True
        Me.bSpinEditEFoxTcpPortCOM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bSpinEditEFoxTcpPortCOM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bSpinEditEFoxTcpPortCOM.Properties.IsFloatValue = False
        Me.bSpinEditEFoxTcpPortCOM.Properties.Mask.EditMask = resources.GetString("bSpinEditEFoxTcpPortCOM.Properties.Mask.EditMask")
        Me.bSpinEditEFoxTcpPortCOM.Properties.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.bSpinEditEFoxTcpPortCOM.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.bSpinEditEFoxTcpPortCOM.StyleController = Me.BLayoutControl1
        '
        'bSpinEditEFoxTcpPort
        '
        resources.ApplyResources(Me.bSpinEditEFoxTcpPort, "bSpinEditEFoxTcpPort")
        Me.bSpinEditEFoxTcpPort.EnterMoveNextControl = True
        Me.bSpinEditEFoxTcpPort.Name = "bSpinEditEFoxTcpPort"
        Me.bSpinEditEFoxTcpPort.NoUpAndDown = True
        Me.bSpinEditEFoxTcpPort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bSpinEditEFoxTcpPort.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bSpinEditEFoxTcpPort.Properties.IsFloatValue = False
        Me.bSpinEditEFoxTcpPort.Properties.Mask.EditMask = resources.GetString("bSpinEditEFoxTcpPort.Properties.Mask.EditMask")
        Me.bSpinEditEFoxTcpPort.StyleController = Me.BLayoutControl1
        '
        'bTextEditEFoxTcpServer
        '
        Me.bTextEditEFoxTcpServer.EnterIndex = 0
        Me.bTextEditEFoxTcpServer.EnterMoveNextControl = True
        Me.bTextEditEFoxTcpServer.EnterStop = False
        Me.bTextEditEFoxTcpServer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bTextEditEFoxTcpServer, "bTextEditEFoxTcpServer")
        Me.bTextEditEFoxTcpServer.Name = "bTextEditEFoxTcpServer"
        Me.bTextEditEFoxTcpServer.NoUpAndDown = True
        Me.bTextEditEFoxTcpServer.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("bTextEditEFoxTcpServer.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.bTextEditEFoxTcpServer.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bTextEditEFoxTcpServer.ReadOnlyKeepNormalColors = True
        Me.bTextEditEFoxTcpServer.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem9, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.SimpleLabelItem1, Me.EmptySpaceItem2, Me.SimpleLabelItem2, Me.LayoutControlItemFi3, Me.LayoutControlItemFi1, Me.LayoutControlItemFi2, Me.EmptySpaceItem5, Me.SimpleLabelItem3, Me.EmptySpaceItem3, Me.LayoutControlItemUSB1, Me.EmptySpaceItem6, Me.SimpleLabelItem4, Me.LayoutControlItemCom2, Me.LayoutControlItemCom1, Me.EmptySpaceItem7, Me.SimpleLabelItem5, Me.LayoutControlItemLan1, Me.LayoutControlItemLan2, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.EmptySpaceItem13, Me.EmptySpaceItem14, Me.EmptySpaceItem15, Me.EmptySpaceItem16, Me.EmptySpaceItem17, Me.LayoutControlItemFi4, Me.SimpleLabelItem6, Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.EmptySpaceItem4, Me.EmptySpaceItem18, Me.EmptySpaceItem19, Me.EmptySpaceItem20, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(710, 494)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.bButtonEditEFoxCesta
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(690, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSimpleButtonEFoxTest
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 320)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(344, 26)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.bImageComboBoxEditEFoxTyp
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(344, 24)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.bImageComboBoxEditEFoxTypTlaciarne
        Me.LayoutControlItem8.Location = New System.Drawing.Point(354, 41)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(336, 24)
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(93, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 75)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItemFi3
        '
        Me.LayoutControlItemFi3.Control = Me.bSpinEditEFoxTcpPortCOM
        resources.ApplyResources(Me.LayoutControlItemFi3, "LayoutControlItemFi3")
        Me.LayoutControlItemFi3.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItemFi3.Name = "LayoutControlItemFi3"
        Me.LayoutControlItemFi3.Size = New System.Drawing.Size(179, 24)
        Me.LayoutControlItemFi3.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItemFi1
        '
        Me.LayoutControlItemFi1.Control = Me.bTextEditEFoxTcpServer
        resources.ApplyResources(Me.LayoutControlItemFi1, "LayoutControlItemFi1")
        Me.LayoutControlItemFi1.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItemFi1.Name = "LayoutControlItemFi1"
        Me.LayoutControlItemFi1.Size = New System.Drawing.Size(344, 24)
        Me.LayoutControlItemFi1.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItemFi2
        '
        Me.LayoutControlItemFi2.Control = Me.bSpinEditEFoxTcpPort
        resources.ApplyResources(Me.LayoutControlItemFi2, "LayoutControlItemFi2")
        Me.LayoutControlItemFi2.Location = New System.Drawing.Point(354, 92)
        Me.LayoutControlItemFi2.Name = "LayoutControlItemFi2"
        Me.LayoutControlItemFi2.Size = New System.Drawing.Size(233, 24)
        Me.LayoutControlItemFi2.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 140)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 150)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(101, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(179, 167)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(511, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemUSB1
        '
        Me.LayoutControlItemUSB1.Control = Me.bSpinEditEFoxUsbPortCOM
        Me.LayoutControlItemUSB1.Location = New System.Drawing.Point(0, 167)
        Me.LayoutControlItemUSB1.Name = "LayoutControlItemUSB1"
        Me.LayoutControlItemUSB1.Size = New System.Drawing.Size(179, 24)
        resources.ApplyResources(Me.LayoutControlItemUSB1, "LayoutControlItemUSB1")
        Me.LayoutControlItemUSB1.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 191)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 201)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItemCom2
        '
        Me.LayoutControlItemCom2.Control = Me.bComboBoxEditEFoxComRychlost
        resources.ApplyResources(Me.LayoutControlItemCom2, "LayoutControlItemCom2")
        Me.LayoutControlItemCom2.Location = New System.Drawing.Point(354, 218)
        Me.LayoutControlItemCom2.Name = "LayoutControlItemCom2"
        Me.LayoutControlItemCom2.Size = New System.Drawing.Size(233, 24)
        Me.LayoutControlItemCom2.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItemCom1
        '
        Me.LayoutControlItemCom1.Control = Me.bSpinEditEFoxComPortCOM
        Me.LayoutControlItemCom1.Location = New System.Drawing.Point(0, 218)
        Me.LayoutControlItemCom1.Name = "LayoutControlItemCom1"
        Me.LayoutControlItemCom1.Size = New System.Drawing.Size(179, 24)
        resources.ApplyResources(Me.LayoutControlItemCom1, "LayoutControlItemCom1")
        Me.LayoutControlItemCom1.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 242)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AllowHotTrack = False
        Me.SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem5.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 252)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(100, 13)
        '
        'LayoutControlItemLan1
        '
        Me.LayoutControlItemLan1.Control = Me.bTextEditEFoxLanServer
        Me.LayoutControlItemLan1.Location = New System.Drawing.Point(0, 269)
        Me.LayoutControlItemLan1.Name = "LayoutControlItemLan1"
        Me.LayoutControlItemLan1.Size = New System.Drawing.Size(344, 24)
        resources.ApplyResources(Me.LayoutControlItemLan1, "LayoutControlItemLan1")
        Me.LayoutControlItemLan1.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItemLan2
        '
        Me.LayoutControlItemLan2.Control = Me.bSpinEditEFoxLanPort
        Me.LayoutControlItemLan2.Location = New System.Drawing.Point(354, 269)
        Me.LayoutControlItemLan2.Name = "LayoutControlItemLan2"
        Me.LayoutControlItemLan2.Size = New System.Drawing.Size(233, 24)
        resources.ApplyResources(Me.LayoutControlItemLan2, "LayoutControlItemLan2")
        Me.LayoutControlItemLan2.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(344, 41)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(344, 92)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(344, 218)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(344, 269)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(587, 92)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(103, 24)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(587, 218)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(103, 24)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(587, 269)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(103, 24)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(179, 116)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(165, 24)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(179, 218)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(165, 24)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(0, 398)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(690, 76)
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemFi4
        '
        Me.LayoutControlItemFi4.Control = Me.bCheckEditEFoxZdielanie
        resources.ApplyResources(Me.LayoutControlItemFi4, "LayoutControlItemFi4")
        Me.LayoutControlItemFi4.Location = New System.Drawing.Point(354, 116)
        Me.LayoutControlItemFi4.Name = "LayoutControlItemFi4"
        Me.LayoutControlItemFi4.Size = New System.Drawing.Size(336, 24)
        Me.LayoutControlItemFi4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemFi4.TextVisible = False
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AllowHotTrack = False
        Me.SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(0, 303)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(690, 17)
        resources.ApplyResources(Me.SimpleLabelItem6, "SimpleLabelItem6")
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 293)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(690, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonEFoxDatumCas
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 346)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(344, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(354, 320)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(336, 26)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(354, 346)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(336, 27)
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(354, 373)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(336, 25)
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(344, 320)
        Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(10, 78)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonEFoxJournal
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 372)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(344, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'parShopEfox
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parShopEfox"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.bSpinEditEFoxLanPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bTextEditEFoxLanServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditEFoxUsbPortCOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditEFoxComPortCOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bImageComboBoxEditEFoxTypTlaciarne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bImageComboBoxEditEFoxTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bComboBoxEditEFoxComRychlost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bCheckEditEFoxZdielanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bButtonEditEFoxCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditEFoxTcpPortCOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditEFoxTcpPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bTextEditEFoxTcpServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFi3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFi1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFi2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUSB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCom2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCom1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLan1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLan2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFi4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents bSpinEditEFoxTcpPort As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents bTextEditEFoxTcpServer As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents bSpinEditEFoxTcpPortCOM As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents bButtonEditEFoxCesta As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bCheckEditEFoxZdielanie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemFi4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bComboBoxEditEFoxComRychlost As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonEFoxTest As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bImageComboBoxEditEFoxTypTlaciarne As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents bImageComboBoxEditEFoxTyp As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bSpinEditEFoxComPortCOM As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents bSpinEditEFoxUsbPortCOM As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents bSpinEditEFoxLanPort As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents bTextEditEFoxLanServer As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItemFi3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemFi1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemFi2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemUSB1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItemCom2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemCom1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItemLan1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemLan2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonEFoxDatumCas As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonEFoxJournal As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class

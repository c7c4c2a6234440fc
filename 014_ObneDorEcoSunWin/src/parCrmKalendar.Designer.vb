<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parCrmKalendar
    Inherits _parEcoSun

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parCrmKalendar))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditKalendarFarba = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.btnDisconnect = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnConnect = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditDniVpred = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDniSpet = New ObneDor.Fw.Win.bTextEdit()
        Me.ComboBoxKalendar = New System.Windows.Forms.ComboBox()
        Me.chkVlastneLabely = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonSetLabels = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkKalendarZobrazovatAktivitu = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkKalendarIkonyUloh = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.chkNezobrazovatOtazkuPriPresune = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BImageComboBoxEditKalendarFarba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDniVpred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDniSpet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVlastneLabely.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKalendarZobrazovatAktivitu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKalendarIkonyUloh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNezobrazovatOtazkuPriPresune.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.chkNezobrazovatOtazkuPriPresune)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditKalendarFarba)
        Me.BLayoutControl1.Controls.Add(Me.btnDisconnect)
        Me.BLayoutControl1.Controls.Add(Me.btnConnect)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDniVpred)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDniSpet)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxKalendar)
        Me.BLayoutControl1.Controls.Add(Me.chkVlastneLabely)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSetLabels)
        Me.BLayoutControl1.Controls.Add(Me.chkKalendarZobrazovatAktivitu)
        Me.BLayoutControl1.Controls.Add(Me.chkKalendarIkonyUloh)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(683, 166, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BImageComboBoxEditKalendarFarba
        '
        Me.BImageComboBoxEditKalendarFarba.EnterIndex = 0
        Me.BImageComboBoxEditKalendarFarba.EnterStop = False
        Me.BImageComboBoxEditKalendarFarba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKalendarFarba, "BImageComboBoxEditKalendarFarba")
        Me.BImageComboBoxEditKalendarFarba.Name = "BImageComboBoxEditKalendarFarba"
        Me.BImageComboBoxEditKalendarFarba.NoUpAndDown = True
        Me.BImageComboBoxEditKalendarFarba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKalendarFarba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKalendarFarba.StyleController = Me.BLayoutControl1
        '
        'btnDisconnect
        '
        Me.btnDisconnect.EnterIndex = 0
        Me.btnDisconnect.EnterMoveNextControl = False
        Me.btnDisconnect.EnterStop = False
        resources.ApplyResources(Me.btnDisconnect, "btnDisconnect")
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.PaintDisabledAsEnabled = False
        Me.btnDisconnect.StyleController = Me.BLayoutControl1
        '
        'btnConnect
        '
        Me.btnConnect.EnterIndex = 0
        Me.btnConnect.EnterMoveNextControl = False
        Me.btnConnect.EnterStop = False
        resources.ApplyResources(Me.btnConnect, "btnConnect")
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.PaintDisabledAsEnabled = False
        Me.btnConnect.StyleController = Me.BLayoutControl1
        '
        'BTextEditDniVpred
        '
        Me.BTextEditDniVpred.EnterIndex = 0
        Me.BTextEditDniVpred.EnterMoveNextControl = True
        Me.BTextEditDniVpred.EnterStop = False
        Me.BTextEditDniVpred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDniVpred, "BTextEditDniVpred")
        Me.BTextEditDniVpred.Name = "BTextEditDniVpred"
        Me.BTextEditDniVpred.NoUpAndDown = True
        Me.BTextEditDniVpred.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDniVpred.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDniVpred.ReadOnlyKeepNormalColors = True
        Me.BTextEditDniVpred.StyleController = Me.BLayoutControl1
        '
        'BTextEditDniSpet
        '
        Me.BTextEditDniSpet.EnterIndex = 0
        Me.BTextEditDniSpet.EnterMoveNextControl = True
        Me.BTextEditDniSpet.EnterStop = False
        Me.BTextEditDniSpet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDniSpet, "BTextEditDniSpet")
        Me.BTextEditDniSpet.Name = "BTextEditDniSpet"
        Me.BTextEditDniSpet.NoUpAndDown = True
        Me.BTextEditDniSpet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDniSpet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDniSpet.ReadOnlyKeepNormalColors = True
        Me.BTextEditDniSpet.StyleController = Me.BLayoutControl1
        '
        'ComboBoxKalendar
        '
        resources.ApplyResources(Me.ComboBoxKalendar, "ComboBoxKalendar")
        Me.ComboBoxKalendar.FormattingEnabled = True
        Me.ComboBoxKalendar.Name = "ComboBoxKalendar"
        '
        'chkVlastneLabely
        '
        Me.chkVlastneLabely.EnterIndex = 0
        Me.chkVlastneLabely.EnterMoveNextControl = True
        Me.chkVlastneLabely.EnterStop = False
        Me.chkVlastneLabely.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkVlastneLabely, "chkVlastneLabely")
        Me.chkVlastneLabely.Name = "chkVlastneLabely"
        Me.chkVlastneLabely.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkVlastneLabely.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkVlastneLabely.Properties.Caption = resources.GetString("chkVlastneLabely.Properties.Caption")
        Me.chkVlastneLabely.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonSetLabels
        '
        Me.BSimpleButtonSetLabels.EnterIndex = 0
        Me.BSimpleButtonSetLabels.EnterMoveNextControl = False
        Me.BSimpleButtonSetLabels.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonSetLabels, "BSimpleButtonSetLabels")
        Me.BSimpleButtonSetLabels.Name = "BSimpleButtonSetLabels"
        Me.BSimpleButtonSetLabels.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSetLabels.StyleController = Me.BLayoutControl1
        '
        'chkKalendarZobrazovatAktivitu
        '
        Me.chkKalendarZobrazovatAktivitu.EnterIndex = 0
        Me.chkKalendarZobrazovatAktivitu.EnterMoveNextControl = True
        Me.chkKalendarZobrazovatAktivitu.EnterStop = False
        Me.chkKalendarZobrazovatAktivitu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkKalendarZobrazovatAktivitu, "chkKalendarZobrazovatAktivitu")
        Me.chkKalendarZobrazovatAktivitu.Name = "chkKalendarZobrazovatAktivitu"
        Me.chkKalendarZobrazovatAktivitu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkKalendarZobrazovatAktivitu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkKalendarZobrazovatAktivitu.Properties.Caption = resources.GetString("chkKalendarZobrazovatAktivitu.Properties.Caption")
        Me.chkKalendarZobrazovatAktivitu.StyleController = Me.BLayoutControl1
        '
        'chkKalendarIkonyUloh
        '
        Me.chkKalendarIkonyUloh.EnterIndex = 0
        Me.chkKalendarIkonyUloh.EnterMoveNextControl = True
        Me.chkKalendarIkonyUloh.EnterStop = False
        Me.chkKalendarIkonyUloh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkKalendarIkonyUloh, "chkKalendarIkonyUloh")
        Me.chkKalendarIkonyUloh.Name = "chkKalendarIkonyUloh"
        Me.chkKalendarIkonyUloh.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkKalendarIkonyUloh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkKalendarIkonyUloh.Properties.Caption = resources.GetString("chkKalendarIkonyUloh.Properties.Caption")
        Me.chkKalendarIkonyUloh.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlGroup4, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 335)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 312)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(520, 23)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.LayoutControlItem2, Me.LayoutControlItem10, Me.BLayoutControlItem1, Me.LayoutControlItem4, Me.BLayoutControlItem2})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(520, 173)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButtonSetLabels
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(212, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(164, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(376, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(138, 62)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkVlastneLabely
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(212, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkKalendarZobrazovatAktivitu
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(514, 29)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditKalendarFarba
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(376, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(206, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkKalendarIkonyUloh
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 91)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(514, 29)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.LayoutControlItem8, Me.SimpleLabelItem1, Me.LayoutControlItem9, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.LayoutControlItem3, Me.EmptySpaceItem4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 173)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(520, 139)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(428, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(86, 115)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditDniSpet
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(304, 30)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(230, 20)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 32)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(428, 23)
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(176, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditDniVpred
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 85)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(304, 30)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(230, 20)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnConnect
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(221, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(98, 32)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ComboBoxKalendar
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(221, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(42, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnDisconnect
        Me.LayoutControlItem3.Location = New System.Drawing.Point(319, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(109, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(304, 55)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(124, 60)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'chkNezobrazovatOtazkuPriPresune
        '
        Me.chkNezobrazovatOtazkuPriPresune.EnterIndex = 0
        Me.chkNezobrazovatOtazkuPriPresune.EnterMoveNextControl = True
        Me.chkNezobrazovatOtazkuPriPresune.EnterStop = False
        Me.chkNezobrazovatOtazkuPriPresune.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkNezobrazovatOtazkuPriPresune, "chkNezobrazovatOtazkuPriPresune")
        Me.chkNezobrazovatOtazkuPriPresune.Name = "chkNezobrazovatOtazkuPriPresune"
        Me.chkNezobrazovatOtazkuPriPresune.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkNezobrazovatOtazkuPriPresune.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkNezobrazovatOtazkuPriPresune.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.chkNezobrazovatOtazkuPriPresune.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.chkNezobrazovatOtazkuPriPresune
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(514, 29)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'parCrmKalendar
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parCrmKalendar"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxEditKalendarFarba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDniVpred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDniSpet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVlastneLabely.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKalendarZobrazovatAktivitu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKalendarIkonyUloh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNezobrazovatOtazkuPriPresune.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonSetLabels As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents chkVlastneLabely As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents ComboBoxKalendar As System.Windows.Forms.ComboBox
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnConnect As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BTextEditDniVpred As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDniSpet As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkKalendarZobrazovatAktivitu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnDisconnect As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditKalendarFarba As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkKalendarIkonyUloh As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkNezobrazovatOtazkuPriPresune As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem

End Class

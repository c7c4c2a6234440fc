<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parMailyUzivatelSystem
    Inherits ObneDor.EcoSun.Win._parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parMailyUzivatelSystem))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonGoogle = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditPosliErrorPodlaNastaveni = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditSkrytaAdresa = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditOdosielatNaSkrytuAdresu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonMailyLog = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkNoAlternateView = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkSynchronne = New ObneDor.Fw.Win.bCheckEdit()
        Me.cmdMailTest = New ObneDor.Fw.Win.bSimpleButton()
        Me.ragSposobOdosielania = New ObneDor.Fw.Win.bRadioGroup()
        Me.chkZapnutSSL = New ObneDor.Fw.Win.bCheckEdit()
        Me.txtOdosielatelAdresa = New ObneDor.Fw.Win.bTextEdit()
        Me.txtOdosielatelMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.txtPort = New ObneDor.Fw.Win.bTextEdit()
        Me.txtUzivatel = New ObneDor.Fw.Win.bTextEdit()
        Me.txtServer = New ObneDor.Fw.Win.bTextEdit()
        Me.txtHeslo = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSkrytaAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemGoogle = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditPosliErrorPodlaNastaveni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkrytaAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOdosielatNaSkrytuAdresu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoAlternateView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSynchronne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ragSposobOdosielania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZapnutSSL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdosielatelAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdosielatelMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUzivatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeslo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdosielatNaSkrytuAdresu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkrytaAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGoogle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGoogle)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPosliErrorPodlaNastaveni)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkrytaAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOdosielatNaSkrytuAdresu)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonMailyLog)
        Me.BLayoutControl1.Controls.Add(Me.chkNoAlternateView)
        Me.BLayoutControl1.Controls.Add(Me.chkSynchronne)
        Me.BLayoutControl1.Controls.Add(Me.cmdMailTest)
        Me.BLayoutControl1.Controls.Add(Me.ragSposobOdosielania)
        Me.BLayoutControl1.Controls.Add(Me.chkZapnutSSL)
        Me.BLayoutControl1.Controls.Add(Me.txtOdosielatelAdresa)
        Me.BLayoutControl1.Controls.Add(Me.txtOdosielatelMeno)
        Me.BLayoutControl1.Controls.Add(Me.txtPort)
        Me.BLayoutControl1.Controls.Add(Me.txtUzivatel)
        Me.BLayoutControl1.Controls.Add(Me.txtServer)
        Me.BLayoutControl1.Controls.Add(Me.txtHeslo)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(685, 150, 490, 439)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSimpleButtonGoogle
        '
        Me.BSimpleButtonGoogle.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSimpleButtonGoogle.EnterIndex = 0
        Me.BSimpleButtonGoogle.EnterMoveNextControl = False
        Me.BSimpleButtonGoogle.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonGoogle, "BSimpleButtonGoogle")
        Me.BSimpleButtonGoogle.Name = "BSimpleButtonGoogle"
        Me.BSimpleButtonGoogle.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGoogle.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPosliErrorPodlaNastaveni
        '
        Me.BCheckEditPosliErrorPodlaNastaveni.EnterIndex = 0
        Me.BCheckEditPosliErrorPodlaNastaveni.EnterStop = False
        Me.BCheckEditPosliErrorPodlaNastaveni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPosliErrorPodlaNastaveni, "BCheckEditPosliErrorPodlaNastaveni")
        Me.BCheckEditPosliErrorPodlaNastaveni.Name = "BCheckEditPosliErrorPodlaNastaveni"
        Me.BCheckEditPosliErrorPodlaNastaveni.Properties.Caption = resources.GetString("BCheckEditPosliErrorPodlaNastaveni.Properties.Caption")
        Me.BCheckEditPosliErrorPodlaNastaveni.StyleController = Me.BLayoutControl1
        '
        'BTextEditSkrytaAdresa
        '
        Me.BTextEditSkrytaAdresa.EnterIndex = 0
        Me.BTextEditSkrytaAdresa.EnterStop = False
        Me.BTextEditSkrytaAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSkrytaAdresa, "BTextEditSkrytaAdresa")
        Me.BTextEditSkrytaAdresa.Name = "BTextEditSkrytaAdresa"
        Me.BTextEditSkrytaAdresa.NoUpAndDown = True
        Me.BTextEditSkrytaAdresa.Properties.NullText = resources.GetString("BTextEditSkrytaAdresa.Properties.NullText")
        Me.BTextEditSkrytaAdresa.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkrytaAdresa.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOdosielatNaSkrytuAdresu
        '
        Me.BCheckEditOdosielatNaSkrytuAdresu.EnterIndex = 0
        Me.BCheckEditOdosielatNaSkrytuAdresu.EnterStop = False
        Me.BCheckEditOdosielatNaSkrytuAdresu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOdosielatNaSkrytuAdresu, "BCheckEditOdosielatNaSkrytuAdresu")
        Me.BCheckEditOdosielatNaSkrytuAdresu.Name = "BCheckEditOdosielatNaSkrytuAdresu"
        Me.BCheckEditOdosielatNaSkrytuAdresu.Properties.Caption = resources.GetString("BCheckEditOdosielatNaSkrytuAdresu.Properties.Caption")
        Me.BCheckEditOdosielatNaSkrytuAdresu.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonMailyLog
        '
        Me.BSimpleButtonMailyLog.EnterIndex = 0
        Me.BSimpleButtonMailyLog.EnterMoveNextControl = False
        Me.BSimpleButtonMailyLog.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonMailyLog, "BSimpleButtonMailyLog")
        Me.BSimpleButtonMailyLog.Name = "BSimpleButtonMailyLog"
        Me.BSimpleButtonMailyLog.PaintDisabledAsEnabled = False
        Me.BSimpleButtonMailyLog.StyleController = Me.BLayoutControl1
        '
        'chkNoAlternateView
        '
        Me.chkNoAlternateView.EnterIndex = 0
        Me.chkNoAlternateView.EnterMoveNextControl = True
        Me.chkNoAlternateView.EnterStop = False
        Me.chkNoAlternateView.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkNoAlternateView, "chkNoAlternateView")
        Me.chkNoAlternateView.Name = "chkNoAlternateView"
        Me.chkNoAlternateView.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkNoAlternateView.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkNoAlternateView.Properties.Caption = resources.GetString("chkNoAlternateView.Properties.Caption")
        Me.chkNoAlternateView.StyleController = Me.BLayoutControl1
        '
        'chkSynchronne
        '
        Me.chkSynchronne.EnterIndex = 0
        Me.chkSynchronne.EnterMoveNextControl = True
        Me.chkSynchronne.EnterStop = False
        Me.chkSynchronne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkSynchronne, "chkSynchronne")
        Me.chkSynchronne.Name = "chkSynchronne"
        Me.chkSynchronne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkSynchronne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkSynchronne.Properties.Caption = resources.GetString("chkSynchronne.Properties.Caption")
        Me.chkSynchronne.StyleController = Me.BLayoutControl1
        '
        'cmdMailTest
        '
        Me.cmdMailTest.EnterIndex = 0
        Me.cmdMailTest.EnterMoveNextControl = False
        Me.cmdMailTest.EnterStop = False
        resources.ApplyResources(Me.cmdMailTest, "cmdMailTest")
        Me.cmdMailTest.Name = "cmdMailTest"
        Me.cmdMailTest.PaintDisabledAsEnabled = False
        Me.cmdMailTest.StyleController = Me.BLayoutControl1
        '
        'ragSposobOdosielania
        '
        resources.ApplyResources(Me.ragSposobOdosielania, "ragSposobOdosielania")
        Me.ragSposobOdosielania.HodnotaAutomatickyPamatat = False
        Me.ragSposobOdosielania.Name = "ragSposobOdosielania"
        Me.ragSposobOdosielania.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ragSposobOdosielania.Properties.Appearance.Options.UseBackColor = True
        Me.ragSposobOdosielania.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ragSposobOdosielania.Properties.Columns = 1
        Me.ragSposobOdosielania.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items"), resources.GetString("ragSposobOdosielania.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items2"), resources.GetString("ragSposobOdosielania.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items4"), resources.GetString("ragSposobOdosielania.Properties.Items5")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items6"), resources.GetString("ragSposobOdosielania.Properties.Items7"))})
        Me.ragSposobOdosielania.StyleController = Me.BLayoutControl1
        '
        'chkZapnutSSL
        '
        Me.chkZapnutSSL.EnterIndex = 0
        Me.chkZapnutSSL.EnterMoveNextControl = True
        Me.chkZapnutSSL.EnterStop = False
        Me.chkZapnutSSL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkZapnutSSL, "chkZapnutSSL")
        Me.chkZapnutSSL.Name = "chkZapnutSSL"
        Me.chkZapnutSSL.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkZapnutSSL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkZapnutSSL.Properties.Caption = resources.GetString("chkZapnutSSL.Properties.Caption")
        Me.chkZapnutSSL.StyleController = Me.BLayoutControl1
        '
        'txtOdosielatelAdresa
        '
        Me.txtOdosielatelAdresa.EnterIndex = 0
        Me.txtOdosielatelAdresa.EnterMoveNextControl = True
        Me.txtOdosielatelAdresa.EnterStop = False
        Me.txtOdosielatelAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtOdosielatelAdresa, "txtOdosielatelAdresa")
        Me.txtOdosielatelAdresa.Name = "txtOdosielatelAdresa"
        Me.txtOdosielatelAdresa.NoUpAndDown = True
        Me.txtOdosielatelAdresa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtOdosielatelAdresa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtOdosielatelAdresa.ReadOnlyKeepNormalColors = True
        Me.txtOdosielatelAdresa.StyleController = Me.BLayoutControl1
        '
        'txtOdosielatelMeno
        '
        Me.txtOdosielatelMeno.EnterIndex = 0
        Me.txtOdosielatelMeno.EnterMoveNextControl = True
        Me.txtOdosielatelMeno.EnterStop = False
        Me.txtOdosielatelMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtOdosielatelMeno, "txtOdosielatelMeno")
        Me.txtOdosielatelMeno.Name = "txtOdosielatelMeno"
        Me.txtOdosielatelMeno.NoUpAndDown = True
        Me.txtOdosielatelMeno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtOdosielatelMeno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtOdosielatelMeno.ReadOnlyKeepNormalColors = True
        Me.txtOdosielatelMeno.StyleController = Me.BLayoutControl1
        '
        'txtPort
        '
        Me.txtPort.EnterIndex = 0
        Me.txtPort.EnterMoveNextControl = True
        Me.txtPort.EnterStop = False
        Me.txtPort.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtPort, "txtPort")
        Me.txtPort.Name = "txtPort"
        Me.txtPort.NoUpAndDown = True
        Me.txtPort.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtPort.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtPort.ReadOnlyKeepNormalColors = True
        Me.txtPort.StyleController = Me.BLayoutControl1
        '
        'txtUzivatel
        '
        Me.txtUzivatel.EnterIndex = 0
        Me.txtUzivatel.EnterMoveNextControl = True
        Me.txtUzivatel.EnterStop = False
        Me.txtUzivatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtUzivatel, "txtUzivatel")
        Me.txtUzivatel.Name = "txtUzivatel"
        Me.txtUzivatel.NoUpAndDown = True
        Me.txtUzivatel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtUzivatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtUzivatel.ReadOnlyKeepNormalColors = True
        Me.txtUzivatel.StyleController = Me.BLayoutControl1
        '
        'txtServer
        '
        Me.txtServer.EnterIndex = 0
        Me.txtServer.EnterMoveNextControl = True
        Me.txtServer.EnterStop = False
        Me.txtServer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtServer, "txtServer")
        Me.txtServer.Name = "txtServer"
        Me.txtServer.NoUpAndDown = True
        Me.txtServer.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtServer.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtServer.ReadOnlyKeepNormalColors = True
        Me.txtServer.StyleController = Me.BLayoutControl1
        '
        'txtHeslo
        '
        Me.txtHeslo.EnterIndex = 0
        Me.txtHeslo.EnterMoveNextControl = True
        Me.txtHeslo.EnterStop = False
        Me.txtHeslo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtHeslo, "txtHeslo")
        Me.txtHeslo.Name = "txtHeslo"
        Me.txtHeslo.NoUpAndDown = True
        Me.txtHeslo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtHeslo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtHeslo.Properties.UseSystemPasswordChar = True
        Me.txtHeslo.ReadOnlyKeepNormalColors = True
        Me.txtHeslo.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.EmptySpaceItem2, Me.SimpleLabelItem2, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem11, Me.EmptySpaceItem3, Me.SimpleLabelItem3, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.BLayoutControlItem1, Me.LayoutControlItem10, Me.EmptySpaceItem1, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.BLayoutControlItem2, Me.BLayoutControlItemOdosielatNaSkrytuAdresu, Me.BLayoutControlItemSkrytaAdresa, Me.BLayoutControlItem3, Me.EmptySpaceItem8, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.BLayoutControlItemGoogle})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(558, 469)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ragSposobOdosielania
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 68)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(111, 68)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(269, 68)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 302)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(538, 137)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(538, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(115, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtServer
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtPort
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(279, 17)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(168, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtHeslo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(279, 41)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(259, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtUzivatel
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkZapnutSSL
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(129, 24)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkSynchronne
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(279, 65)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(259, 24)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(538, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 99)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(538, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(156, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtOdosielatelAdresa
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(279, 116)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(259, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtOdosielatelMeno
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(269, 17)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(269, 116)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(447, 17)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(91, 24)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 292)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(538, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.chkNoAlternateView
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(129, 65)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(140, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.cmdMailTest
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 266)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(268, 26)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(268, 266)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 439)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(538, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 256)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(538, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonMailyLog
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(278, 266)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(260, 26)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemOdosielatNaSkrytuAdresu
        '
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.Control = Me.BCheckEditOdosielatNaSkrytuAdresu
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.Location = New System.Drawing.Point(0, 208)
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.Name = "BLayoutControlItemOdosielatNaSkrytuAdresu"
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.Size = New System.Drawing.Size(269, 24)
        resources.ApplyResources(Me.BLayoutControlItemOdosielatNaSkrytuAdresu, "BLayoutControlItemOdosielatNaSkrytuAdresu")
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.TextVisible = False
        '
        'BLayoutControlItemSkrytaAdresa
        '
        Me.BLayoutControlItemSkrytaAdresa.Control = Me.BTextEditSkrytaAdresa
        Me.BLayoutControlItemSkrytaAdresa.Location = New System.Drawing.Point(279, 208)
        Me.BLayoutControlItemSkrytaAdresa.Name = "BLayoutControlItemSkrytaAdresa"
        Me.BLayoutControlItemSkrytaAdresa.Size = New System.Drawing.Size(259, 24)
        resources.ApplyResources(Me.BLayoutControlItemSkrytaAdresa, "BLayoutControlItemSkrytaAdresa")
        Me.BLayoutControlItemSkrytaAdresa.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditPosliErrorPodlaNastaveni
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 232)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(538, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(279, 140)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(259, 42)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(269, 140)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 68)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(269, 208)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemGoogle
        '
        Me.BLayoutControlItemGoogle.Control = Me.BSimpleButtonGoogle
        Me.BLayoutControlItemGoogle.Location = New System.Drawing.Point(279, 182)
        Me.BLayoutControlItemGoogle.Name = "BLayoutControlItemGoogle"
        Me.BLayoutControlItemGoogle.Size = New System.Drawing.Size(259, 26)
        Me.BLayoutControlItemGoogle.TextVisible = False
        '
        'parMailyUzivatelSystem
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parMailyUzivatelSystem"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditPosliErrorPodlaNastaveni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkrytaAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOdosielatNaSkrytuAdresu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoAlternateView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSynchronne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ragSposobOdosielania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZapnutSSL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdosielatelAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdosielatelMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUzivatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeslo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdosielatNaSkrytuAdresu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkrytaAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGoogle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents txtPort As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtUzivatel As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtServer As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtHeslo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents chkZapnutSSL As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents txtOdosielatelAdresa As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtOdosielatelMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents ragSposobOdosielania As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents cmdMailTest As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents chkSynchronne As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents chkNoAlternateView As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonMailyLog As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSkrytaAdresa As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditOdosielatNaSkrytuAdresu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemOdosielatNaSkrytuAdresu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemSkrytaAdresa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPosliErrorPodlaNastaveni As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonGoogle As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemGoogle As ObneDor.Fw.Win.bLayoutControlItem
End Class

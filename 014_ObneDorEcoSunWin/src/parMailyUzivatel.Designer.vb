<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parMailyUzivatel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parMailyUzivatel))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BButtonEditPodpisOutlooku = New ObneDor.Fw.Win.bButtonEdit()
        Me.UPanelRichEditPodpis = New ObneDor.Fw.Win.uPanelRichEdit()
        Me.BCheckEditPodpisZobratZOutlooku = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSablonyNahraditPodpis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonGoogle = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditPosliErrorPodlaNastaveni = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditSkrytaAdresa = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditOdosielatNaSkrytuAdresu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonMailyLog = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkNoAlternateView = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPuzivatSpolocne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditEmailOutook = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkSynchronne = New ObneDor.Fw.Win.bCheckEdit()
        Me.cmdMailTest = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkZobrazitPredOdoslanim = New ObneDor.Fw.Win.bCheckEdit()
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
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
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
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemGlobal = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSkrytaAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemGoogle = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemPodpis = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layNahraditPodpis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPodpisZOutlooku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPodpis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPodpisOutlooku = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BButtonEditPodpisOutlooku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodpisZobratZOutlooku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSablonyNahraditPodpis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPosliErrorPodlaNastaveni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkrytaAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOdosielatNaSkrytuAdresu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoAlternateView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPuzivatSpolocne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditEmailOutook.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSynchronne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZobrazitPredOdoslanim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdosielatNaSkrytuAdresu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkrytaAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGoogle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPodpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNahraditPodpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPodpisZOutlooku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPodpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPodpisOutlooku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditPodpisOutlooku)
        Me.BLayoutControl1.Controls.Add(Me.UPanelRichEditPodpis)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPodpisZobratZOutlooku)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSablonyNahraditPodpis)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGoogle)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPosliErrorPodlaNastaveni)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkrytaAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOdosielatNaSkrytuAdresu)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonMailyLog)
        Me.BLayoutControl1.Controls.Add(Me.chkNoAlternateView)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPuzivatSpolocne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditEmailOutook)
        Me.BLayoutControl1.Controls.Add(Me.chkSynchronne)
        Me.BLayoutControl1.Controls.Add(Me.cmdMailTest)
        Me.BLayoutControl1.Controls.Add(Me.chkZobrazitPredOdoslanim)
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
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(959, 181, 490, 439)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BButtonEditPodpisOutlooku
        '
        Me.BButtonEditPodpisOutlooku.EnterIndex = 0
        Me.BButtonEditPodpisOutlooku.EnterStop = False
        Me.BButtonEditPodpisOutlooku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditPodpisOutlooku, "BButtonEditPodpisOutlooku")
        Me.BButtonEditPodpisOutlooku.Name = "BButtonEditPodpisOutlooku"
        Me.BButtonEditPodpisOutlooku.NoUpAndDown = True
        Me.BButtonEditPodpisOutlooku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditPodpisOutlooku.StyleController = Me.BLayoutControl1
        '
        'UPanelRichEditPodpis
        '
        resources.ApplyResources(Me.UPanelRichEditPodpis, "UPanelRichEditPodpis")
        Me.UPanelRichEditPodpis.Name = "UPanelRichEditPodpis"
        Me.UPanelRichEditPodpis.ParentPanel = Nothing
        '
        'BCheckEditPodpisZobratZOutlooku
        '
        Me.BCheckEditPodpisZobratZOutlooku.EnterIndex = 0
        Me.BCheckEditPodpisZobratZOutlooku.EnterStop = False
        Me.BCheckEditPodpisZobratZOutlooku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPodpisZobratZOutlooku, "BCheckEditPodpisZobratZOutlooku")
        Me.BCheckEditPodpisZobratZOutlooku.Name = "BCheckEditPodpisZobratZOutlooku"
        Me.BCheckEditPodpisZobratZOutlooku.Properties.Caption = resources.GetString("BCheckEditPodpisZobratZOutlooku.Properties.Caption")
        Me.BCheckEditPodpisZobratZOutlooku.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSablonyNahraditPodpis
        '
        Me.BCheckEditSablonyNahraditPodpis.EnterIndex = 0
        Me.BCheckEditSablonyNahraditPodpis.EnterStop = False
        Me.BCheckEditSablonyNahraditPodpis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSablonyNahraditPodpis, "BCheckEditSablonyNahraditPodpis")
        Me.BCheckEditSablonyNahraditPodpis.Name = "BCheckEditSablonyNahraditPodpis"
        Me.BCheckEditSablonyNahraditPodpis.Properties.Caption = resources.GetString("BCheckEditSablonyNahraditPodpis.Properties.Caption")
        Me.BCheckEditSablonyNahraditPodpis.StyleController = Me.BLayoutControl1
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
        'BCheckEditPuzivatSpolocne
        '
        Me.BCheckEditPuzivatSpolocne.EnterIndex = 0
        Me.BCheckEditPuzivatSpolocne.EnterMoveNextControl = True
        Me.BCheckEditPuzivatSpolocne.EnterStop = False
        Me.BCheckEditPuzivatSpolocne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPuzivatSpolocne, "BCheckEditPuzivatSpolocne")
        Me.BCheckEditPuzivatSpolocne.Name = "BCheckEditPuzivatSpolocne"
        Me.BCheckEditPuzivatSpolocne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPuzivatSpolocne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPuzivatSpolocne.Properties.Caption = resources.GetString("BCheckEditPuzivatSpolocne.Properties.Caption")
        Me.BCheckEditPuzivatSpolocne.StyleController = Me.BLayoutControl1
        '
        'BCheckEditEmailOutook
        '
        Me.BCheckEditEmailOutook.EnterIndex = 0
        Me.BCheckEditEmailOutook.EnterMoveNextControl = True
        Me.BCheckEditEmailOutook.EnterStop = False
        Me.BCheckEditEmailOutook.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditEmailOutook, "BCheckEditEmailOutook")
        Me.BCheckEditEmailOutook.Name = "BCheckEditEmailOutook"
        Me.BCheckEditEmailOutook.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditEmailOutook.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditEmailOutook.Properties.Caption = resources.GetString("BCheckEditEmailOutook.Properties.Caption")
        Me.BCheckEditEmailOutook.StyleController = Me.BLayoutControl1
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
        'chkZobrazitPredOdoslanim
        '
        Me.chkZobrazitPredOdoslanim.EnterIndex = 0
        Me.chkZobrazitPredOdoslanim.EnterMoveNextControl = True
        Me.chkZobrazitPredOdoslanim.EnterStop = False
        Me.chkZobrazitPredOdoslanim.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkZobrazitPredOdoslanim, "chkZobrazitPredOdoslanim")
        Me.chkZobrazitPredOdoslanim.Name = "chkZobrazitPredOdoslanim"
        Me.chkZobrazitPredOdoslanim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkZobrazitPredOdoslanim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkZobrazitPredOdoslanim.Properties.Caption = resources.GetString("chkZobrazitPredOdoslanim.Properties.Caption")
        Me.chkZobrazitPredOdoslanim.StyleController = Me.BLayoutControl1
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
        Me.ragSposobOdosielania.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items"), resources.GetString("ragSposobOdosielania.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items2"), resources.GetString("ragSposobOdosielania.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items4"), resources.GetString("ragSposobOdosielania.Properties.Items5")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items6"), resources.GetString("ragSposobOdosielania.Properties.Items7")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items8"), resources.GetString("ragSposobOdosielania.Properties.Items9")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items10"), resources.GetString("ragSposobOdosielania.Properties.Items11")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items12"), resources.GetString("ragSposobOdosielania.Properties.Items13"))})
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem2, Me.SimpleLabelItem2, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem11, Me.EmptySpaceItem3, Me.SimpleLabelItem3, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.EmptySpaceItem4, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.BLayoutControlItem1, Me.LayoutControlItem12, Me.LayoutControlItem10, Me.EmptySpaceItem1, Me.SimpleLabelItemGlobal, Me.EmptySpaceItem9, Me.LayoutControlItem13, Me.EmptySpaceItem10, Me.BLayoutControlItem2, Me.BLayoutControlItemOdosielatNaSkrytuAdresu, Me.BLayoutControlItemSkrytaAdresa, Me.BLayoutControlItem3, Me.EmptySpaceItem8, Me.BLayoutControlItemGoogle, Me.EmptySpaceItem12, Me.EmptySpaceItem11, Me.SimpleLabelItemPodpis, Me.layNahraditPodpis, Me.layPodpisZOutlooku, Me.layPodpis, Me.layPodpisOutlooku})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(553, 732)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ragSposobOdosielania
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 116)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(111, 116)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(262, 116)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkZobrazitPredOdoslanim
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(533, 24)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 651)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(533, 10)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(533, 17)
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
        Me.LayoutControlItem2.Size = New System.Drawing.Size(259, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtPort
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(269, 17)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtHeslo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(269, 41)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(264, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtUzivatel
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(259, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkZapnutSSL
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(125, 24)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkSynchronne
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(269, 65)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(264, 24)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(533, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 99)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(533, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(156, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtOdosielatelAdresa
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(272, 116)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtOdosielatelMeno
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(262, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(259, 17)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(439, 17)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(94, 24)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 372)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(533, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.chkNoAlternateView
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(125, 65)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(134, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCheckEditEmailOutook
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(533, 24)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.cmdMailTest
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 346)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(256, 26)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(256, 346)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemGlobal
        '
        Me.SimpleLabelItemGlobal.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemGlobal.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemGlobal.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemGlobal.Location = New System.Drawing.Point(0, 671)
        Me.SimpleLabelItemGlobal.Name = "SimpleLabelItemGlobal"
        Me.SimpleLabelItemGlobal.Size = New System.Drawing.Size(533, 17)
        resources.ApplyResources(Me.SimpleLabelItemGlobal, "SimpleLabelItemGlobal")
        Me.SimpleLabelItemGlobal.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemGlobal.TextSize = New System.Drawing.Size(115, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 661)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(533, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCheckEditPuzivatSpolocne
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 688)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(533, 24)
        Me.LayoutControlItem13.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 336)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(533, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonMailyLog
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(266, 346)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(267, 26)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemOdosielatNaSkrytuAdresu
        '
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.Control = Me.BCheckEditOdosielatNaSkrytuAdresu
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.Location = New System.Drawing.Point(0, 288)
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.Name = "BLayoutControlItemOdosielatNaSkrytuAdresu"
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.Size = New System.Drawing.Size(255, 24)
        resources.ApplyResources(Me.BLayoutControlItemOdosielatNaSkrytuAdresu, "BLayoutControlItemOdosielatNaSkrytuAdresu")
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.TextVisible = False
        '
        'BLayoutControlItemSkrytaAdresa
        '
        Me.BLayoutControlItemSkrytaAdresa.Control = Me.BTextEditSkrytaAdresa
        Me.BLayoutControlItemSkrytaAdresa.Location = New System.Drawing.Point(265, 288)
        Me.BLayoutControlItemSkrytaAdresa.Name = "BLayoutControlItemSkrytaAdresa"
        Me.BLayoutControlItemSkrytaAdresa.Size = New System.Drawing.Size(268, 24)
        resources.ApplyResources(Me.BLayoutControlItemSkrytaAdresa, "BLayoutControlItemSkrytaAdresa")
        Me.BLayoutControlItemSkrytaAdresa.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditPosliErrorPodlaNastaveni
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 312)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(533, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(272, 140)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(261, 74)
        '
        'BLayoutControlItemGoogle
        '
        Me.BLayoutControlItemGoogle.Control = Me.BSimpleButtonGoogle
        Me.BLayoutControlItemGoogle.Location = New System.Drawing.Point(272, 214)
        Me.BLayoutControlItemGoogle.Name = "BLayoutControlItemGoogle"
        Me.BLayoutControlItemGoogle.Size = New System.Drawing.Size(261, 26)
        Me.BLayoutControlItemGoogle.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(255, 288)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(262, 116)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 124)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemPodpis
        '
        Me.SimpleLabelItemPodpis.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPodpis.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPodpis.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPodpis.Location = New System.Drawing.Point(0, 382)
        Me.SimpleLabelItemPodpis.Name = "SimpleLabelItemPodpis"
        Me.SimpleLabelItemPodpis.Size = New System.Drawing.Size(533, 17)
        resources.ApplyResources(Me.SimpleLabelItemPodpis, "SimpleLabelItemPodpis")
        Me.SimpleLabelItemPodpis.TextSize = New System.Drawing.Size(52, 13)
        '
        'layNahraditPodpis
        '
        Me.layNahraditPodpis.Control = Me.BCheckEditSablonyNahraditPodpis
        Me.layNahraditPodpis.Location = New System.Drawing.Point(0, 399)
        Me.layNahraditPodpis.Name = "layNahraditPodpis"
        Me.layNahraditPodpis.Size = New System.Drawing.Size(533, 24)
        resources.ApplyResources(Me.layNahraditPodpis, "layNahraditPodpis")
        Me.layNahraditPodpis.TextVisible = False
        '
        'layPodpisZOutlooku
        '
        Me.layPodpisZOutlooku.Control = Me.BCheckEditPodpisZobratZOutlooku
        Me.layPodpisZOutlooku.Location = New System.Drawing.Point(0, 423)
        Me.layPodpisZOutlooku.Name = "layPodpisZOutlooku"
        Me.layPodpisZOutlooku.Size = New System.Drawing.Size(162, 24)
        resources.ApplyResources(Me.layPodpisZOutlooku, "layPodpisZOutlooku")
        Me.layPodpisZOutlooku.TextVisible = False
        '
        'layPodpis
        '
        Me.layPodpis.Control = Me.UPanelRichEditPodpis
        Me.layPodpis.Location = New System.Drawing.Point(0, 447)
        Me.layPodpis.Name = "layPodpis"
        Me.layPodpis.Size = New System.Drawing.Size(533, 204)
        resources.ApplyResources(Me.layPodpis, "layPodpis")
        Me.layPodpis.TextLocation = DevExpress.Utils.Locations.Top
        Me.layPodpis.TextVisible = False
        '
        'layPodpisOutlooku
        '
        Me.layPodpisOutlooku.Control = Me.BButtonEditPodpisOutlooku
        Me.layPodpisOutlooku.Location = New System.Drawing.Point(162, 423)
        Me.layPodpisOutlooku.Name = "layPodpisOutlooku"
        Me.layPodpisOutlooku.Size = New System.Drawing.Size(371, 24)
        resources.ApplyResources(Me.layPodpisOutlooku, "layPodpisOutlooku")
        Me.layPodpisOutlooku.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPodpisOutlooku.TextSize = New System.Drawing.Size(77, 13)
        Me.layPodpisOutlooku.TextToControlDistance = 5
        '
        'parMailyUzivatel
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parMailyUzivatel"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BButtonEditPodpisOutlooku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodpisZobratZOutlooku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSablonyNahraditPodpis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPosliErrorPodlaNastaveni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkrytaAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOdosielatNaSkrytuAdresu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoAlternateView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPuzivatSpolocne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditEmailOutook.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSynchronne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZobrazitPredOdoslanim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdosielatNaSkrytuAdresu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkrytaAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGoogle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPodpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNahraditPodpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPodpisZOutlooku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPodpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPodpisOutlooku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents txtPort As Fw.Win.bTextEdit
    Friend WithEvents txtUzivatel As Fw.Win.bTextEdit
    Friend WithEvents txtServer As Fw.Win.bTextEdit
    Friend WithEvents txtHeslo As Fw.Win.bTextEdit
    Friend WithEvents chkZapnutSSL As Fw.Win.bCheckEdit
    Friend WithEvents txtOdosielatelAdresa As Fw.Win.bTextEdit
    Friend WithEvents txtOdosielatelMeno As Fw.Win.bTextEdit
    Friend WithEvents ragSposobOdosielania As Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkZobrazitPredOdoslanim As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents cmdMailTest As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents chkSynchronne As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditEmailOutook As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditPuzivatSpolocne As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents chkNoAlternateView As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemGlobal As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonMailyLog As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSkrytaAdresa As Fw.Win.bTextEdit
    Friend WithEvents BCheckEditOdosielatNaSkrytuAdresu As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemOdosielatNaSkrytuAdresu As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemSkrytaAdresa As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPosliErrorPodlaNastaveni As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonGoogle As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemGoogle As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPodpisZobratZOutlooku As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditSablonyNahraditPodpis As Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItemPodpis As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents layNahraditPodpis As Fw.Win.bLayoutControlItem
    Friend WithEvents layPodpisZOutlooku As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelRichEditPodpis As Fw.Win.uPanelRichEdit
    Friend WithEvents layPodpis As Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditPodpisOutlooku As Fw.Win.bButtonEdit
    Friend WithEvents layPodpisOutlooku As Fw.Win.bLayoutControlItem
End Class

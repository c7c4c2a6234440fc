<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parGlobalneMailyWeb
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parGlobalneMailyWeb))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelRichEditPodpis = New ObneDor.Fw.Win.uPanelRichEdit()
        Me.BButtonEditPodpisOutlooku = New ObneDor.Fw.Win.bButtonEdit()
        Me.BCheckEditPodpisZobratZOutlooku = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSablonyNahraditPodpis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonGoogle = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonHistoriaEmailov = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditMailyHistoriaAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.BCheckEditUlozitEmailyDoHistorie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditSkrytaAdresa = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditOdosielatNaSkrytuAdresu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonMailyLog = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditMailyUkladat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BButtonEditMailyAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.chkNoAlternateView = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkSynchronne = New ObneDor.Fw.Win.bCheckEdit()
        Me.txtVerejnaIP = New ObneDor.Fw.Win.bTextEdit()
        Me.cmdMailTest = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkZapnutSSL = New ObneDor.Fw.Win.bCheckEdit()
        Me.txtOdosielatelAdresa = New ObneDor.Fw.Win.bTextEdit()
        Me.txtOdosielatelMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.txtPort = New ObneDor.Fw.Win.bTextEdit()
        Me.txtUzivatel = New ObneDor.Fw.Win.bTextEdit()
        Me.txtServer = New ObneDor.Fw.Win.bTextEdit()
        Me.txtHeslo = New ObneDor.Fw.Win.bTextEdit()
        Me.ragSposobOdosielania = New ObneDor.Fw.Win.bRadioGroup()
        Me.chkZobrazitPredOdoslanim = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditEmailOutook = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditWebAdresar = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVerejnaIP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemWeb = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layAdresarSablon = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemMailyAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemMailyUkladat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSkrytaAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUlozitEmailyDoHistorie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemMailyHistoriaAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHistoriaEmailov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemGoogle = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layNahraditPodpis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPodpisZOutlooku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPodpisOutlooku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPodpis = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BButtonEditPodpisOutlooku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodpisZobratZOutlooku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSablonyNahraditPodpis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditMailyHistoriaAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUlozitEmailyDoHistorie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkrytaAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOdosielatNaSkrytuAdresu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMailyUkladat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditMailyAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoAlternateView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSynchronne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVerejnaIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZapnutSSL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdosielatelAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdosielatelMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUzivatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeslo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ragSposobOdosielania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZobrazitPredOdoslanim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditEmailOutook.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditWebAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVerejnaIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAdresarSablon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMailyAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMailyUkladat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdosielatNaSkrytuAdresu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkrytaAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUlozitEmailyDoHistorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMailyHistoriaAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHistoriaEmailov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGoogle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNahraditPodpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPodpisZOutlooku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPodpisOutlooku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPodpis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelRichEditPodpis)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditPodpisOutlooku)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPodpisZobratZOutlooku)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSablonyNahraditPodpis)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGoogle)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonHistoriaEmailov)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditMailyHistoriaAdresar)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUlozitEmailyDoHistorie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkrytaAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOdosielatNaSkrytuAdresu)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonMailyLog)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMailyUkladat)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditMailyAdresar)
        Me.BLayoutControl1.Controls.Add(Me.chkNoAlternateView)
        Me.BLayoutControl1.Controls.Add(Me.chkSynchronne)
        Me.BLayoutControl1.Controls.Add(Me.txtVerejnaIP)
        Me.BLayoutControl1.Controls.Add(Me.cmdMailTest)
        Me.BLayoutControl1.Controls.Add(Me.chkZapnutSSL)
        Me.BLayoutControl1.Controls.Add(Me.txtOdosielatelAdresa)
        Me.BLayoutControl1.Controls.Add(Me.txtOdosielatelMeno)
        Me.BLayoutControl1.Controls.Add(Me.txtPort)
        Me.BLayoutControl1.Controls.Add(Me.txtUzivatel)
        Me.BLayoutControl1.Controls.Add(Me.txtServer)
        Me.BLayoutControl1.Controls.Add(Me.txtHeslo)
        Me.BLayoutControl1.Controls.Add(Me.ragSposobOdosielania)
        Me.BLayoutControl1.Controls.Add(Me.chkZobrazitPredOdoslanim)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditEmailOutook)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditWebAdresar)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(760, 150, 806, 401)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.[Always]
        '
        'UPanelRichEditPodpis
        '
        resources.ApplyResources(Me.UPanelRichEditPodpis, "UPanelRichEditPodpis")
        Me.UPanelRichEditPodpis.Name = "UPanelRichEditPodpis"
        Me.UPanelRichEditPodpis.ParentPanel = Nothing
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
        'BSimpleButtonHistoriaEmailov
        '
        Me.BSimpleButtonHistoriaEmailov.EnterIndex = 0
        Me.BSimpleButtonHistoriaEmailov.EnterMoveNextControl = False
        Me.BSimpleButtonHistoriaEmailov.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonHistoriaEmailov, "BSimpleButtonHistoriaEmailov")
        Me.BSimpleButtonHistoriaEmailov.Name = "BSimpleButtonHistoriaEmailov"
        Me.BSimpleButtonHistoriaEmailov.PaintDisabledAsEnabled = False
        Me.BSimpleButtonHistoriaEmailov.StyleController = Me.BLayoutControl1
        '
        'BButtonEditMailyHistoriaAdresar
        '
        Me.BButtonEditMailyHistoriaAdresar.EnterIndex = 0
        Me.BButtonEditMailyHistoriaAdresar.EnterStop = False
        Me.BButtonEditMailyHistoriaAdresar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditMailyHistoriaAdresar, "BButtonEditMailyHistoriaAdresar")
        Me.BButtonEditMailyHistoriaAdresar.Name = "BButtonEditMailyHistoriaAdresar"
        Me.BButtonEditMailyHistoriaAdresar.NoUpAndDown = True
        Me.BButtonEditMailyHistoriaAdresar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditMailyHistoriaAdresar.StyleController = Me.BLayoutControl1
        '
        'BCheckEditUlozitEmailyDoHistorie
        '
        Me.BCheckEditUlozitEmailyDoHistorie.EnterIndex = 0
        Me.BCheckEditUlozitEmailyDoHistorie.EnterStop = False
        Me.BCheckEditUlozitEmailyDoHistorie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUlozitEmailyDoHistorie, "BCheckEditUlozitEmailyDoHistorie")
        Me.BCheckEditUlozitEmailyDoHistorie.Name = "BCheckEditUlozitEmailyDoHistorie"
        Me.BCheckEditUlozitEmailyDoHistorie.Properties.Caption = resources.GetString("BCheckEditUlozitEmailyDoHistorie.Properties.Caption")
        Me.BCheckEditUlozitEmailyDoHistorie.StyleController = Me.BLayoutControl1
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
        'BCheckEditMailyUkladat
        '
        Me.BCheckEditMailyUkladat.EnterIndex = 0
        Me.BCheckEditMailyUkladat.EnterStop = False
        Me.BCheckEditMailyUkladat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditMailyUkladat, "BCheckEditMailyUkladat")
        Me.BCheckEditMailyUkladat.Name = "BCheckEditMailyUkladat"
        Me.BCheckEditMailyUkladat.Properties.Caption = resources.GetString("BCheckEditMailyUkladat.Properties.Caption")
        Me.BCheckEditMailyUkladat.StyleController = Me.BLayoutControl1
        '
        'BButtonEditMailyAdresar
        '
        Me.BButtonEditMailyAdresar.EnterIndex = 0
        Me.BButtonEditMailyAdresar.EnterStop = False
        Me.BButtonEditMailyAdresar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditMailyAdresar, "BButtonEditMailyAdresar")
        Me.BButtonEditMailyAdresar.Name = "BButtonEditMailyAdresar"
        Me.BButtonEditMailyAdresar.NoUpAndDown = True
        Me.BButtonEditMailyAdresar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditMailyAdresar.StyleController = Me.BLayoutControl1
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
        'txtVerejnaIP
        '
        Me.txtVerejnaIP.EnterIndex = 0
        Me.txtVerejnaIP.EnterMoveNextControl = True
        Me.txtVerejnaIP.EnterStop = False
        Me.txtVerejnaIP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtVerejnaIP, "txtVerejnaIP")
        Me.txtVerejnaIP.Name = "txtVerejnaIP"
        Me.txtVerejnaIP.NoUpAndDown = True
        Me.txtVerejnaIP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtVerejnaIP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtVerejnaIP.ReadOnlyKeepNormalColors = True
        Me.txtVerejnaIP.StyleController = Me.BLayoutControl1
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
        'BTextEditWebAdresar
        '
        Me.BTextEditWebAdresar.EnterIndex = 0
        Me.BTextEditWebAdresar.EnterMoveNextControl = True
        Me.BTextEditWebAdresar.EnterStop = False
        Me.BTextEditWebAdresar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditWebAdresar, "BTextEditWebAdresar")
        Me.BTextEditWebAdresar.Name = "BTextEditWebAdresar"
        Me.BTextEditWebAdresar.NoUpAndDown = True
        Me.BTextEditWebAdresar.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditWebAdresar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditWebAdresar.ReadOnlyKeepNormalColors = True
        Me.BTextEditWebAdresar.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.SimpleLabelItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.SimpleLabelItem2, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem5, Me.LayoutControlItem9, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItemVerejnaIP, Me.BLayoutControlItem1, Me.EmptySpaceItem7, Me.LayoutControlItem13, Me.SimpleLabelItemWeb, Me.EmptySpaceItem8, Me.layAdresarSablon, Me.EmptySpaceItem3, Me.BLayoutControlItemMailyAdresar, Me.BLayoutControlItemMailyUkladat, Me.BLayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem10, Me.BLayoutControlItemOdosielatNaSkrytuAdresu, Me.BLayoutControlItemSkrytaAdresa, Me.BLayoutControlItemUlozitEmailyDoHistorie, Me.BLayoutControlItemMailyHistoriaAdresar, Me.BLayoutControlItemHistoriaEmailov, Me.BEmptySpaceItem1, Me.EmptySpaceItem9, Me.EmptySpaceItem11, Me.EmptySpaceItem6, Me.BLayoutControlItemGoogle, Me.BEmptySpaceItem2, Me.SimpleLabelItem3, Me.layNahraditPodpis, Me.layPodpisZOutlooku, Me.layPodpisOutlooku, Me.layPodpis})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(543, 820)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.cmdMailTest
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 396)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(259, 26)
        Me.LayoutControlItem10.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(523, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(115, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtServer
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtPort
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(271, 17)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(172, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtHeslo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(271, 41)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(252, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtUzivatel
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(523, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 99)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(523, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(156, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtOdosielatelAdresa
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(270, 116)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(253, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtOdosielatelMeno
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(261, 17)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(443, 17)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(80, 24)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkZapnutSSL
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(126, 24)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkSynchronne
        Me.LayoutControlItem9.Location = New System.Drawing.Point(271, 65)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(252, 24)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.ragSposobOdosielania
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 116)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(131, 116)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(260, 116)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chkZobrazitPredOdoslanim
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(523, 24)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItemVerejnaIP
        '
        Me.LayoutControlItemVerejnaIP.Control = Me.txtVerejnaIP
        resources.ApplyResources(Me.LayoutControlItemVerejnaIP, "LayoutControlItemVerejnaIP")
        Me.LayoutControlItemVerejnaIP.Location = New System.Drawing.Point(0, 752)
        Me.LayoutControlItemVerejnaIP.Name = "LayoutControlItemVerejnaIP"
        Me.LayoutControlItemVerejnaIP.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItemVerejnaIP.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.chkNoAlternateView
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(126, 65)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(135, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(261, 752)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(262, 24)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCheckEditEmailOutook
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(523, 24)
        Me.LayoutControlItem13.TextVisible = False
        '
        'SimpleLabelItemWeb
        '
        Me.SimpleLabelItemWeb.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemWeb.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemWeb.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemWeb.Location = New System.Drawing.Point(0, 735)
        Me.SimpleLabelItemWeb.Name = "SimpleLabelItemWeb"
        Me.SimpleLabelItemWeb.Size = New System.Drawing.Size(523, 17)
        resources.ApplyResources(Me.SimpleLabelItemWeb, "SimpleLabelItemWeb")
        Me.SimpleLabelItemWeb.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemWeb.TextSize = New System.Drawing.Size(112, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 725)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(523, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layAdresarSablon
        '
        Me.layAdresarSablon.Control = Me.BTextEditWebAdresar
        resources.ApplyResources(Me.layAdresarSablon, "layAdresarSablon")
        Me.layAdresarSablon.Location = New System.Drawing.Point(0, 776)
        Me.layAdresarSablon.Name = "layAdresarSablon"
        Me.layAdresarSablon.Size = New System.Drawing.Size(523, 24)
        Me.layAdresarSablon.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 701)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(523, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemMailyAdresar
        '
        Me.BLayoutControlItemMailyAdresar.Control = Me.BButtonEditMailyAdresar
        Me.BLayoutControlItemMailyAdresar.Location = New System.Drawing.Point(269, 312)
        Me.BLayoutControlItemMailyAdresar.Name = "BLayoutControlItemMailyAdresar"
        Me.BLayoutControlItemMailyAdresar.Size = New System.Drawing.Size(254, 24)
        resources.ApplyResources(Me.BLayoutControlItemMailyAdresar, "BLayoutControlItemMailyAdresar")
        Me.BLayoutControlItemMailyAdresar.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemMailyUkladat
        '
        Me.BLayoutControlItemMailyUkladat.Control = Me.BCheckEditMailyUkladat
        Me.BLayoutControlItemMailyUkladat.Location = New System.Drawing.Point(0, 312)
        Me.BLayoutControlItemMailyUkladat.Name = "BLayoutControlItemMailyUkladat"
        Me.BLayoutControlItemMailyUkladat.Size = New System.Drawing.Size(259, 24)
        Me.BLayoutControlItemMailyUkladat.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonMailyLog
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(269, 396)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(254, 26)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(259, 396)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 386)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(523, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemOdosielatNaSkrytuAdresu
        '
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.Control = Me.BCheckEditOdosielatNaSkrytuAdresu
        resources.ApplyResources(Me.BLayoutControlItemOdosielatNaSkrytuAdresu, "BLayoutControlItemOdosielatNaSkrytuAdresu")
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.Location = New System.Drawing.Point(0, 288)
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.Name = "BLayoutControlItemOdosielatNaSkrytuAdresu"
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.Size = New System.Drawing.Size(259, 24)
        Me.BLayoutControlItemOdosielatNaSkrytuAdresu.TextVisible = False
        '
        'BLayoutControlItemSkrytaAdresa
        '
        Me.BLayoutControlItemSkrytaAdresa.Control = Me.BTextEditSkrytaAdresa
        Me.BLayoutControlItemSkrytaAdresa.Location = New System.Drawing.Point(269, 288)
        Me.BLayoutControlItemSkrytaAdresa.Name = "BLayoutControlItemSkrytaAdresa"
        Me.BLayoutControlItemSkrytaAdresa.Size = New System.Drawing.Size(254, 24)
        resources.ApplyResources(Me.BLayoutControlItemSkrytaAdresa, "BLayoutControlItemSkrytaAdresa")
        Me.BLayoutControlItemSkrytaAdresa.TextVisible = False
        '
        'BLayoutControlItemUlozitEmailyDoHistorie
        '
        Me.BLayoutControlItemUlozitEmailyDoHistorie.Control = Me.BCheckEditUlozitEmailyDoHistorie
        Me.BLayoutControlItemUlozitEmailyDoHistorie.Location = New System.Drawing.Point(0, 336)
        Me.BLayoutControlItemUlozitEmailyDoHistorie.Name = "BLayoutControlItemUlozitEmailyDoHistorie"
        Me.BLayoutControlItemUlozitEmailyDoHistorie.Size = New System.Drawing.Size(259, 24)
        Me.BLayoutControlItemUlozitEmailyDoHistorie.TextVisible = False
        '
        'BLayoutControlItemMailyHistoriaAdresar
        '
        Me.BLayoutControlItemMailyHistoriaAdresar.Control = Me.BButtonEditMailyHistoriaAdresar
        Me.BLayoutControlItemMailyHistoriaAdresar.Location = New System.Drawing.Point(269, 336)
        Me.BLayoutControlItemMailyHistoriaAdresar.Name = "BLayoutControlItemMailyHistoriaAdresar"
        Me.BLayoutControlItemMailyHistoriaAdresar.Size = New System.Drawing.Size(254, 24)
        resources.ApplyResources(Me.BLayoutControlItemMailyHistoriaAdresar, "BLayoutControlItemMailyHistoriaAdresar")
        Me.BLayoutControlItemMailyHistoriaAdresar.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemHistoriaEmailov
        '
        Me.BLayoutControlItemHistoriaEmailov.Control = Me.BSimpleButtonHistoriaEmailov
        Me.BLayoutControlItemHistoriaEmailov.Location = New System.Drawing.Point(0, 360)
        Me.BLayoutControlItemHistoriaEmailov.Name = "BLayoutControlItemHistoriaEmailov"
        Me.BLayoutControlItemHistoriaEmailov.Size = New System.Drawing.Size(259, 26)
        Me.BLayoutControlItemHistoriaEmailov.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(259, 288)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 98)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(269, 360)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(254, 26)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(270, 140)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(253, 74)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(260, 116)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 124)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemGoogle
        '
        Me.BLayoutControlItemGoogle.Control = Me.BSimpleButtonGoogle
        Me.BLayoutControlItemGoogle.Location = New System.Drawing.Point(270, 214)
        Me.BLayoutControlItemGoogle.Name = "BLayoutControlItemGoogle"
        Me.BLayoutControlItemGoogle.Size = New System.Drawing.Size(253, 26)
        Me.BLayoutControlItemGoogle.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 422)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(523, 10)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 432)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(523, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(72, 13)
        '
        'layNahraditPodpis
        '
        Me.layNahraditPodpis.Control = Me.BCheckEditSablonyNahraditPodpis
        Me.layNahraditPodpis.Location = New System.Drawing.Point(0, 449)
        Me.layNahraditPodpis.Name = "layNahraditPodpis"
        Me.layNahraditPodpis.Size = New System.Drawing.Size(523, 24)
        Me.layNahraditPodpis.TextVisible = False
        '
        'layPodpisZOutlooku
        '
        Me.layPodpisZOutlooku.Control = Me.BCheckEditPodpisZobratZOutlooku
        Me.layPodpisZOutlooku.Location = New System.Drawing.Point(0, 473)
        Me.layPodpisZOutlooku.Name = "layPodpisZOutlooku"
        Me.layPodpisZOutlooku.Size = New System.Drawing.Size(162, 24)
        Me.layPodpisZOutlooku.TextVisible = False
        '
        'layPodpisOutlooku
        '
        Me.layPodpisOutlooku.Control = Me.BButtonEditPodpisOutlooku
        Me.layPodpisOutlooku.Location = New System.Drawing.Point(162, 473)
        Me.layPodpisOutlooku.Name = "layPodpisOutlooku"
        Me.layPodpisOutlooku.Size = New System.Drawing.Size(361, 24)
        resources.ApplyResources(Me.layPodpisOutlooku, "layPodpisOutlooku")
        Me.layPodpisOutlooku.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layPodpisOutlooku.TextSize = New System.Drawing.Size(77, 13)
        Me.layPodpisOutlooku.TextToControlDistance = 5
        '
        'layPodpis
        '
        Me.layPodpis.Control = Me.UPanelRichEditPodpis
        Me.layPodpis.Location = New System.Drawing.Point(0, 497)
        Me.layPodpis.Name = "layPodpis"
        Me.layPodpis.Size = New System.Drawing.Size(523, 204)
        resources.ApplyResources(Me.layPodpis, "layPodpis")
        Me.layPodpis.TextVisible = False
        '
        'parGlobalneMailyWeb
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parGlobalneMailyWeb"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BButtonEditPodpisOutlooku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodpisZobratZOutlooku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSablonyNahraditPodpis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditMailyHistoriaAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUlozitEmailyDoHistorie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkrytaAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOdosielatNaSkrytuAdresu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMailyUkladat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditMailyAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoAlternateView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSynchronne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVerejnaIP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZapnutSSL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdosielatelAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdosielatelMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUzivatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeslo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ragSposobOdosielania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZobrazitPredOdoslanim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditEmailOutook.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditWebAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVerejnaIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAdresarSablon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMailyAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMailyUkladat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdosielatNaSkrytuAdresu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkrytaAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUlozitEmailyDoHistorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMailyHistoriaAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHistoriaEmailov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGoogle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNahraditPodpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPodpisZOutlooku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPodpisOutlooku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPodpis, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents cmdMailTest As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents txtVerejnaIP As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemVerejnaIP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents chkSynchronne As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ragSposobOdosielania As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkZobrazitPredOdoslanim As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditEmailOutook As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditWebAdresar As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layAdresarSablon As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkNoAlternateView As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemWeb As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditMailyUkladat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BButtonEditMailyAdresar As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemMailyAdresar As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemMailyUkladat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonMailyLog As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditSkrytaAdresa As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditOdosielatNaSkrytuAdresu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemOdosielatNaSkrytuAdresu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemSkrytaAdresa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditMailyHistoriaAdresar As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BCheckEditUlozitEmailyDoHistorie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemUlozitEmailyDoHistorie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemMailyHistoriaAdresar As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonHistoriaEmailov As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemHistoriaEmailov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonGoogle As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemGoogle As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditPodpisOutlooku As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BCheckEditPodpisZobratZOutlooku As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditSablonyNahraditPodpis As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents layNahraditPodpis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layPodpisZOutlooku As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layPodpisOutlooku As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelRichEditPodpis As ObneDor.Fw.Win.uPanelRichEdit
    Friend WithEvents layPodpis As ObneDor.Fw.Win.bLayoutControlItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parLicCRM
    Inherits _parEcoSun

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parLicCRM))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonPro = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkLicCrmModReklamacie = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModSchvalovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModZakazky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditLimit = New ObneDor.Fw.Win.bTextEdit()
        Me.BLinkLabel1 = New ObneDor.Fw.Win.bLinkLabel()
        Me.c = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditDruh = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditLicencia = New ObneDor.Fw.Win.bTextEdit()
        Me.chkLicCrmModNapOasis = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModOsoby = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModOrganizacie = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModListovaPosta = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModMailing = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModDokumenty = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModSpravy = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModKalendar = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModZariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModCentrum = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicModCrmUlohy = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModProjekty = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModServisnePripady = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModObchodnePripady = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModPrevadzky = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkLicCrmModKontaktneCisla = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemServPrip = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZariad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOsoby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevadz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObchPrip = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.chkCrmModulyMailing = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSchvalovanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemReklamacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.chkLicCrmModReklamacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModSchvalovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModZakazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLicencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModNapOasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModOsoby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModListovaPosta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModMailing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModDokumenty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModKalendar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModCentrum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicModCrmUlohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModProjekty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModServisnePripady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModObchodnePripady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModPrevadzky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLicCrmModKontaktneCisla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemServPrip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZariad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOsoby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObchPrip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrmModulyMailing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSchvalovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemReklamacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPro)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModReklamacie)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModSchvalovanie)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModZakazky)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLimit)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabel1)
        Me.BLayoutControl1.Controls.Add(Me.c)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDruh)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLicencia)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModNapOasis)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModOsoby)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModOrganizacie)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModListovaPosta)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModMailing)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModDokumenty)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModSpravy)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModKalendar)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModCentrum)
        Me.BLayoutControl1.Controls.Add(Me.chkLicModCrmUlohy)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModProjekty)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModServisnePripady)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModObchodnePripady)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModPrevadzky)
        Me.BLayoutControl1.Controls.Add(Me.chkLicCrmModKontaktneCisla)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButtonPro
        '
        resources.ApplyResources(Me.BSimpleButtonPro, "BSimpleButtonPro")
        Me.BSimpleButtonPro.Name = "BSimpleButtonPro"
        Me.BSimpleButtonPro.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModReklamacie
        '
        Me.chkLicCrmModReklamacie.EnterMoveNextControl = True
        Me.chkLicCrmModReklamacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModReklamacie, "chkLicCrmModReklamacie")
        Me.chkLicCrmModReklamacie.Name = "chkLicCrmModReklamacie"
        Me.chkLicCrmModReklamacie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModReklamacie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModReklamacie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModReklamacie.Properties.Caption = resources.GetString("chkLicCrmModReklamacie.Properties.Caption")
        Me.chkLicCrmModReklamacie.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModSchvalovanie
        '
        Me.chkLicCrmModSchvalovanie.EnterMoveNextControl = True
        Me.chkLicCrmModSchvalovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModSchvalovanie, "chkLicCrmModSchvalovanie")
        Me.chkLicCrmModSchvalovanie.Name = "chkLicCrmModSchvalovanie"
        Me.chkLicCrmModSchvalovanie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModSchvalovanie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModSchvalovanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModSchvalovanie.Properties.Caption = resources.GetString("chkLicCrmModSchvalovanie.Properties.Caption")
        Me.chkLicCrmModSchvalovanie.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModZakazky
        '
        Me.chkLicCrmModZakazky.EnterMoveNextControl = True
        Me.chkLicCrmModZakazky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModZakazky, "chkLicCrmModZakazky")
        Me.chkLicCrmModZakazky.Name = "chkLicCrmModZakazky"
        Me.chkLicCrmModZakazky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModZakazky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModZakazky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModZakazky.Properties.Caption = resources.GetString("chkLicCrmModZakazky.Properties.Caption")
        Me.chkLicCrmModZakazky.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BTextEditLimit
        '
        Me.BTextEditLimit.EnterMoveNextControl = True
        Me.BTextEditLimit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLimit, "BTextEditLimit")
        Me.BTextEditLimit.Name = "BTextEditLimit"
        Me.BTextEditLimit.NoUpAndDown = True
        Me.BTextEditLimit.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditLimit.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditLimit.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditLimit.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditLimit.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditLimit.Properties.ReadOnly = True
        Me.BTextEditLimit.StyleController = Me.BLayoutControl1
        Me.BTextEditLimit.TabStop = False
        '
        'BLinkLabel1
        '
        Me.BLinkLabel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabel1, "BLinkLabel1")
        Me.BLinkLabel1.Name = "BLinkLabel1"
        Me.BLinkLabel1.TabStop = True
        '
        'c
        '
        resources.ApplyResources(Me.c, "c")
        Me.c.EnterMoveNextControl = True
        Me.c.Name = "c"
        Me.c.NoUpAndDown = True
        Me.c.Properties.Appearance.Options.UseFont = True
        Me.c.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("c.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.c.Properties.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.c.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.c.StyleController = Me.BLayoutControl1
        '
        'BTextEditDruh
        '
        Me.BTextEditDruh.EnterMoveNextControl = True
        Me.BTextEditDruh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDruh, "BTextEditDruh")
        Me.BTextEditDruh.Name = "BTextEditDruh"
        Me.BTextEditDruh.NoUpAndDown = True
        Me.BTextEditDruh.Properties.Appearance.Font = CType(resources.GetObject("BTextEditDruh.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditDruh.Properties.Appearance.Options.UseFont = True
        Me.BTextEditDruh.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDruh.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDruh.Properties.ReadOnly = True
        Me.BTextEditDruh.StyleController = Me.BLayoutControl1
        Me.BTextEditDruh.TabStop = False
        '
        'BTextEditLicencia
        '
        Me.BTextEditLicencia.EnterMoveNextControl = True
        Me.BTextEditLicencia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLicencia, "BTextEditLicencia")
        Me.BTextEditLicencia.Name = "BTextEditLicencia"
        Me.BTextEditLicencia.NoUpAndDown = True
        Me.BTextEditLicencia.Properties.Appearance.Font = CType(resources.GetObject("BTextEditLicencia.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BTextEditLicencia.Properties.Appearance.Options.UseFont = True
        Me.BTextEditLicencia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditLicencia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditLicencia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditLicencia.Properties.ReadOnly = True
        Me.BTextEditLicencia.StyleController = Me.BLayoutControl1
        Me.BTextEditLicencia.TabStop = False
        '
        'chkLicCrmModNapOasis
        '
        Me.chkLicCrmModNapOasis.EnterMoveNextControl = True
        Me.chkLicCrmModNapOasis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModNapOasis, "chkLicCrmModNapOasis")
        Me.chkLicCrmModNapOasis.Name = "chkLicCrmModNapOasis"
        Me.chkLicCrmModNapOasis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModNapOasis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModNapOasis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModNapOasis.Properties.Caption = resources.GetString("chkLicCrmModNapOasis.Properties.Caption")
        Me.chkLicCrmModNapOasis.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModOsoby
        '
        Me.chkLicCrmModOsoby.EnterMoveNextControl = True
        Me.chkLicCrmModOsoby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModOsoby, "chkLicCrmModOsoby")
        Me.chkLicCrmModOsoby.Name = "chkLicCrmModOsoby"
        Me.chkLicCrmModOsoby.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModOsoby.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModOsoby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModOsoby.Properties.Caption = resources.GetString("chkLicCrmModOsoby.Properties.Caption")
        Me.chkLicCrmModOsoby.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModOrganizacie
        '
        Me.chkLicCrmModOrganizacie.EnterMoveNextControl = True
        Me.chkLicCrmModOrganizacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModOrganizacie, "chkLicCrmModOrganizacie")
        Me.chkLicCrmModOrganizacie.Name = "chkLicCrmModOrganizacie"
        Me.chkLicCrmModOrganizacie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModOrganizacie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModOrganizacie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModOrganizacie.Properties.Caption = resources.GetString("chkLicCrmModOrganizacie.Properties.Caption")
        Me.chkLicCrmModOrganizacie.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModListovaPosta
        '
        Me.chkLicCrmModListovaPosta.EnterMoveNextControl = True
        Me.chkLicCrmModListovaPosta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModListovaPosta, "chkLicCrmModListovaPosta")
        Me.chkLicCrmModListovaPosta.Name = "chkLicCrmModListovaPosta"
        Me.chkLicCrmModListovaPosta.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModListovaPosta.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModListovaPosta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModListovaPosta.Properties.Caption = resources.GetString("chkLicCrmModListovaPosta.Properties.Caption")
        Me.chkLicCrmModListovaPosta.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModMailing
        '
        Me.chkLicCrmModMailing.EnterMoveNextControl = True
        Me.chkLicCrmModMailing.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModMailing, "chkLicCrmModMailing")
        Me.chkLicCrmModMailing.Name = "chkLicCrmModMailing"
        Me.chkLicCrmModMailing.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModMailing.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModMailing.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModMailing.Properties.Caption = resources.GetString("chkLicCrmModMailing.Properties.Caption")
        Me.chkLicCrmModMailing.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModDokumenty
        '
        Me.chkLicCrmModDokumenty.EnterMoveNextControl = True
        Me.chkLicCrmModDokumenty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModDokumenty, "chkLicCrmModDokumenty")
        Me.chkLicCrmModDokumenty.Name = "chkLicCrmModDokumenty"
        Me.chkLicCrmModDokumenty.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModDokumenty.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModDokumenty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModDokumenty.Properties.Caption = resources.GetString("chkLicCrmModDokumenty.Properties.Caption")
        Me.chkLicCrmModDokumenty.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModSpravy
        '
        Me.chkLicCrmModSpravy.EnterMoveNextControl = True
        Me.chkLicCrmModSpravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModSpravy, "chkLicCrmModSpravy")
        Me.chkLicCrmModSpravy.Name = "chkLicCrmModSpravy"
        Me.chkLicCrmModSpravy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModSpravy.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModSpravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModSpravy.Properties.Caption = resources.GetString("chkLicCrmModSpravy.Properties.Caption")
        Me.chkLicCrmModSpravy.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModKalendar
        '
        Me.chkLicCrmModKalendar.EnterMoveNextControl = True
        Me.chkLicCrmModKalendar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModKalendar, "chkLicCrmModKalendar")
        Me.chkLicCrmModKalendar.Name = "chkLicCrmModKalendar"
        Me.chkLicCrmModKalendar.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModKalendar.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModKalendar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModKalendar.Properties.Caption = resources.GetString("chkLicCrmModKalendar.Properties.Caption")
        Me.chkLicCrmModKalendar.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModZariadenia
        '
        Me.chkLicCrmModZariadenia.EnterMoveNextControl = True
        Me.chkLicCrmModZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModZariadenia, "chkLicCrmModZariadenia")
        Me.chkLicCrmModZariadenia.Name = "chkLicCrmModZariadenia"
        Me.chkLicCrmModZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModZariadenia.Properties.Caption = resources.GetString("chkLicCrmModZariadenia.Properties.Caption")
        Me.chkLicCrmModZariadenia.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModCentrum
        '
        Me.chkLicCrmModCentrum.EnterMoveNextControl = True
        Me.chkLicCrmModCentrum.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModCentrum, "chkLicCrmModCentrum")
        Me.chkLicCrmModCentrum.Name = "chkLicCrmModCentrum"
        Me.chkLicCrmModCentrum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModCentrum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModCentrum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModCentrum.Properties.Caption = resources.GetString("chkLicCrmModCentrum.Properties.Caption")
        Me.chkLicCrmModCentrum.StyleController = Me.BLayoutControl1
        '
        'chkLicModCrmUlohy
        '
        Me.chkLicModCrmUlohy.EnterMoveNextControl = True
        Me.chkLicModCrmUlohy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicModCrmUlohy, "chkLicModCrmUlohy")
        Me.chkLicModCrmUlohy.Name = "chkLicModCrmUlohy"
        Me.chkLicModCrmUlohy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicModCrmUlohy.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicModCrmUlohy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicModCrmUlohy.Properties.Caption = resources.GetString("chkLicModCrmUlohy.Properties.Caption")
        Me.chkLicModCrmUlohy.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModProjekty
        '
        Me.chkLicCrmModProjekty.EnterMoveNextControl = True
        Me.chkLicCrmModProjekty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModProjekty, "chkLicCrmModProjekty")
        Me.chkLicCrmModProjekty.Name = "chkLicCrmModProjekty"
        Me.chkLicCrmModProjekty.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModProjekty.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModProjekty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModProjekty.Properties.Caption = resources.GetString("chkLicCrmModProjekty.Properties.Caption")
        Me.chkLicCrmModProjekty.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModServisnePripady
        '
        Me.chkLicCrmModServisnePripady.EnterMoveNextControl = True
        Me.chkLicCrmModServisnePripady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModServisnePripady, "chkLicCrmModServisnePripady")
        Me.chkLicCrmModServisnePripady.Name = "chkLicCrmModServisnePripady"
        Me.chkLicCrmModServisnePripady.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModServisnePripady.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModServisnePripady.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModServisnePripady.Properties.Caption = resources.GetString("chkLicCrmModServisnePripady.Properties.Caption")
        Me.chkLicCrmModServisnePripady.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModObchodnePripady
        '
        Me.chkLicCrmModObchodnePripady.EnterMoveNextControl = True
        Me.chkLicCrmModObchodnePripady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModObchodnePripady, "chkLicCrmModObchodnePripady")
        Me.chkLicCrmModObchodnePripady.Name = "chkLicCrmModObchodnePripady"
        Me.chkLicCrmModObchodnePripady.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModObchodnePripady.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModObchodnePripady.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModObchodnePripady.Properties.Caption = resources.GetString("chkLicCrmModObchodnePripady.Properties.Caption")
        Me.chkLicCrmModObchodnePripady.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModPrevadzky
        '
        Me.chkLicCrmModPrevadzky.EnterMoveNextControl = True
        Me.chkLicCrmModPrevadzky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModPrevadzky, "chkLicCrmModPrevadzky")
        Me.chkLicCrmModPrevadzky.Name = "chkLicCrmModPrevadzky"
        Me.chkLicCrmModPrevadzky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModPrevadzky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModPrevadzky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModPrevadzky.Properties.Caption = resources.GetString("chkLicCrmModPrevadzky.Properties.Caption")
        Me.chkLicCrmModPrevadzky.StyleController = Me.BLayoutControl1
        '
        'chkLicCrmModKontaktneCisla
        '
        Me.chkLicCrmModKontaktneCisla.EnterMoveNextControl = True
        Me.chkLicCrmModKontaktneCisla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkLicCrmModKontaktneCisla, "chkLicCrmModKontaktneCisla")
        Me.chkLicCrmModKontaktneCisla.Name = "chkLicCrmModKontaktneCisla"
        Me.chkLicCrmModKontaktneCisla.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("chkLicCrmModKontaktneCisla.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.chkLicCrmModKontaktneCisla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkLicCrmModKontaktneCisla.Properties.Caption = resources.GetString("chkLicCrmModKontaktneCisla.Properties.Caption")
        Me.chkLicCrmModKontaktneCisla.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemServPrip, Me.LayoutControlItem5, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItemZariad, Me.LayoutControlItemOsoby, Me.LayoutControlItemPrevadz, Me.LayoutControlItemObchPrip, Me.LayoutControlItem3, Me.LayoutControlGroup2, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem9, Me.chkCrmModulyMailing, Me.LayoutControlItem13, Me.LayoutControlItem11, Me.EmptySpaceItem2, Me.LayoutControlItem16, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.LayoutControlItem12, Me.LayoutControlItem15, Me.LayoutControlItem17, Me.LayoutControlItemSchvalovanie, Me.LayoutControlItem6, Me.LayoutControlItemReklamacie, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(627, 393)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemServPrip
        '
        Me.LayoutControlItemServPrip.Control = Me.chkLicCrmModServisnePripady
        resources.ApplyResources(Me.LayoutControlItemServPrip, "LayoutControlItemServPrip")
        Me.LayoutControlItemServPrip.Location = New System.Drawing.Point(0, 194)
        Me.LayoutControlItemServPrip.Name = "LayoutControlItemServPrip"
        Me.LayoutControlItemServPrip.Size = New System.Drawing.Size(320, 29)
        Me.LayoutControlItemServPrip.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemServPrip.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkLicCrmModProjekty
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 223)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(320, 29)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkLicCrmModOrganizacie
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(107, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkLicCrmModKontaktneCisla
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(332, 77)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(295, 29)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemZariad
        '
        Me.LayoutControlItemZariad.Control = Me.chkLicCrmModZariadenia
        resources.ApplyResources(Me.LayoutControlItemZariad, "LayoutControlItemZariad")
        Me.LayoutControlItemZariad.Location = New System.Drawing.Point(332, 164)
        Me.LayoutControlItemZariad.Name = "LayoutControlItemZariad"
        Me.LayoutControlItemZariad.Size = New System.Drawing.Size(295, 29)
        Me.LayoutControlItemZariad.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZariad.TextVisible = False
        '
        'LayoutControlItemOsoby
        '
        Me.LayoutControlItemOsoby.Control = Me.chkLicCrmModOsoby
        resources.ApplyResources(Me.LayoutControlItemOsoby, "LayoutControlItemOsoby")
        Me.LayoutControlItemOsoby.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItemOsoby.Name = "LayoutControlItemOsoby"
        Me.LayoutControlItemOsoby.Size = New System.Drawing.Size(320, 29)
        Me.LayoutControlItemOsoby.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemOsoby.TextVisible = False
        '
        'LayoutControlItemPrevadz
        '
        Me.LayoutControlItemPrevadz.Control = Me.chkLicCrmModPrevadzky
        resources.ApplyResources(Me.LayoutControlItemPrevadz, "LayoutControlItemPrevadz")
        Me.LayoutControlItemPrevadz.Location = New System.Drawing.Point(0, 107)
        Me.LayoutControlItemPrevadz.Name = "LayoutControlItemPrevadz"
        Me.LayoutControlItemPrevadz.Size = New System.Drawing.Size(320, 29)
        Me.LayoutControlItemPrevadz.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPrevadz.TextVisible = False
        '
        'LayoutControlItemObchPrip
        '
        Me.LayoutControlItemObchPrip.Control = Me.chkLicCrmModObchodnePripady
        resources.ApplyResources(Me.LayoutControlItemObchPrip, "LayoutControlItemObchPrip")
        Me.LayoutControlItemObchPrip.Location = New System.Drawing.Point(0, 165)
        Me.LayoutControlItemObchPrip.Name = "LayoutControlItemObchPrip"
        Me.LayoutControlItemObchPrip.Size = New System.Drawing.Size(320, 29)
        Me.LayoutControlItemObchPrip.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemObchPrip.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkLicCrmModNapOasis
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(332, 280)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(295, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem14, Me.LayoutControlItem8, Me.LayoutControlItem18})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(627, 38)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditLicencia
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(244, 32)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(37, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.c
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(424, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(163, 32)
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(93, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditDruh
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(244, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(180, 32)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BSimpleButtonPro
        Me.LayoutControlItem18.Location = New System.Drawing.Point(587, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkLicCrmModCentrum
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 136)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(320, 29)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkLicCrmModSpravy
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(332, 106)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(295, 29)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkLicCrmModKalendar
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(332, 135)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(295, 29)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'chkCrmModulyMailing
        '
        Me.chkCrmModulyMailing.Control = Me.chkLicCrmModMailing
        resources.ApplyResources(Me.chkCrmModulyMailing, "chkCrmModulyMailing")
        Me.chkCrmModulyMailing.Location = New System.Drawing.Point(332, 193)
        Me.chkCrmModulyMailing.Name = "chkCrmModulyMailing"
        Me.chkCrmModulyMailing.Size = New System.Drawing.Size(295, 29)
        Me.chkCrmModulyMailing.TextSize = New System.Drawing.Size(0, 0)
        Me.chkCrmModulyMailing.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkLicCrmModListovaPosta
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(332, 222)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(295, 29)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkLicCrmModDokumenty
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(332, 251)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(295, 29)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(320, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(12, 262)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLinkLabel1
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 361)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(427, 32)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 38)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(627, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(320, 310)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(307, 29)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditLimit
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(107, 48)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(213, 30)
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(427, 361)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.chkLicCrmModZakazky
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 252)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(320, 29)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItemSchvalovanie
        '
        Me.LayoutControlItemSchvalovanie.Control = Me.chkLicCrmModSchvalovanie
        resources.ApplyResources(Me.LayoutControlItemSchvalovanie, "LayoutControlItemSchvalovanie")
        Me.LayoutControlItemSchvalovanie.Location = New System.Drawing.Point(0, 281)
        Me.LayoutControlItemSchvalovanie.Name = "LayoutControlItemSchvalovanie"
        Me.LayoutControlItemSchvalovanie.Size = New System.Drawing.Size(320, 29)
        Me.LayoutControlItemSchvalovanie.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemSchvalovanie.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chkLicModCrmUlohy
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(332, 48)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(295, 29)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItemReklamacie
        '
        Me.LayoutControlItemReklamacie.Control = Me.chkLicCrmModReklamacie
        resources.ApplyResources(Me.LayoutControlItemReklamacie, "LayoutControlItemReklamacie")
        Me.LayoutControlItemReklamacie.Location = New System.Drawing.Point(0, 310)
        Me.LayoutControlItemReklamacie.Name = "LayoutControlItemReklamacie"
        Me.LayoutControlItemReklamacie.Size = New System.Drawing.Size(320, 29)
        Me.LayoutControlItemReklamacie.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemReklamacie.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 339)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(627, 22)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'parLicCRM
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parLicCRM"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.chkLicCrmModReklamacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModSchvalovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModZakazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLicencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModNapOasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModOsoby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModListovaPosta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModMailing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModDokumenty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModKalendar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModCentrum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicModCrmUlohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModProjekty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModServisnePripady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModObchodnePripady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModPrevadzky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLicCrmModKontaktneCisla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemServPrip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZariad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOsoby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObchPrip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrmModulyMailing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSchvalovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemReklamacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents chkLicCrmModKontaktneCisla As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModPrevadzky As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemPrevadz As Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModKalendar As Fw.Win.bCheckEdit
    Friend WithEvents chkLicCrmModZariadenia As Fw.Win.bCheckEdit
    Friend WithEvents chkLicCrmModCentrum As Fw.Win.bCheckEdit
    Friend WithEvents chkLicModCrmUlohy As Fw.Win.bCheckEdit
    Friend WithEvents chkLicCrmModProjekty As Fw.Win.bCheckEdit
    Friend WithEvents chkLicCrmModServisnePripady As Fw.Win.bCheckEdit
    Friend WithEvents chkLicCrmModObchodnePripady As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemObchPrip As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemServPrip As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZariad As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModSpravy As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModDokumenty As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModMailing As Fw.Win.bCheckEdit
    Friend WithEvents chkCrmModulyMailing As Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModListovaPosta As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModOsoby As Fw.Win.bCheckEdit
    Friend WithEvents chkLicCrmModOrganizacie As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemOsoby As Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModNapOasis As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditLicencia As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDruh As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents c As Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLinkLabel1 As Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditLimit As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModSchvalovanie As Fw.Win.bCheckEdit
    Friend WithEvents chkLicCrmModZakazky As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSchvalovanie As Fw.Win.bLayoutControlItem
    Friend WithEvents chkLicCrmModReklamacie As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemReklamacie As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonPro As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem18 As Fw.Win.bLayoutControlItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VTZWizardForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VTZWizardForm))
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Pouzivatel = New ObneDor.Fw.Win.bRadioGroup()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WizardPage2 = New DevExpress.XtraWizard.WizardPage()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Balik1 = New ObneDor.Fw.Win.bRadioGroup()
        Me.WizardPage3 = New DevExpress.XtraWizard.WizardPage()
        Me.skolenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.reviznespravy = New ObneDor.Fw.Win.bCheckEdit()
        Me.nedostatky = New ObneDor.Fw.Win.bCheckEdit()
        Me.merania = New ObneDor.Fw.Win.bCheckEdit()
        Me.poruchy = New ObneDor.Fw.Win.bCheckEdit()
        Me.prehliadky = New ObneDor.Fw.Win.bCheckEdit()
        Me.vykazyprac = New ObneDor.Fw.Win.bCheckEdit()
        Me.nezaradenezariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.nastennehydranty = New ObneDor.Fw.Win.bCheckEdit()
        Me.poziarneuzavery = New ObneDor.Fw.Win.bCheckEdit()
        Me.zdvihaciezariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.tlakovezariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.plynovezariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.php = New ObneDor.Fw.Win.bCheckEdit()
        Me.elektrickezariadenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.draha = New ObneDor.Fw.Win.bCheckEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.WizardPage4 = New DevExpress.XtraWizard.WizardPage()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.nazov = New ObneDor.Fw.Win.bTextEdit()
        Me.ico = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.WizardPage1.SuspendLayout()
        CType(Me.Pouzivatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WizardPage2.SuspendLayout()
        CType(Me.Balik1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage3.SuspendLayout()
        CType(Me.skolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.reviznespravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nedostatky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.merania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.poruchy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vykazyprac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nezaradenezariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nastennehydranty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.poziarneuzavery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zdvihaciezariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlakovezariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.plynovezariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.php.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.elektrickezariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.draha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage4.SuspendLayout()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.nazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CompletionWizardPage1
        '
        resources.ApplyResources(Me.CompletionWizardPage1, "CompletionWizardPage1")
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.Label3)
        Me.WizardPage1.Controls.Add(Me.Label2)
        Me.WizardPage1.Controls.Add(Me.Label1)
        Me.WizardPage1.Controls.Add(Me.Pouzivatel)
        resources.ApplyResources(Me.WizardPage1, "WizardPage1")
        Me.WizardPage1.Name = "WizardPage1"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Pouzivatel
        '
        Me.Pouzivatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.Pouzivatel, "Pouzivatel")
        Me.Pouzivatel.Name = "Pouzivatel"
        Me.Pouzivatel.Properties.AccessibleDescription = resources.GetString("Pouzivatel.Properties.AccessibleDescription")
        Me.Pouzivatel.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Pouzivatel.Properties.Appearance.Options.UseBackColor = True
        Me.Pouzivatel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Pouzivatel.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("Pouzivatel.Properties.Items"), resources.GetString("Pouzivatel.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("Pouzivatel.Properties.Items2"), resources.GetString("Pouzivatel.Properties.Items3"))})
        '
        'WelcomeWizardPage1
        '
        resources.ApplyResources(Me.WelcomeWizardPage1, "WelcomeWizardPage1")
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        '
        'WizardControl1
        '
        resources.ApplyResources(Me.WizardControl1, "WizardControl1")
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage1)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage2)
        Me.WizardControl1.Controls.Add(Me.WizardPage3)
        Me.WizardControl1.Controls.Add(Me.WizardPage4)
        Me.WizardControl1.HeaderImageOptions.Image = CType(resources.GetObject("WizardControl1.HeaderImageOptions.Image"), System.Drawing.Image)
        Me.WizardControl1.ImageOptions.Image = CType(resources.GetObject("WizardControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.WizardPage1, Me.WizardPage2, Me.WizardPage3, Me.WizardPage4, Me.CompletionWizardPage1})
        Me.WizardControl1.UseCancelButton = False
        '
        'WizardPage2
        '
        Me.WizardPage2.Controls.Add(Me.BLabel2)
        Me.WizardPage2.Controls.Add(Me.BLabel1)
        Me.WizardPage2.Controls.Add(Me.Label4)
        Me.WizardPage2.Controls.Add(Me.Balik1)
        resources.ApplyResources(Me.WizardPage2, "WizardPage2")
        Me.WizardPage2.Name = "WizardPage2"
        '
        'BLabel2
        '
        resources.ApplyResources(Me.BLabel2, "BLabel2")
        Me.BLabel2.ForeColor = System.Drawing.Color.DimGray
        Me.BLabel2.Name = "BLabel2"
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.ForeColor = System.Drawing.Color.DimGray
        Me.BLabel1.Name = "BLabel1"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Balik1
        '
        Me.Balik1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.Balik1, "Balik1")
        Me.Balik1.Name = "Balik1"
        Me.Balik1.Properties.AccessibleDescription = resources.GetString("Balik1.Properties.AccessibleDescription")
        Me.Balik1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Balik1.Properties.Appearance.Options.UseBackColor = True
        Me.Balik1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Balik1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("Balik1.Properties.Items"), resources.GetString("Balik1.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("Balik1.Properties.Items2"), resources.GetString("Balik1.Properties.Items3"))})
        '
        'WizardPage3
        '
        Me.WizardPage3.AllowNext = False
        Me.WizardPage3.Controls.Add(Me.skolenia)
        Me.WizardPage3.Controls.Add(Me.reviznespravy)
        Me.WizardPage3.Controls.Add(Me.nedostatky)
        Me.WizardPage3.Controls.Add(Me.merania)
        Me.WizardPage3.Controls.Add(Me.poruchy)
        Me.WizardPage3.Controls.Add(Me.prehliadky)
        Me.WizardPage3.Controls.Add(Me.vykazyprac)
        Me.WizardPage3.Controls.Add(Me.nezaradenezariadenia)
        Me.WizardPage3.Controls.Add(Me.nastennehydranty)
        Me.WizardPage3.Controls.Add(Me.poziarneuzavery)
        Me.WizardPage3.Controls.Add(Me.zdvihaciezariadenia)
        Me.WizardPage3.Controls.Add(Me.tlakovezariadenia)
        Me.WizardPage3.Controls.Add(Me.plynovezariadenia)
        Me.WizardPage3.Controls.Add(Me.php)
        Me.WizardPage3.Controls.Add(Me.elektrickezariadenia)
        Me.WizardPage3.Controls.Add(Me.draha)
        Me.WizardPage3.Controls.Add(Me.Label5)
        resources.ApplyResources(Me.WizardPage3, "WizardPage3")
        Me.WizardPage3.Name = "WizardPage3"
        '
        'skolenia
        '
        resources.ApplyResources(Me.skolenia, "skolenia")
        Me.skolenia.EnterIndex = 0
        Me.skolenia.EnterMoveNextControl = True
        Me.skolenia.EnterStop = False
        Me.skolenia.HodnotaAutomatickyPamatat = False
        Me.skolenia.Name = "skolenia"
        Me.skolenia.Properties.Caption = resources.GetString("skolenia.Properties.Caption")
        '
        'reviznespravy
        '
        resources.ApplyResources(Me.reviznespravy, "reviznespravy")
        Me.reviznespravy.EnterIndex = 0
        Me.reviznespravy.EnterMoveNextControl = True
        Me.reviznespravy.EnterStop = False
        Me.reviznespravy.HodnotaAutomatickyPamatat = False
        Me.reviznespravy.Name = "reviznespravy"
        Me.reviznespravy.Properties.Caption = resources.GetString("reviznespravy.Properties.Caption")
        '
        'nedostatky
        '
        resources.ApplyResources(Me.nedostatky, "nedostatky")
        Me.nedostatky.EnterIndex = 0
        Me.nedostatky.EnterMoveNextControl = True
        Me.nedostatky.EnterStop = False
        Me.nedostatky.HodnotaAutomatickyPamatat = False
        Me.nedostatky.Name = "nedostatky"
        Me.nedostatky.Properties.Caption = resources.GetString("nedostatky.Properties.Caption")
        '
        'merania
        '
        resources.ApplyResources(Me.merania, "merania")
        Me.merania.EnterIndex = 0
        Me.merania.EnterMoveNextControl = True
        Me.merania.EnterStop = False
        Me.merania.HodnotaAutomatickyPamatat = False
        Me.merania.Name = "merania"
        Me.merania.Properties.Caption = resources.GetString("merania.Properties.Caption")
        '
        'poruchy
        '
        Me.poruchy.EnterIndex = 0
        Me.poruchy.EnterMoveNextControl = True
        Me.poruchy.EnterStop = False
        Me.poruchy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.poruchy, "poruchy")
        Me.poruchy.Name = "poruchy"
        Me.poruchy.Properties.Caption = resources.GetString("poruchy.Properties.Caption")
        '
        'prehliadky
        '
        Me.prehliadky.EnterIndex = 0
        Me.prehliadky.EnterMoveNextControl = True
        Me.prehliadky.EnterStop = False
        Me.prehliadky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.prehliadky, "prehliadky")
        Me.prehliadky.Name = "prehliadky"
        Me.prehliadky.Properties.Caption = resources.GetString("prehliadky.Properties.Caption")
        '
        'vykazyprac
        '
        Me.vykazyprac.EnterIndex = 0
        Me.vykazyprac.EnterMoveNextControl = True
        Me.vykazyprac.EnterStop = False
        Me.vykazyprac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.vykazyprac, "vykazyprac")
        Me.vykazyprac.Name = "vykazyprac"
        Me.vykazyprac.Properties.Caption = resources.GetString("vykazyprac.Properties.Caption")
        '
        'nezaradenezariadenia
        '
        Me.nezaradenezariadenia.EnterIndex = 0
        Me.nezaradenezariadenia.EnterMoveNextControl = True
        Me.nezaradenezariadenia.EnterStop = False
        Me.nezaradenezariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.nezaradenezariadenia, "nezaradenezariadenia")
        Me.nezaradenezariadenia.Name = "nezaradenezariadenia"
        Me.nezaradenezariadenia.Properties.Caption = resources.GetString("nezaradenezariadenia.Properties.Caption")
        '
        'nastennehydranty
        '
        Me.nastennehydranty.EnterIndex = 0
        Me.nastennehydranty.EnterMoveNextControl = True
        Me.nastennehydranty.EnterStop = False
        Me.nastennehydranty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.nastennehydranty, "nastennehydranty")
        Me.nastennehydranty.Name = "nastennehydranty"
        Me.nastennehydranty.Properties.Caption = resources.GetString("nastennehydranty.Properties.Caption")
        '
        'poziarneuzavery
        '
        Me.poziarneuzavery.EnterIndex = 0
        Me.poziarneuzavery.EnterMoveNextControl = True
        Me.poziarneuzavery.EnterStop = False
        Me.poziarneuzavery.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.poziarneuzavery, "poziarneuzavery")
        Me.poziarneuzavery.Name = "poziarneuzavery"
        Me.poziarneuzavery.Properties.Caption = resources.GetString("poziarneuzavery.Properties.Caption")
        '
        'zdvihaciezariadenia
        '
        Me.zdvihaciezariadenia.EnterIndex = 0
        Me.zdvihaciezariadenia.EnterMoveNextControl = True
        Me.zdvihaciezariadenia.EnterStop = False
        Me.zdvihaciezariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.zdvihaciezariadenia, "zdvihaciezariadenia")
        Me.zdvihaciezariadenia.Name = "zdvihaciezariadenia"
        Me.zdvihaciezariadenia.Properties.Caption = resources.GetString("zdvihaciezariadenia.Properties.Caption")
        '
        'tlakovezariadenia
        '
        Me.tlakovezariadenia.EnterIndex = 0
        Me.tlakovezariadenia.EnterMoveNextControl = True
        Me.tlakovezariadenia.EnterStop = False
        Me.tlakovezariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.tlakovezariadenia, "tlakovezariadenia")
        Me.tlakovezariadenia.Name = "tlakovezariadenia"
        Me.tlakovezariadenia.Properties.Caption = resources.GetString("tlakovezariadenia.Properties.Caption")
        '
        'plynovezariadenia
        '
        Me.plynovezariadenia.EnterIndex = 0
        Me.plynovezariadenia.EnterMoveNextControl = True
        Me.plynovezariadenia.EnterStop = False
        Me.plynovezariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.plynovezariadenia, "plynovezariadenia")
        Me.plynovezariadenia.Name = "plynovezariadenia"
        Me.plynovezariadenia.Properties.Caption = resources.GetString("plynovezariadenia.Properties.Caption")
        '
        'php
        '
        Me.php.EnterIndex = 0
        Me.php.EnterMoveNextControl = True
        Me.php.EnterStop = False
        Me.php.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.php, "php")
        Me.php.Name = "php"
        Me.php.Properties.Caption = resources.GetString("php.Properties.Caption")
        '
        'elektrickezariadenia
        '
        Me.elektrickezariadenia.EnterIndex = 0
        Me.elektrickezariadenia.EnterMoveNextControl = True
        Me.elektrickezariadenia.EnterStop = False
        Me.elektrickezariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.elektrickezariadenia, "elektrickezariadenia")
        Me.elektrickezariadenia.Name = "elektrickezariadenia"
        Me.elektrickezariadenia.Properties.Caption = resources.GetString("elektrickezariadenia.Properties.Caption")
        '
        'draha
        '
        Me.draha.EnterIndex = 0
        Me.draha.EnterMoveNextControl = True
        Me.draha.EnterStop = False
        Me.draha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.draha, "draha")
        Me.draha.Name = "draha"
        Me.draha.Properties.Caption = resources.GetString("draha.Properties.Caption")
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'WizardPage4
        '
        Me.WizardPage4.AllowNext = False
        Me.WizardPage4.Controls.Add(Me.BLayoutControl1)
        Me.WizardPage4.Controls.Add(Me.Label6)
        resources.ApplyResources(Me.WizardPage4, "WizardPage4")
        Me.WizardPage4.Name = "WizardPage4"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.nazov)
        Me.BLayoutControl1.Controls.Add(Me.ico)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'nazov
        '
        Me.nazov.EnterIndex = 0
        Me.nazov.EnterMoveNextControl = True
        Me.nazov.EnterStop = False
        Me.nazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.nazov, "nazov")
        Me.nazov.Name = "nazov"
        Me.nazov.NoUpAndDown = True
        Me.nazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.nazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.nazov.ReadOnlyKeepNormalColors = True
        Me.nazov.StyleController = Me.BLayoutControl1
        '
        'ico
        '
        Me.ico.EnterIndex = 0
        Me.ico.EnterMoveNextControl = True
        Me.ico.EnterStop = False
        Me.ico.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ico, "ico")
        Me.ico.Name = "ico"
        Me.ico.NoUpAndDown = True
        Me.ico.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ico.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.ico.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.ico.Properties.Mask.BeepOnError = CType(resources.GetObject("ico.Properties.Mask.BeepOnError"), Boolean)
        Me.ico.Properties.Mask.EditMask = resources.GetString("ico.Properties.Mask.EditMask")
        Me.ico.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("ico.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.ico.Properties.Mask.MaskType = CType(resources.GetObject("ico.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.ico.Properties.Mask.PlaceHolder = CType(resources.GetObject("ico.Properties.Mask.PlaceHolder"), Char)
        Me.ico.Properties.MaxLength = 10
        Me.ico.ReadOnlyKeepNormalColors = True
        Me.ico.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(590, 186)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ico
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(149, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(30, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.nazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(344, 156)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(30, 13)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(149, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(441, 30)
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(344, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(246, 156)
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'VTZWizardForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.WizardControl1)
        Me.Name = "VTZWizardForm"
        Me.TopMost = True
        Me.WizardPage1.ResumeLayout(False)
        Me.WizardPage1.PerformLayout()
        CType(Me.Pouzivatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WizardPage2.ResumeLayout(False)
        Me.WizardPage2.PerformLayout()
        CType(Me.Balik1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage3.ResumeLayout(False)
        Me.WizardPage3.PerformLayout()
        CType(Me.skolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.reviznespravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nedostatky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.merania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.poruchy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vykazyprac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nezaradenezariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nastennehydranty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.poziarneuzavery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zdvihaciezariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlakovezariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.plynovezariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.php.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.elektrickezariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.draha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage4.ResumeLayout(False)
        Me.WizardPage4.PerformLayout()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.nazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Pouzivatel As Fw.Win.bRadioGroup
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Private WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Private WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents Label3 As Label
    Friend WithEvents WizardPage2 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents Balik1 As Fw.Win.bRadioGroup
    Friend WithEvents Label4 As Label
    Friend WithEvents WizardPage3 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents Label5 As Label
    Friend WithEvents skolenia As Fw.Win.bCheckEdit
    Friend WithEvents reviznespravy As Fw.Win.bCheckEdit
    Friend WithEvents nedostatky As Fw.Win.bCheckEdit
    Friend WithEvents merania As Fw.Win.bCheckEdit
    Friend WithEvents poruchy As Fw.Win.bCheckEdit
    Friend WithEvents prehliadky As Fw.Win.bCheckEdit
    Friend WithEvents vykazyprac As Fw.Win.bCheckEdit
    Friend WithEvents nezaradenezariadenia As Fw.Win.bCheckEdit
    Friend WithEvents nastennehydranty As Fw.Win.bCheckEdit
    Friend WithEvents poziarneuzavery As Fw.Win.bCheckEdit
    Friend WithEvents zdvihaciezariadenia As Fw.Win.bCheckEdit
    Friend WithEvents tlakovezariadenia As Fw.Win.bCheckEdit
    Friend WithEvents plynovezariadenia As Fw.Win.bCheckEdit
    Friend WithEvents php As Fw.Win.bCheckEdit
    Friend WithEvents elektrickezariadenia As Fw.Win.bCheckEdit
    Friend WithEvents draha As Fw.Win.bCheckEdit
    Friend WithEvents WizardPage4 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents nazov As Fw.Win.bTextEdit
    Friend WithEvents ico As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents Label6 As Label
    Friend WithEvents BLabel2 As Fw.Win.bLabel
    Friend WithEvents BLabel1 As Fw.Win.bLabel
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
End Class

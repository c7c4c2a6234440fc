Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakCenPonParametre
    Inherits ObneDor.EcoSun.Win.TlacakBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakCenPonParametre))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditZjednotitKopie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRozpisatMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPouzitCeny1a2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky = New ObneDor.Fw.Win.bCheckEdit()
        Me.SeparatorControl3 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BCheckEditNetlacKomponenty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitHmotnost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitNazov3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitNazov2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxCoTlacPriAltKlavese = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BTextEditKoncovka = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditPostfix = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CheckEditTalcObrazKarty = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTriedVzostupne = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTlacCenuPoloziek = New DevExpress.XtraEditors.CheckEdit()
        Me.BImageComboBoxEditTriedPoloziek = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.CheckEditnetlacPoznPolozky = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditNeSpodTextDokl = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditNeVrchTextDokl = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTlacCisloTov = New DevExpress.XtraEditors.CheckEdit()
        Me.BImageComboBoxSposobTlacPoVyst = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxCoTlacPriKlavese = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSpinEditPocKopii = New ObneDor.Fw.Win.bSpinEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitNazov2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitNazov3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSeparatorControl3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPouzitCeny1a2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditKontakt = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemKontakt = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozpisatMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPouzitCeny1a2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNetlacKomponenty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitNazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxCoTlacPriAltKlavese.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKoncovka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPostfix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTalcObrazKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTriedVzostupne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacCenuPoloziek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTriedPoloziek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditnetlacPoznPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditNeSpodTextDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditNeVrchTextDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacCisloTov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxSposobTlacPoVyst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxCoTlacPriKlavese.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitNazov2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitNazov3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSeparatorControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPouzitCeny1a2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKontakt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKontakt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKontakt)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZjednotitKopie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozpisatMJ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPouzitCeny1a2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNetlacKomponenty)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitNazov3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitNazov2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxCoTlacPriAltKlavese)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl2)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKoncovka)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditPostfix)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTalcObrazKarty)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTriedVzostupne)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTlacCenuPoloziek)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTriedPoloziek)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditnetlacPoznPolozky)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditNeSpodTextDokl)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditNeVrchTextDokl)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTlacCisloTov)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxSposobTlacPoVyst)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxCoTlacPriKlavese)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocKopii)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditZjednotitKopie
        '
        resources.ApplyResources(Me.BCheckEditZjednotitKopie, "BCheckEditZjednotitKopie")
        Me.BCheckEditZjednotitKopie.EnterIndex = 0
        Me.BCheckEditZjednotitKopie.EnterStop = False
        Me.BCheckEditZjednotitKopie.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZjednotitKopie.Name = "BCheckEditZjednotitKopie"
        Me.BCheckEditZjednotitKopie.Properties.Caption = resources.GetString("BCheckEditZjednotitKopie.Properties.Caption")
        Me.BCheckEditZjednotitKopie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditRozpisatMJ
        '
        Me.BCheckEditRozpisatMJ.EnterIndex = 0
        Me.BCheckEditRozpisatMJ.EnterStop = False
        Me.BCheckEditRozpisatMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRozpisatMJ, "BCheckEditRozpisatMJ")
        Me.BCheckEditRozpisatMJ.Name = "BCheckEditRozpisatMJ"
        Me.BCheckEditRozpisatMJ.Properties.Caption = resources.GetString("BCheckEditRozpisatMJ.Properties.Caption")
        Me.BCheckEditRozpisatMJ.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPouzitCeny1a2
        '
        Me.BCheckEditPouzitCeny1a2.EnterIndex = 0
        Me.BCheckEditPouzitCeny1a2.EnterStop = False
        Me.BCheckEditPouzitCeny1a2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPouzitCeny1a2, "BCheckEditPouzitCeny1a2")
        Me.BCheckEditPouzitCeny1a2.Name = "BCheckEditPouzitCeny1a2"
        Me.BCheckEditPouzitCeny1a2.Properties.Caption = resources.GetString("BCheckEditPouzitCeny1a2.Properties.Caption")
        Me.BCheckEditPouzitCeny1a2.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky
        '
        Me.BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.EnterIndex = 0
        Me.BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.EnterStop = False
        Me.BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky, "BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky")
        Me.BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.Name = "BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky"
        Me.BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.Properties.Caption = resources.GetString("BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.Properties.Caption")
        Me.BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.StyleController = Me.BLayoutControl1
        '
        'SeparatorControl3
        '
        resources.ApplyResources(Me.SeparatorControl3, "SeparatorControl3")
        Me.SeparatorControl3.Name = "SeparatorControl3"
        '
        'BCheckEditNetlacKomponenty
        '
        Me.BCheckEditNetlacKomponenty.EnterIndex = 0
        Me.BCheckEditNetlacKomponenty.EnterStop = False
        Me.BCheckEditNetlacKomponenty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNetlacKomponenty, "BCheckEditNetlacKomponenty")
        Me.BCheckEditNetlacKomponenty.Name = "BCheckEditNetlacKomponenty"
        Me.BCheckEditNetlacKomponenty.Properties.Caption = resources.GetString("BCheckEditNetlacKomponenty.Properties.Caption")
        Me.BCheckEditNetlacKomponenty.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacitHmotnost
        '
        Me.BCheckEditTlacitHmotnost.EnterIndex = 0
        Me.BCheckEditTlacitHmotnost.EnterStop = False
        Me.BCheckEditTlacitHmotnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitHmotnost, "BCheckEditTlacitHmotnost")
        Me.BCheckEditTlacitHmotnost.Name = "BCheckEditTlacitHmotnost"
        Me.BCheckEditTlacitHmotnost.Properties.Caption = resources.GetString("BCheckEditTlacitHmotnost.Properties.Caption")
        Me.BCheckEditTlacitHmotnost.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacitNazov3
        '
        Me.BCheckEditTlacitNazov3.EnterIndex = 0
        Me.BCheckEditTlacitNazov3.EnterStop = False
        Me.BCheckEditTlacitNazov3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitNazov3, "BCheckEditTlacitNazov3")
        Me.BCheckEditTlacitNazov3.Name = "BCheckEditTlacitNazov3"
        Me.BCheckEditTlacitNazov3.Properties.Caption = resources.GetString("BCheckEditTlacitNazov3.Properties.Caption")
        Me.BCheckEditTlacitNazov3.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacitNazov2
        '
        Me.BCheckEditTlacitNazov2.EnterIndex = 0
        Me.BCheckEditTlacitNazov2.EnterStop = False
        Me.BCheckEditTlacitNazov2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitNazov2, "BCheckEditTlacitNazov2")
        Me.BCheckEditTlacitNazov2.Name = "BCheckEditTlacitNazov2"
        Me.BCheckEditTlacitNazov2.Properties.Caption = resources.GetString("BCheckEditTlacitNazov2.Properties.Caption")
        Me.BCheckEditTlacitNazov2.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxCoTlacPriAltKlavese
        '
        Me.BImageComboBoxCoTlacPriAltKlavese.EnterIndex = 0
        Me.BImageComboBoxCoTlacPriAltKlavese.EnterStop = False
        Me.BImageComboBoxCoTlacPriAltKlavese.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxCoTlacPriAltKlavese, "BImageComboBoxCoTlacPriAltKlavese")
        Me.BImageComboBoxCoTlacPriAltKlavese.Name = "BImageComboBoxCoTlacPriAltKlavese"
        Me.BImageComboBoxCoTlacPriAltKlavese.NoUpAndDown = True
        Me.BImageComboBoxCoTlacPriAltKlavese.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxCoTlacPriAltKlavese.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxCoTlacPriAltKlavese.StyleController = Me.BLayoutControl1
        '
        'SeparatorControl2
        '
        resources.ApplyResources(Me.SeparatorControl2, "SeparatorControl2")
        Me.SeparatorControl2.Name = "SeparatorControl2"
        '
        'SeparatorControl1
        '
        resources.ApplyResources(Me.SeparatorControl1, "SeparatorControl1")
        Me.SeparatorControl1.Name = "SeparatorControl1"
        '
        'BTextEditKoncovka
        '
        Me.BTextEditKoncovka.EnterIndex = 0
        Me.BTextEditKoncovka.EnterStop = False
        Me.BTextEditKoncovka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKoncovka, "BTextEditKoncovka")
        Me.BTextEditKoncovka.Name = "BTextEditKoncovka"
        Me.BTextEditKoncovka.NoUpAndDown = True
        Me.BTextEditKoncovka.ReadOnlyKeepNormalColors = True
        Me.BTextEditKoncovka.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditPostfix
        '
        Me.BGridLookUpEditPostfix.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditPostfix, "BGridLookUpEditPostfix")
        Me.BGridLookUpEditPostfix.EditValueObject = Nothing
        Me.BGridLookUpEditPostfix.EnterIndex = 0
        Me.BGridLookUpEditPostfix.EnterMoveNextControl = True
        Me.BGridLookUpEditPostfix.EnterStop = False
        Me.BGridLookUpEditPostfix.Funkcie = Nothing
        Me.BGridLookUpEditPostfix.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditPostfix.Name = "BGridLookUpEditPostfix"
        Me.BGridLookUpEditPostfix.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditPostfix.NoUpAndDown = False
        Me.BGridLookUpEditPostfix.ParentObject = Nothing
        Me.BGridLookUpEditPostfix.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditPostfix.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditPostfix.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditPostfix.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditPostfix.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditPostfix.Properties.ImmediatePopup = True
        Me.BGridLookUpEditPostfix.Properties.NullText = resources.GetString("BGridLookUpEditPostfix.Properties.NullText")
        Me.BGridLookUpEditPostfix.Properties.PopupView = Me.GridView6
        Me.BGridLookUpEditPostfix.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditPostfix.VypniEditTlacitka = True
        Me.BGridLookUpEditPostfix.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditPostfix.ZapniPictureButtons = False
        '
        'GridView6
        '
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'CheckEditTalcObrazKarty
        '
        resources.ApplyResources(Me.CheckEditTalcObrazKarty, "CheckEditTalcObrazKarty")
        Me.CheckEditTalcObrazKarty.Name = "CheckEditTalcObrazKarty"
        Me.CheckEditTalcObrazKarty.Properties.Caption = resources.GetString("CheckEditTalcObrazKarty.Properties.Caption")
        Me.CheckEditTalcObrazKarty.StyleController = Me.BLayoutControl1
        '
        'CheckEditTriedVzostupne
        '
        resources.ApplyResources(Me.CheckEditTriedVzostupne, "CheckEditTriedVzostupne")
        Me.CheckEditTriedVzostupne.Name = "CheckEditTriedVzostupne"
        Me.CheckEditTriedVzostupne.Properties.Caption = resources.GetString("CheckEditTriedVzostupne.Properties.Caption")
        Me.CheckEditTriedVzostupne.StyleController = Me.BLayoutControl1
        '
        'CheckEditTlacCenuPoloziek
        '
        resources.ApplyResources(Me.CheckEditTlacCenuPoloziek, "CheckEditTlacCenuPoloziek")
        Me.CheckEditTlacCenuPoloziek.Name = "CheckEditTlacCenuPoloziek"
        Me.CheckEditTlacCenuPoloziek.Properties.Caption = resources.GetString("CheckEditTlacCenuPoloziek.Properties.Caption")
        Me.CheckEditTlacCenuPoloziek.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditTriedPoloziek
        '
        Me.BImageComboBoxEditTriedPoloziek.EnterIndex = 0
        Me.BImageComboBoxEditTriedPoloziek.EnterStop = False
        Me.BImageComboBoxEditTriedPoloziek.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTriedPoloziek, "BImageComboBoxEditTriedPoloziek")
        Me.BImageComboBoxEditTriedPoloziek.Name = "BImageComboBoxEditTriedPoloziek"
        Me.BImageComboBoxEditTriedPoloziek.NoUpAndDown = True
        Me.BImageComboBoxEditTriedPoloziek.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTriedPoloziek.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTriedPoloziek.StyleController = Me.BLayoutControl1
        '
        'CheckEditnetlacPoznPolozky
        '
        resources.ApplyResources(Me.CheckEditnetlacPoznPolozky, "CheckEditnetlacPoznPolozky")
        Me.CheckEditnetlacPoznPolozky.Name = "CheckEditnetlacPoznPolozky"
        Me.CheckEditnetlacPoznPolozky.Properties.Caption = resources.GetString("CheckEditnetlacPoznPolozky.Properties.Caption")
        Me.CheckEditnetlacPoznPolozky.StyleController = Me.BLayoutControl1
        '
        'CheckEditNeSpodTextDokl
        '
        resources.ApplyResources(Me.CheckEditNeSpodTextDokl, "CheckEditNeSpodTextDokl")
        Me.CheckEditNeSpodTextDokl.Name = "CheckEditNeSpodTextDokl"
        Me.CheckEditNeSpodTextDokl.Properties.Caption = resources.GetString("CheckEditNeSpodTextDokl.Properties.Caption")
        Me.CheckEditNeSpodTextDokl.StyleController = Me.BLayoutControl1
        '
        'CheckEditNeVrchTextDokl
        '
        resources.ApplyResources(Me.CheckEditNeVrchTextDokl, "CheckEditNeVrchTextDokl")
        Me.CheckEditNeVrchTextDokl.Name = "CheckEditNeVrchTextDokl"
        Me.CheckEditNeVrchTextDokl.Properties.Caption = resources.GetString("CheckEditNeVrchTextDokl.Properties.Caption")
        Me.CheckEditNeVrchTextDokl.StyleController = Me.BLayoutControl1
        '
        'CheckEditTlacCisloTov
        '
        resources.ApplyResources(Me.CheckEditTlacCisloTov, "CheckEditTlacCisloTov")
        Me.CheckEditTlacCisloTov.Name = "CheckEditTlacCisloTov"
        Me.CheckEditTlacCisloTov.Properties.Caption = resources.GetString("CheckEditTlacCisloTov.Properties.Caption")
        Me.CheckEditTlacCisloTov.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxSposobTlacPoVyst
        '
        Me.BImageComboBoxSposobTlacPoVyst.EnterIndex = 0
        Me.BImageComboBoxSposobTlacPoVyst.EnterStop = False
        Me.BImageComboBoxSposobTlacPoVyst.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxSposobTlacPoVyst, "BImageComboBoxSposobTlacPoVyst")
        Me.BImageComboBoxSposobTlacPoVyst.Name = "BImageComboBoxSposobTlacPoVyst"
        Me.BImageComboBoxSposobTlacPoVyst.NoUpAndDown = True
        Me.BImageComboBoxSposobTlacPoVyst.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxSposobTlacPoVyst.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxSposobTlacPoVyst.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxCoTlacPriKlavese
        '
        Me.BImageComboBoxCoTlacPriKlavese.EnterIndex = 0
        Me.BImageComboBoxCoTlacPriKlavese.EnterStop = False
        Me.BImageComboBoxCoTlacPriKlavese.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxCoTlacPriKlavese, "BImageComboBoxCoTlacPriKlavese")
        Me.BImageComboBoxCoTlacPriKlavese.Name = "BImageComboBoxCoTlacPriKlavese"
        Me.BImageComboBoxCoTlacPriKlavese.NoUpAndDown = True
        Me.BImageComboBoxCoTlacPriKlavese.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxCoTlacPriKlavese.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxCoTlacPriKlavese.StyleController = Me.BLayoutControl1
        '
        'BSpinEditPocKopii
        '
        resources.ApplyResources(Me.BSpinEditPocKopii, "BSpinEditPocKopii")
        Me.BSpinEditPocKopii.Name = "BSpinEditPocKopii"
        Me.BSpinEditPocKopii.NoUpAndDown = True
        Me.BSpinEditPocKopii.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPocKopii.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPocKopii.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem7, Me.EmptySpaceItem3, Me.LayoutControlItem11, Me.LayoutControlItem8, Me.EmptySpaceItem6, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.EmptySpaceItem7, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.EmptySpaceItem9, Me.EmptySpaceItem11, Me.LayoutControlItem1, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem2, Me.LayoutControlItem12, Me.EmptySpaceItem2, Me.LayoutControlItem9, Me.LayoutControlItem13, Me.LayoutControlItem10, Me.LayoutControlItem14, Me.BLayoutControlItemTlacitNazov2, Me.BLayoutControlItemTlacitNazov3, Me.BLayoutControlItem2, Me.BLayoutControlItem1, Me.BLayoutControlItemSeparatorControl3, Me.BLayoutControlItemPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky, Me.BLayoutControlItemPouzitCeny1a2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItemKontakt})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(668, 437)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CheckEditNeSpodTextDokl
        Me.LayoutControlItem4.Location = New System.Drawing.Point(224, 19)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BImageComboBoxEditTriedPoloziek
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 163)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(446, 24)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(498, 163)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(150, 24)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.CheckEditTriedVzostupne
        Me.LayoutControlItem11.Location = New System.Drawing.Point(446, 163)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(52, 24)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BImageComboBoxCoTlacPriKlavese
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 235)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(446, 24)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(446, 211)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(202, 72)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(251, 283)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(397, 48)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxSposobTlacPoVyst
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 211)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(446, 24)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AppearanceItemCaption.FontSizeDelta = CType(resources.GetObject("EmptySpaceItem7.AppearanceItemCaption.FontSizeDelta"), Integer)
        Me.EmptySpaceItem7.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("EmptySpaceItem7.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.EmptySpaceItem7.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItem7.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItem7.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(648, 19)
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.TextVisible = True
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CheckEditNeVrchTextDokl
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 19)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CheckEditnetlacPoznPolozky
        Me.LayoutControlItem6.Location = New System.Drawing.Point(470, 19)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(178, 24)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(460, 19)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 120)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(214, 19)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 120)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CheckEditTlacCisloTov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 43)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BGridLookUpEditPostfix
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 91)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(214, 24)
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(100, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditKoncovka
        Me.LayoutControlItem16.Location = New System.Drawing.Point(224, 115)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(236, 24)
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(100, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.SeparatorControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 139)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(648, 24)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.SeparatorControl2
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 187)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(648, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 379)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(648, 38)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSpinEditPocKopii
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 283)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(251, 24)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BImageComboBoxCoTlacPriAltKlavese
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 259)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(446, 24)
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(160, 20)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.CheckEditTlacCenuPoloziek
        Me.LayoutControlItem10.Location = New System.Drawing.Point(224, 43)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.CheckEditTalcObrazKarty
        Me.LayoutControlItem14.Location = New System.Drawing.Point(470, 43)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(178, 24)
        Me.LayoutControlItem14.TextVisible = False
        '
        'BLayoutControlItemTlacitNazov2
        '
        Me.BLayoutControlItemTlacitNazov2.Control = Me.BCheckEditTlacitNazov2
        Me.BLayoutControlItemTlacitNazov2.Location = New System.Drawing.Point(0, 67)
        Me.BLayoutControlItemTlacitNazov2.Name = "BLayoutControlItemTlacitNazov2"
        Me.BLayoutControlItemTlacitNazov2.Size = New System.Drawing.Size(214, 24)
        Me.BLayoutControlItemTlacitNazov2.TextVisible = False
        '
        'BLayoutControlItemTlacitNazov3
        '
        Me.BLayoutControlItemTlacitNazov3.Control = Me.BCheckEditTlacitNazov3
        Me.BLayoutControlItemTlacitNazov3.Location = New System.Drawing.Point(224, 67)
        Me.BLayoutControlItemTlacitNazov3.Name = "BLayoutControlItemTlacitNazov3"
        Me.BLayoutControlItemTlacitNazov3.Size = New System.Drawing.Size(236, 24)
        Me.BLayoutControlItemTlacitNazov3.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditTlacitHmotnost
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(470, 67)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNetlacKomponenty
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(470, 91)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItemSeparatorControl3
        '
        Me.BLayoutControlItemSeparatorControl3.Control = Me.SeparatorControl3
        Me.BLayoutControlItemSeparatorControl3.Location = New System.Drawing.Point(0, 331)
        Me.BLayoutControlItemSeparatorControl3.Name = "BLayoutControlItemSeparatorControl3"
        Me.BLayoutControlItemSeparatorControl3.Size = New System.Drawing.Size(648, 24)
        Me.BLayoutControlItemSeparatorControl3.TextVisible = False
        '
        'BLayoutControlItemPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky
        '
        Me.BLayoutControlItemPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.Control = Me.BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky
        Me.BLayoutControlItemPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.Location = New System.Drawing.Point(0, 355)
        Me.BLayoutControlItemPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.Name = "BLayoutControlItemPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky"
        Me.BLayoutControlItemPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.Size = New System.Drawing.Size(648, 24)
        Me.BLayoutControlItemPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.TextVisible = False
        '
        'BLayoutControlItemPouzitCeny1a2
        '
        Me.BLayoutControlItemPouzitCeny1a2.Control = Me.BCheckEditPouzitCeny1a2
        Me.BLayoutControlItemPouzitCeny1a2.Location = New System.Drawing.Point(0, 115)
        Me.BLayoutControlItemPouzitCeny1a2.Name = "BLayoutControlItemPouzitCeny1a2"
        Me.BLayoutControlItemPouzitCeny1a2.Size = New System.Drawing.Size(214, 24)
        Me.BLayoutControlItemPouzitCeny1a2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditRozpisatMJ
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(224, 91)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(236, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditZjednotitKopie
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 307)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(251, 24)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BCheckEditKontakt
        '
        Me.BCheckEditKontakt.EnterIndex = 0
        Me.BCheckEditKontakt.EnterStop = False
        Me.BCheckEditKontakt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKontakt, "BCheckEditKontakt")
        Me.BCheckEditKontakt.Name = "BCheckEditKontakt"
        Me.BCheckEditKontakt.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditKontakt.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemKontakt
        '
        Me.BLayoutControlItemKontakt.Control = Me.BCheckEditKontakt
        Me.BLayoutControlItemKontakt.Location = New System.Drawing.Point(470, 115)
        Me.BLayoutControlItemKontakt.Name = "BLayoutControlItemKontakt"
        Me.BLayoutControlItemKontakt.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItemKontakt.TextVisible = False
        '
        'TlacakCenPonParametre
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "TlacakCenPonParametre"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozpisatMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPouzitCeny1a2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNetlacKomponenty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitNazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxCoTlacPriAltKlavese.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKoncovka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditPostfix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTalcObrazKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTriedVzostupne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacCenuPoloziek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTriedPoloziek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditnetlacPoznPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditNeSpodTextDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditNeVrchTextDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacCisloTov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxSposobTlacPoVyst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxCoTlacPriKlavese.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitNazov2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitNazov3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSeparatorControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPouzitCeny1a2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKontakt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKontakt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Public WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents CheckEditTlacCisloTov As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents CheckEditNeSpodTextDokl As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditNeVrchTextDokl As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditnetlacPoznPolozky As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTriedPoloziek As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditTlacCenuPoloziek As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents CheckEditTriedVzostupne As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditTalcObrazKarty As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKoncovka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BGridLookUpEditPostfix As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxSposobTlacPoVyst As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxCoTlacPriKlavese As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BSpinEditPocKopii As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SeparatorControl2 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxCoTlacPriAltKlavese As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitNazov3 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditTlacitNazov2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemTlacitNazov2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTlacitNazov3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitHmotnost As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNetlacKomponenty As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SeparatorControl3 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents BLayoutControlItemSeparatorControl3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemPriTlaciDoPdfSpojitSPdfPrilohamiCenovejPonuky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPouzitCeny1a2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemPouzitCeny1a2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRozpisatMJ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZjednotitKopie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKontakt As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemKontakt As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

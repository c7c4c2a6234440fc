Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakODparametre
    Inherits TlacakBaseFenrevel

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakODparametre))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonOdoslatDokumentNaPodpis = New ObneDor.Fw.Win.bSimpleButton()
        Me.BRadioGroupMnozstvoAlkoholu = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckEditZjednotitKopie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitZlavy = New ObneDor.Fw.Win.bCheckEdit()
        Me.CheckEditRozpisVedlMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.CheckEditTlacitHmotnost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNetlacKomponenty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacBezCien = New ObneDor.Fw.Win.bCheckEdit()
        Me.SeparatorControl3 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BCheckEditZjednodusenaOD = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitDisponMnozstvo = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitNazov3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitNazov2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxCoTlacPriAltKlavese = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.CheckEditTlacVC = New DevExpress.XtraEditors.CheckEdit()
        Me.BTextEditKoncovka = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditPostfix = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CheckEditTalcObrazKarty = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTriedVzostupne = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTlacEANPoloziek = New DevExpress.XtraEditors.CheckEdit()
        Me.BImageComboBoxEditTriedPoloziek = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.CheckEditnetlacPoznPolozky = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditNeSpodTextDokl = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditNeVrchTextDokl = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTlacCisloTov = New DevExpress.XtraEditors.CheckEdit()
        Me.BImageComboBoxSposobTlacPoVyst = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxCoTlacPriKlavese = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSpinEditPocKopii = New ObneDor.Fw.Win.bSpinEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTlacitEANPoloziek = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitNazov2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitNazov3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitDisponMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZjedOD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemSeparator3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemBezCien = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlTlacitHmotnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlRozpisVedlMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layMnozstvoAlkoholu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOdoslatDokumentNaPodpis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditKontakt = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemKontakt = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BRadioGroupMnozstvoAlkoholu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitZlavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditRozpisVedlMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacitHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNetlacKomponenty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacBezCien.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZjednodusenaOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitDisponMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitNazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxCoTlacPriAltKlavese.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacVC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKoncovka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPostfix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTalcObrazKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTriedVzostupne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacEANPoloziek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTriedPoloziek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditnetlacPoznPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditNeSpodTextDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditNeVrchTextDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacCisloTov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxSposobTlacPoVyst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxCoTlacPriKlavese.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTlacitEANPoloziek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitNazov2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitNazov3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitDisponMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZjedOD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemBezCien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlTlacitHmotnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlRozpisVedlMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMnozstvoAlkoholu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdoslatDokumentNaPodpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKontakt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKontakt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKontakt)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOdoslatDokumentNaPodpis)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupMnozstvoAlkoholu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZjednotitKopie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitZlavy)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditRozpisVedlMJ)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTlacitHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNetlacKomponenty)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacBezCien)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZjednodusenaOD)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitDisponMnozstvo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitNazov3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitNazov2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxCoTlacPriAltKlavese)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl2)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl1)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTlacVC)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKoncovka)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditPostfix)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTalcObrazKarty)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTriedVzostupne)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTlacEANPoloziek)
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
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-554, 238, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSimpleButtonOdoslatDokumentNaPodpis
        '
        Me.BSimpleButtonOdoslatDokumentNaPodpis.EnterIndex = CType(0, Long)
        Me.BSimpleButtonOdoslatDokumentNaPodpis.EnterMoveNextControl = False
        Me.BSimpleButtonOdoslatDokumentNaPodpis.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonOdoslatDokumentNaPodpis, "BSimpleButtonOdoslatDokumentNaPodpis")
        Me.BSimpleButtonOdoslatDokumentNaPodpis.Name = "BSimpleButtonOdoslatDokumentNaPodpis"
        Me.BSimpleButtonOdoslatDokumentNaPodpis.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdoslatDokumentNaPodpis.StyleController = Me.BLayoutControl1
        '
        'BRadioGroupMnozstvoAlkoholu
        '
        Me.BRadioGroupMnozstvoAlkoholu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupMnozstvoAlkoholu, "BRadioGroupMnozstvoAlkoholu")
        Me.BRadioGroupMnozstvoAlkoholu.Name = "BRadioGroupMnozstvoAlkoholu"
        Me.BRadioGroupMnozstvoAlkoholu.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupMnozstvoAlkoholu.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupMnozstvoAlkoholu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupMnozstvoAlkoholu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZjednotitKopie
        '
        resources.ApplyResources(Me.BCheckEditZjednotitKopie, "BCheckEditZjednotitKopie")
        Me.BCheckEditZjednotitKopie.EnterIndex = CType(0, Long)
        Me.BCheckEditZjednotitKopie.EnterStop = False
        Me.BCheckEditZjednotitKopie.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZjednotitKopie.Name = "BCheckEditZjednotitKopie"
        Me.BCheckEditZjednotitKopie.Properties.Caption = resources.GetString("BCheckEditZjednotitKopie.Properties.Caption")
        Me.BCheckEditZjednotitKopie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacitZlavy
        '
        Me.BCheckEditTlacitZlavy.EnterIndex = CType(0, Long)
        Me.BCheckEditTlacitZlavy.EnterStop = False
        Me.BCheckEditTlacitZlavy.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditTlacitZlavy, "BCheckEditTlacitZlavy")
        Me.BCheckEditTlacitZlavy.Name = "BCheckEditTlacitZlavy"
        Me.BCheckEditTlacitZlavy.Properties.Caption = resources.GetString("BCheckEditTlacitZlavy.Properties.Caption")
        Me.BCheckEditTlacitZlavy.StyleController = Me.BLayoutControl1
        '
        'CheckEditRozpisVedlMJ
        '
        Me.CheckEditRozpisVedlMJ.EnterIndex = CType(0, Long)
        Me.CheckEditRozpisVedlMJ.EnterStop = False
        Me.CheckEditRozpisVedlMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.CheckEditRozpisVedlMJ, "CheckEditRozpisVedlMJ")
        Me.CheckEditRozpisVedlMJ.Name = "CheckEditRozpisVedlMJ"
        Me.CheckEditRozpisVedlMJ.Properties.Caption = resources.GetString("CheckEditRozpisVedlMJ.Properties.Caption")
        Me.CheckEditRozpisVedlMJ.StyleController = Me.BLayoutControl1
        '
        'CheckEditTlacitHmotnost
        '
        Me.CheckEditTlacitHmotnost.EnterIndex = CType(0, Long)
        Me.CheckEditTlacitHmotnost.EnterStop = False
        Me.CheckEditTlacitHmotnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.CheckEditTlacitHmotnost, "CheckEditTlacitHmotnost")
        Me.CheckEditTlacitHmotnost.Name = "CheckEditTlacitHmotnost"
        Me.CheckEditTlacitHmotnost.Properties.Caption = resources.GetString("CheckEditTlacitHmotnost.Properties.Caption")
        Me.CheckEditTlacitHmotnost.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNetlacKomponenty
        '
        Me.BCheckEditNetlacKomponenty.EnterIndex = CType(0, Long)
        Me.BCheckEditNetlacKomponenty.EnterStop = False
        Me.BCheckEditNetlacKomponenty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNetlacKomponenty, "BCheckEditNetlacKomponenty")
        Me.BCheckEditNetlacKomponenty.Name = "BCheckEditNetlacKomponenty"
        Me.BCheckEditNetlacKomponenty.Properties.Caption = resources.GetString("BCheckEditNetlacKomponenty.Properties.Caption")
        Me.BCheckEditNetlacKomponenty.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacBezCien
        '
        Me.BCheckEditTlacBezCien.EnterIndex = CType(0, Long)
        Me.BCheckEditTlacBezCien.EnterStop = False
        Me.BCheckEditTlacBezCien.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacBezCien, "BCheckEditTlacBezCien")
        Me.BCheckEditTlacBezCien.Name = "BCheckEditTlacBezCien"
        Me.BCheckEditTlacBezCien.Properties.Caption = resources.GetString("BCheckEditTlacBezCien.Properties.Caption")
        Me.BCheckEditTlacBezCien.StyleController = Me.BLayoutControl1
        '
        'SeparatorControl3
        '
        resources.ApplyResources(Me.SeparatorControl3, "SeparatorControl3")
        Me.SeparatorControl3.Name = "SeparatorControl3"
        '
        'BCheckEditZjednodusenaOD
        '
        Me.BCheckEditZjednodusenaOD.EnterIndex = CType(0, Long)
        Me.BCheckEditZjednodusenaOD.EnterStop = False
        Me.BCheckEditZjednodusenaOD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZjednodusenaOD, "BCheckEditZjednodusenaOD")
        Me.BCheckEditZjednodusenaOD.Name = "BCheckEditZjednodusenaOD"
        Me.BCheckEditZjednodusenaOD.Properties.Caption = resources.GetString("BCheckEditZjednodusenaOD.Properties.Caption")
        Me.BCheckEditZjednodusenaOD.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacitDisponMnozstvo
        '
        Me.BCheckEditTlacitDisponMnozstvo.EnterIndex = CType(0, Long)
        Me.BCheckEditTlacitDisponMnozstvo.EnterStop = False
        Me.BCheckEditTlacitDisponMnozstvo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitDisponMnozstvo, "BCheckEditTlacitDisponMnozstvo")
        Me.BCheckEditTlacitDisponMnozstvo.Name = "BCheckEditTlacitDisponMnozstvo"
        Me.BCheckEditTlacitDisponMnozstvo.Properties.Caption = resources.GetString("BCheckEditTlacitDisponMnozstvo.Properties.Caption")
        Me.BCheckEditTlacitDisponMnozstvo.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacitNazov3
        '
        Me.BCheckEditTlacitNazov3.EnterIndex = CType(0, Long)
        Me.BCheckEditTlacitNazov3.EnterStop = False
        Me.BCheckEditTlacitNazov3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitNazov3, "BCheckEditTlacitNazov3")
        Me.BCheckEditTlacitNazov3.Name = "BCheckEditTlacitNazov3"
        Me.BCheckEditTlacitNazov3.Properties.Caption = resources.GetString("BCheckEditTlacitNazov3.Properties.Caption")
        Me.BCheckEditTlacitNazov3.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacitNazov2
        '
        Me.BCheckEditTlacitNazov2.EnterIndex = CType(0, Long)
        Me.BCheckEditTlacitNazov2.EnterStop = False
        Me.BCheckEditTlacitNazov2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitNazov2, "BCheckEditTlacitNazov2")
        Me.BCheckEditTlacitNazov2.Name = "BCheckEditTlacitNazov2"
        Me.BCheckEditTlacitNazov2.Properties.Caption = resources.GetString("BCheckEditTlacitNazov2.Properties.Caption")
        Me.BCheckEditTlacitNazov2.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxCoTlacPriAltKlavese
        '
        Me.BImageComboBoxCoTlacPriAltKlavese.EnterIndex = CType(0, Long)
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
        'CheckEditTlacVC
        '
        resources.ApplyResources(Me.CheckEditTlacVC, "CheckEditTlacVC")
        Me.CheckEditTlacVC.Name = "CheckEditTlacVC"
        Me.CheckEditTlacVC.Properties.Caption = resources.GetString("CheckEditTlacVC.Properties.Caption")
        Me.CheckEditTlacVC.StyleController = Me.BLayoutControl1
        '
        'BTextEditKoncovka
        '
        Me.BTextEditKoncovka.EnterIndex = CType(0, Long)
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
        Me.BGridLookUpEditPostfix.EnterIndex = CType(0, Long)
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
        'CheckEditTlacEANPoloziek
        '
        resources.ApplyResources(Me.CheckEditTlacEANPoloziek, "CheckEditTlacEANPoloziek")
        Me.CheckEditTlacEANPoloziek.Name = "CheckEditTlacEANPoloziek"
        Me.CheckEditTlacEANPoloziek.Properties.Caption = resources.GetString("CheckEditTlacEANPoloziek.Properties.Caption")
        Me.CheckEditTlacEANPoloziek.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditTriedPoloziek
        '
        Me.BImageComboBoxEditTriedPoloziek.EnterIndex = CType(0, Long)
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
        Me.BImageComboBoxSposobTlacPoVyst.EnterIndex = CType(0, Long)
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
        Me.BImageComboBoxCoTlacPriKlavese.EnterIndex = CType(0, Long)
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem11, Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.EmptySpaceItem4, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItemTlacitEANPoloziek, Me.LayoutControlItem14, Me.LayoutControlItem2, Me.EmptySpaceItem8, Me.LayoutControlItem16, Me.EmptySpaceItem2, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem9, Me.LayoutControlItem13, Me.BLayoutControlItemTlacitNazov2, Me.BLayoutControlItemTlacitNazov3, Me.BLayoutControlItemTlacitDisponMnozstvo, Me.BLayoutControlItemZjedOD, Me.EmptySpaceItem10, Me.BLayoutControlItemSeparator3, Me.BLayoutControlItemBezCien, Me.BLayoutControlItem1, Me.LayoutControlTlacitHmotnost, Me.LayoutControlRozpisVedlMJ, Me.EmptySpaceItem9, Me.LayoutControlItem15, Me.BLayoutControlItem2, Me.BEmptySpaceItem1, Me.BLayoutControlItem3, Me.layMnozstvoAlkoholu, Me.BLayoutControlItemOdoslatDokumentNaPodpis, Me.BEmptySpaceItem2, Me.BLayoutControlItemKontakt})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(711, 514)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CheckEditTlacCisloTov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BImageComboBoxEditTriedPoloziek
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 205)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(450, 24)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BImageComboBoxCoTlacPriKlavese
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 277)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(450, 24)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.CheckEditTriedVzostupne
        Me.LayoutControlItem11.Location = New System.Drawing.Point(450, 205)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(111, 24)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(561, 205)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(130, 24)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(450, 253)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(241, 72)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(252, 325)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(439, 24)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxSposobTlacPoVyst
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 253)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(450, 24)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AppearanceItemCaption.FontSizeDelta = CType(resources.GetObject("EmptySpaceItem4.AppearanceItemCaption.FontSizeDelta"), Integer)
        Me.EmptySpaceItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("EmptySpaceItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.EmptySpaceItem4.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItem4.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItem4.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 27)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 27)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(691, 27)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(88, 0)
        Me.EmptySpaceItem4.TextVisible = True
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CheckEditNeVrchTextDokl
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CheckEditNeSpodTextDokl
        Me.LayoutControlItem4.Location = New System.Drawing.Point(239, 27)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CheckEditnetlacPoznPolozky
        Me.LayoutControlItem6.Location = New System.Drawing.Point(460, 27)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItemTlacitEANPoloziek
        '
        Me.LayoutControlItemTlacitEANPoloziek.Control = Me.CheckEditTlacEANPoloziek
        Me.LayoutControlItemTlacitEANPoloziek.Location = New System.Drawing.Point(239, 51)
        Me.LayoutControlItemTlacitEANPoloziek.Name = "LayoutControlItemTlacitEANPoloziek"
        Me.LayoutControlItemTlacitEANPoloziek.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItemTlacitEANPoloziek.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.CheckEditTalcObrazKarty
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 99)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CheckEditTlacVC
        Me.LayoutControlItem2.Location = New System.Drawing.Point(460, 51)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(450, 27)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 154)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditKoncovka
        Me.LayoutControlItem16.Location = New System.Drawing.Point(239, 147)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(116, 24)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(88, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(229, 27)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 93)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 93)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 154)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SeparatorControl1
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 181)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(691, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.SeparatorControl2
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 229)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(691, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSpinEditPocKopii
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 325)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(252, 24)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BImageComboBoxCoTlacPriAltKlavese
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 301)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(450, 24)
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(160, 20)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'BLayoutControlItemTlacitNazov2
        '
        Me.BLayoutControlItemTlacitNazov2.Control = Me.BCheckEditTlacitNazov2
        Me.BLayoutControlItemTlacitNazov2.Location = New System.Drawing.Point(239, 75)
        Me.BLayoutControlItemTlacitNazov2.Name = "BLayoutControlItemTlacitNazov2"
        Me.BLayoutControlItemTlacitNazov2.Size = New System.Drawing.Size(211, 24)
        Me.BLayoutControlItemTlacitNazov2.TextVisible = False
        '
        'BLayoutControlItemTlacitNazov3
        '
        Me.BLayoutControlItemTlacitNazov3.Control = Me.BCheckEditTlacitNazov3
        Me.BLayoutControlItemTlacitNazov3.Location = New System.Drawing.Point(460, 75)
        Me.BLayoutControlItemTlacitNazov3.Name = "BLayoutControlItemTlacitNazov3"
        Me.BLayoutControlItemTlacitNazov3.Size = New System.Drawing.Size(231, 24)
        Me.BLayoutControlItemTlacitNazov3.TextVisible = False
        '
        'BLayoutControlItemTlacitDisponMnozstvo
        '
        Me.BLayoutControlItemTlacitDisponMnozstvo.Control = Me.BCheckEditTlacitDisponMnozstvo
        Me.BLayoutControlItemTlacitDisponMnozstvo.Location = New System.Drawing.Point(0, 75)
        Me.BLayoutControlItemTlacitDisponMnozstvo.Name = "BLayoutControlItemTlacitDisponMnozstvo"
        Me.BLayoutControlItemTlacitDisponMnozstvo.Size = New System.Drawing.Size(229, 24)
        Me.BLayoutControlItemTlacitDisponMnozstvo.TextVisible = False
        '
        'BLayoutControlItemZjedOD
        '
        Me.BLayoutControlItemZjedOD.Control = Me.BCheckEditZjednodusenaOD
        Me.BLayoutControlItemZjedOD.Location = New System.Drawing.Point(0, 444)
        Me.BLayoutControlItemZjedOD.Name = "BLayoutControlItemZjedOD"
        Me.BLayoutControlItemZjedOD.Size = New System.Drawing.Size(252, 24)
        Me.BLayoutControlItemZjedOD.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(252, 444)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(439, 24)
        '
        'BLayoutControlItemSeparator3
        '
        Me.BLayoutControlItemSeparator3.Control = Me.SeparatorControl3
        Me.BLayoutControlItemSeparator3.Location = New System.Drawing.Point(0, 373)
        Me.BLayoutControlItemSeparator3.MaxSize = New System.Drawing.Size(0, 24)
        Me.BLayoutControlItemSeparator3.MinSize = New System.Drawing.Size(104, 24)
        Me.BLayoutControlItemSeparator3.Name = "BLayoutControlItemSeparator3"
        Me.BLayoutControlItemSeparator3.Size = New System.Drawing.Size(691, 24)
        Me.BLayoutControlItemSeparator3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemSeparator3.TextVisible = False
        '
        'BLayoutControlItemBezCien
        '
        Me.BLayoutControlItemBezCien.Control = Me.BCheckEditTlacBezCien
        Me.BLayoutControlItemBezCien.Location = New System.Drawing.Point(239, 99)
        Me.BLayoutControlItemBezCien.Name = "BLayoutControlItemBezCien"
        Me.BLayoutControlItemBezCien.Size = New System.Drawing.Size(211, 24)
        Me.BLayoutControlItemBezCien.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNetlacKomponenty
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(460, 99)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(231, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlTlacitHmotnost
        '
        Me.LayoutControlTlacitHmotnost.Control = Me.CheckEditTlacitHmotnost
        Me.LayoutControlTlacitHmotnost.Location = New System.Drawing.Point(460, 123)
        Me.LayoutControlTlacitHmotnost.Name = "LayoutControlTlacitHmotnost"
        Me.LayoutControlTlacitHmotnost.Size = New System.Drawing.Size(231, 24)
        Me.LayoutControlTlacitHmotnost.TextVisible = False
        '
        'LayoutControlRozpisVedlMJ
        '
        Me.LayoutControlRozpisVedlMJ.Control = Me.CheckEditRozpisVedlMJ
        Me.LayoutControlRozpisVedlMJ.Location = New System.Drawing.Point(239, 123)
        Me.LayoutControlRozpisVedlMJ.Name = "LayoutControlRozpisVedlMJ"
        Me.LayoutControlRozpisVedlMJ.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlRozpisVedlMJ.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 171)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(229, 10)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BGridLookUpEditPostfix
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(116, 24)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(100, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditTlacitZlavy
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 123)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(229, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(239, 171)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(211, 10)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditZjednotitKopie
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 349)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(691, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'layMnozstvoAlkoholu
        '
        Me.layMnozstvoAlkoholu.Control = Me.BRadioGroupMnozstvoAlkoholu
        Me.layMnozstvoAlkoholu.Location = New System.Drawing.Point(0, 397)
        Me.layMnozstvoAlkoholu.Name = "layMnozstvoAlkoholu"
        Me.layMnozstvoAlkoholu.Size = New System.Drawing.Size(691, 47)
        resources.ApplyResources(Me.layMnozstvoAlkoholu, "layMnozstvoAlkoholu")
        Me.layMnozstvoAlkoholu.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItemOdoslatDokumentNaPodpis
        '
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.Control = Me.BSimpleButtonOdoslatDokumentNaPodpis
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.Location = New System.Drawing.Point(442, 468)
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.Name = "BLayoutControlItemOdoslatDokumentNaPodpis"
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.Size = New System.Drawing.Size(249, 26)
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 468)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(442, 26)
        '
        'BCheckEditKontakt
        '
        Me.BCheckEditKontakt.EnterIndex = CType(0, Long)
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
        Me.BLayoutControlItemKontakt.Location = New System.Drawing.Point(460, 147)
        Me.BLayoutControlItemKontakt.Name = "BLayoutControlItemKontakt"
        Me.BLayoutControlItemKontakt.Size = New System.Drawing.Size(231, 34)
        Me.BLayoutControlItemKontakt.TextVisible = False
        '
        'TlacakODparametre
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "TlacakODparametre"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BRadioGroupMnozstvoAlkoholu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitZlavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRozpisVedlMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacitHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNetlacKomponenty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacBezCien.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZjednodusenaOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitDisponMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitNazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxCoTlacPriAltKlavese.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacVC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKoncovka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditPostfix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTalcObrazKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTriedVzostupne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacEANPoloziek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTriedPoloziek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditnetlacPoznPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditNeSpodTextDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditNeVrchTextDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacCisloTov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxSposobTlacPoVyst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxCoTlacPriKlavese.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTlacitEANPoloziek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitNazov2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitNazov3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitDisponMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZjedOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemBezCien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlTlacitHmotnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlRozpisVedlMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMnozstvoAlkoholu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdoslatDokumentNaPodpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKontakt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKontakt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Public WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents CheckEditTlacCisloTov As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditNeSpodTextDokl As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditNeVrchTextDokl As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditnetlacPoznPolozky As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BImageComboBoxEditTriedPoloziek As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents CheckEditTlacEANPoloziek As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditTriedVzostupne As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditTalcObrazKarty As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BTextEditKoncovka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BGridLookUpEditPostfix As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BImageComboBoxSposobTlacPoVyst As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxCoTlacPriKlavese As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BSpinEditPocKopii As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemTlacitEANPoloziek As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents CheckEditTlacVC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SeparatorControl2 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxCoTlacPriAltKlavese As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitNazov3 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditTlacitNazov2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemTlacitNazov2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTlacitNazov3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitDisponMnozstvo As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemTlacitDisponMnozstvo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZjednodusenaOD As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemZjedOD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SeparatorControl3 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents BLayoutControlItemSeparator3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacBezCien As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemBezCien As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNetlacKomponenty As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditTlacitHmotnost As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlTlacitHmotnost As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditRozpisVedlMJ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlRozpisVedlMJ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditTlacitZlavy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditZjednotitKopie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupMnozstvoAlkoholu As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents layMnozstvoAlkoholu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonOdoslatDokumentNaPodpis As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemOdoslatDokumentNaPodpis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditKontakt As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemKontakt As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakDLparametre
    Inherits TlacakBaseFenrevel



#Region "KOD"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakDLparametre))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditPodpisOdberatela = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPodpisDopravcu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonOdoslatDokumentNaPodpis = New ObneDor.Fw.Win.bSimpleButton()
        Me.BRadioGroupMnozstvoAlkoholu = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckEditNetlacitNuloveCeny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZjednotitKopie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPrevzal = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZrusitX = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSumar = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitKomponenty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitVyrobneCisloACisloVP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitPoradie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitObjednaneDodane = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitSarze = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitHmotnost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNetlacKomponenty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacRozpisDPH = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRozpisVedlMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZlavy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitNazov3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitNazov2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxCoTlacPriAltKlavese = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.CheckEditTlacVC = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTlacEANPoloziek = New DevExpress.XtraEditors.CheckEdit()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BSpinEditPocKopii = New ObneDor.Fw.Win.bSpinEdit()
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
        Me.BCheckEditObojstrannaTlac = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemTlacitNazov2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitNazov3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitSarze = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitVyrobneCisloACisloVP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layMnozstvoAlkoholu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOdoslatDokumentNaPodpis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPodpisDopravcu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPodpisOdberatela = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditKontakt = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemKontakt = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditPodpisOdberatela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodpisDopravcu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupMnozstvoAlkoholu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNetlacitNuloveCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrevzal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZrusitX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSumar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitKomponenty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitVyrobneCisloACisloVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitPoradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitObjednaneDodane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitSarze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNetlacKomponenty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacRozpisDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozpisVedlMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZlavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitNazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxCoTlacPriAltKlavese.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacVC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacEANPoloziek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.BCheckEditObojstrannaTlac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitNazov2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitNazov3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitSarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitVyrobneCisloACisloVP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMnozstvoAlkoholu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdoslatDokumentNaPodpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPodpisDopravcu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPodpisOdberatela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKontakt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKontakt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKontakt)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPodpisOdberatela)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPodpisDopravcu)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOdoslatDokumentNaPodpis)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupMnozstvoAlkoholu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNetlacitNuloveCeny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZjednotitKopie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrevzal)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZrusitX)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSumar)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitKomponenty)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitVyrobneCisloACisloVP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitPoradie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitObjednaneDodane)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitSarze)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNetlacKomponenty)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacRozpisDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozpisVedlMJ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZlavy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitNazov3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitNazov2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxCoTlacPriAltKlavese)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTlacVC)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTlacEANPoloziek)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl2)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocKopii)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditObojstrannaTlac)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(866, 222, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditPodpisOdberatela
        '
        Me.BCheckEditPodpisOdberatela.EnterIndex = 0
        Me.BCheckEditPodpisOdberatela.EnterStop = False
        Me.BCheckEditPodpisOdberatela.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPodpisOdberatela, "BCheckEditPodpisOdberatela")
        Me.BCheckEditPodpisOdberatela.Name = "BCheckEditPodpisOdberatela"
        Me.BCheckEditPodpisOdberatela.Properties.Caption = resources.GetString("BCheckEditPodpisOdberatela.Properties.Caption")
        Me.BCheckEditPodpisOdberatela.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPodpisDopravcu
        '
        Me.BCheckEditPodpisDopravcu.EnterIndex = 0
        Me.BCheckEditPodpisDopravcu.EnterStop = False
        Me.BCheckEditPodpisDopravcu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPodpisDopravcu, "BCheckEditPodpisDopravcu")
        Me.BCheckEditPodpisDopravcu.Name = "BCheckEditPodpisDopravcu"
        Me.BCheckEditPodpisDopravcu.Properties.Caption = resources.GetString("BCheckEditPodpisDopravcu.Properties.Caption")
        Me.BCheckEditPodpisDopravcu.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonOdoslatDokumentNaPodpis
        '
        Me.BSimpleButtonOdoslatDokumentNaPodpis.EnterIndex = 0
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
        Me.BRadioGroupMnozstvoAlkoholu.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.BRadioGroupMnozstvoAlkoholu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNetlacitNuloveCeny
        '
        Me.BCheckEditNetlacitNuloveCeny.EnterIndex = 0
        Me.BCheckEditNetlacitNuloveCeny.EnterStop = False
        Me.BCheckEditNetlacitNuloveCeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNetlacitNuloveCeny, "BCheckEditNetlacitNuloveCeny")
        Me.BCheckEditNetlacitNuloveCeny.Name = "BCheckEditNetlacitNuloveCeny"
        Me.BCheckEditNetlacitNuloveCeny.Properties.Caption = resources.GetString("BCheckEditNetlacitNuloveCeny.Properties.Caption")
        Me.BCheckEditNetlacitNuloveCeny.StyleController = Me.BLayoutControl1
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
        'BCheckEditPrevzal
        '
        Me.BCheckEditPrevzal.EnterIndex = 0
        Me.BCheckEditPrevzal.EnterStop = False
        Me.BCheckEditPrevzal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrevzal, "BCheckEditPrevzal")
        Me.BCheckEditPrevzal.Name = "BCheckEditPrevzal"
        Me.BCheckEditPrevzal.Properties.Caption = resources.GetString("BCheckEditPrevzal.Properties.Caption")
        Me.BCheckEditPrevzal.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZrusitX
        '
        Me.BCheckEditZrusitX.EnterIndex = 0
        Me.BCheckEditZrusitX.EnterStop = False
        Me.BCheckEditZrusitX.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZrusitX, "BCheckEditZrusitX")
        Me.BCheckEditZrusitX.Name = "BCheckEditZrusitX"
        Me.BCheckEditZrusitX.Properties.Caption = resources.GetString("BCheckEditZrusitX.Properties.Caption")
        Me.BCheckEditZrusitX.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSumar
        '
        Me.BCheckEditSumar.EnterIndex = 0
        Me.BCheckEditSumar.EnterStop = False
        Me.BCheckEditSumar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSumar, "BCheckEditSumar")
        Me.BCheckEditSumar.Name = "BCheckEditSumar"
        Me.BCheckEditSumar.Properties.Caption = resources.GetString("BCheckEditSumar.Properties.Caption")
        Me.BCheckEditSumar.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacitKomponenty
        '
        Me.BCheckEditTlacitKomponenty.EnterIndex = 0
        Me.BCheckEditTlacitKomponenty.EnterStop = False
        Me.BCheckEditTlacitKomponenty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitKomponenty, "BCheckEditTlacitKomponenty")
        Me.BCheckEditTlacitKomponenty.Name = "BCheckEditTlacitKomponenty"
        Me.BCheckEditTlacitKomponenty.Properties.Caption = resources.GetString("BCheckEditTlacitKomponenty.Properties.Caption")
        Me.BCheckEditTlacitKomponenty.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacitVyrobneCisloACisloVP
        '
        Me.BCheckEditTlacitVyrobneCisloACisloVP.EnterIndex = 0
        Me.BCheckEditTlacitVyrobneCisloACisloVP.EnterStop = False
        Me.BCheckEditTlacitVyrobneCisloACisloVP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitVyrobneCisloACisloVP, "BCheckEditTlacitVyrobneCisloACisloVP")
        Me.BCheckEditTlacitVyrobneCisloACisloVP.Name = "BCheckEditTlacitVyrobneCisloACisloVP"
        Me.BCheckEditTlacitVyrobneCisloACisloVP.Properties.Caption = resources.GetString("BCheckEditTlacitVyrobneCisloACisloVP.Properties.Caption")
        Me.BCheckEditTlacitVyrobneCisloACisloVP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacitPoradie
        '
        Me.BCheckEditTlacitPoradie.EnterIndex = 0
        Me.BCheckEditTlacitPoradie.EnterStop = False
        Me.BCheckEditTlacitPoradie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitPoradie, "BCheckEditTlacitPoradie")
        Me.BCheckEditTlacitPoradie.Name = "BCheckEditTlacitPoradie"
        Me.BCheckEditTlacitPoradie.Properties.Caption = resources.GetString("BCheckEditTlacitPoradie.Properties.Caption")
        Me.BCheckEditTlacitPoradie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacitObjednaneDodane
        '
        Me.BCheckEditTlacitObjednaneDodane.EnterIndex = 0
        Me.BCheckEditTlacitObjednaneDodane.EnterStop = False
        Me.BCheckEditTlacitObjednaneDodane.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitObjednaneDodane, "BCheckEditTlacitObjednaneDodane")
        Me.BCheckEditTlacitObjednaneDodane.Name = "BCheckEditTlacitObjednaneDodane"
        Me.BCheckEditTlacitObjednaneDodane.Properties.Caption = resources.GetString("BCheckEditTlacitObjednaneDodane.Properties.Caption")
        Me.BCheckEditTlacitObjednaneDodane.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacitSarze
        '
        Me.BCheckEditTlacitSarze.EnterIndex = 0
        Me.BCheckEditTlacitSarze.EnterStop = False
        Me.BCheckEditTlacitSarze.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitSarze, "BCheckEditTlacitSarze")
        Me.BCheckEditTlacitSarze.Name = "BCheckEditTlacitSarze"
        Me.BCheckEditTlacitSarze.Properties.Caption = resources.GetString("BCheckEditTlacitSarze.Properties.Caption")
        Me.BCheckEditTlacitSarze.StyleController = Me.BLayoutControl1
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
        'BCheckEditTlacRozpisDPH
        '
        Me.BCheckEditTlacRozpisDPH.EnterIndex = 0
        Me.BCheckEditTlacRozpisDPH.EnterStop = False
        Me.BCheckEditTlacRozpisDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacRozpisDPH, "BCheckEditTlacRozpisDPH")
        Me.BCheckEditTlacRozpisDPH.Name = "BCheckEditTlacRozpisDPH"
        Me.BCheckEditTlacRozpisDPH.Properties.Caption = resources.GetString("BCheckEditTlacRozpisDPH.Properties.Caption")
        Me.BCheckEditTlacRozpisDPH.StyleController = Me.BLayoutControl1
        '
        'BCheckEditRozpisVedlMJ
        '
        Me.BCheckEditRozpisVedlMJ.EnterIndex = 0
        Me.BCheckEditRozpisVedlMJ.EnterStop = False
        Me.BCheckEditRozpisVedlMJ.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditRozpisVedlMJ, "BCheckEditRozpisVedlMJ")
        Me.BCheckEditRozpisVedlMJ.Name = "BCheckEditRozpisVedlMJ"
        Me.BCheckEditRozpisVedlMJ.Properties.Caption = resources.GetString("BCheckEditRozpisVedlMJ.Properties.Caption")
        Me.BCheckEditRozpisVedlMJ.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZlavy
        '
        Me.BCheckEditZlavy.EnterIndex = 0
        Me.BCheckEditZlavy.EnterStop = False
        Me.BCheckEditZlavy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZlavy, "BCheckEditZlavy")
        Me.BCheckEditZlavy.Name = "BCheckEditZlavy"
        Me.BCheckEditZlavy.Properties.Caption = resources.GetString("BCheckEditZlavy.Properties.Caption")
        Me.BCheckEditZlavy.StyleController = Me.BLayoutControl1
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
        'CheckEditTlacVC
        '
        resources.ApplyResources(Me.CheckEditTlacVC, "CheckEditTlacVC")
        Me.CheckEditTlacVC.Name = "CheckEditTlacVC"
        Me.CheckEditTlacVC.Properties.Caption = resources.GetString("CheckEditTlacVC.Properties.Caption")
        Me.CheckEditTlacVC.StyleController = Me.BLayoutControl1
        '
        'CheckEditTlacEANPoloziek
        '
        resources.ApplyResources(Me.CheckEditTlacEANPoloziek, "CheckEditTlacEANPoloziek")
        Me.CheckEditTlacEANPoloziek.Name = "CheckEditTlacEANPoloziek"
        Me.CheckEditTlacEANPoloziek.Properties.Caption = resources.GetString("CheckEditTlacEANPoloziek.Properties.Caption")
        Me.CheckEditTlacEANPoloziek.StyleController = Me.BLayoutControl1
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
        'BSpinEditPocKopii
        '
        resources.ApplyResources(Me.BSpinEditPocKopii, "BSpinEditPocKopii")
        Me.BSpinEditPocKopii.Name = "BSpinEditPocKopii"
        Me.BSpinEditPocKopii.NoUpAndDown = True
        Me.BSpinEditPocKopii.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPocKopii.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPocKopii.StyleController = Me.BLayoutControl1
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
        'BCheckEditObojstrannaTlac
        '
        Me.BCheckEditObojstrannaTlac.EnterIndex = 0
        Me.BCheckEditObojstrannaTlac.EnterStop = False
        Me.BCheckEditObojstrannaTlac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditObojstrannaTlac, "BCheckEditObojstrannaTlac")
        Me.BCheckEditObojstrannaTlac.Name = "BCheckEditObojstrannaTlac"
        Me.BCheckEditObojstrannaTlac.Properties.Caption = resources.GetString("BCheckEditObojstrannaTlac.Properties.Caption")
        Me.BCheckEditObojstrannaTlac.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.EmptySpaceItem5, Me.LayoutControlItem8, Me.EmptySpaceItem6, Me.LayoutControlItem5, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItem9, Me.EmptySpaceItem9, Me.LayoutControlItem15, Me.LayoutControlItem7, Me.LayoutControlItem11, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.LayoutControlItem12, Me.LayoutControlItem6, Me.LayoutControlItem13, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem10, Me.EmptySpaceItem8, Me.BLayoutControlItemTlacitNazov2, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItemTlacitNazov3, Me.LayoutControlItem14, Me.BLayoutControlItemTlacitSarze, Me.BLayoutControlItem8, Me.LayoutControlItem16, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItemTlacitVyrobneCisloACisloVP, Me.BEmptySpaceItem2, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem13, Me.BLayoutControlItem12, Me.BLayoutControlItem14, Me.BEmptySpaceItem1, Me.BEmptySpaceItem3, Me.layMnozstvoAlkoholu, Me.BLayoutControlItemOdoslatDokumentNaPodpis, Me.BLayoutControlItemPodpisDopravcu, Me.BLayoutControlItemPodpisOdberatela, Me.BLayoutControlItemKontakt})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(628, 530)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CheckEditTlacCisloTov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(219, 24)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CheckEditNeSpodTextDokl
        Me.LayoutControlItem4.Location = New System.Drawing.Point(229, 27)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AppearanceItemCaption.FontSizeDelta = CType(resources.GetObject("EmptySpaceItem5.AppearanceItemCaption.FontSizeDelta"), Integer)
        Me.EmptySpaceItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("EmptySpaceItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.EmptySpaceItem5.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItem5.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItem5.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 27)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 27)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(608, 27)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(141, 0)
        Me.EmptySpaceItem5.TextVisible = True
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BImageComboBoxCoTlacPriKlavese
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 339)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(411, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(141, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(411, 315)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(197, 48)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxSposobTlacPoVyst
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 315)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(411, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(141, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CheckEditNeVrchTextDokl
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(219, 24)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.SeparatorControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 291)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(608, 24)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSpinEditPocKopii
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 387)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(248, 24)
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(141, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(248, 387)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(360, 24)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BGridLookUpEditPostfix
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 171)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(219, 24)
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(100, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BImageComboBoxEditTriedPoloziek
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 267)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(411, 24)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(141, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.CheckEditTriedVzostupne
        Me.LayoutControlItem11.Location = New System.Drawing.Point(411, 267)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(57, 24)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(468, 267)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(140, 24)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(219, 27)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 216)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.SeparatorControl2
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 243)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(608, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CheckEditnetlacPoznPolozky
        Me.LayoutControlItem6.Location = New System.Drawing.Point(410, 27)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.CheckEditTlacEANPoloziek
        Me.LayoutControlItem13.Location = New System.Drawing.Point(229, 51)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.CheckEditTlacVC
        Me.LayoutControlItem17.Location = New System.Drawing.Point(410, 51)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BImageComboBoxCoTlacPriAltKlavese
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 363)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(608, 24)
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(141, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.CheckEditTlacCenuPoloziek
        Me.LayoutControlItem10.Location = New System.Drawing.Point(229, 99)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(400, 27)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 216)
        '
        'BLayoutControlItemTlacitNazov2
        '
        Me.BLayoutControlItemTlacitNazov2.Control = Me.BCheckEditTlacitNazov2
        Me.BLayoutControlItemTlacitNazov2.Location = New System.Drawing.Point(0, 75)
        Me.BLayoutControlItemTlacitNazov2.Name = "BLayoutControlItemTlacitNazov2"
        Me.BLayoutControlItemTlacitNazov2.Size = New System.Drawing.Size(219, 24)
        Me.BLayoutControlItemTlacitNazov2.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditZlavy
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 99)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(219, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditRozpisVedlMJ
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(229, 123)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(171, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditTlacRozpisDPH
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(410, 75)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(198, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditNetlacKomponenty
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(410, 99)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(198, 24)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditTlacitHmotnost
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(410, 123)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(198, 24)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItemTlacitNazov3
        '
        Me.BLayoutControlItemTlacitNazov3.Control = Me.BCheckEditTlacitNazov3
        Me.BLayoutControlItemTlacitNazov3.Location = New System.Drawing.Point(229, 75)
        Me.BLayoutControlItemTlacitNazov3.Name = "BLayoutControlItemTlacitNazov3"
        Me.BLayoutControlItemTlacitNazov3.Size = New System.Drawing.Size(171, 24)
        Me.BLayoutControlItemTlacitNazov3.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.CheckEditTalcObrazKarty
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(219, 24)
        Me.LayoutControlItem14.TextVisible = False
        '
        'BLayoutControlItemTlacitSarze
        '
        Me.BLayoutControlItemTlacitSarze.Control = Me.BCheckEditTlacitSarze
        Me.BLayoutControlItemTlacitSarze.Location = New System.Drawing.Point(410, 147)
        Me.BLayoutControlItemTlacitSarze.Name = "BLayoutControlItemTlacitSarze"
        Me.BLayoutControlItemTlacitSarze.Size = New System.Drawing.Size(198, 24)
        Me.BLayoutControlItemTlacitSarze.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditObojstrannaTlac
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 435)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(219, 24)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditKoncovka
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 195)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(219, 24)
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(141, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditTlacitObjednaneDodane
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(229, 147)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(171, 24)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditTlacitPoradie
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(410, 171)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(198, 24)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItemTlacitVyrobneCisloACisloVP
        '
        Me.BLayoutControlItemTlacitVyrobneCisloACisloVP.Control = Me.BCheckEditTlacitVyrobneCisloACisloVP
        Me.BLayoutControlItemTlacitVyrobneCisloACisloVP.Location = New System.Drawing.Point(229, 171)
        Me.BLayoutControlItemTlacitVyrobneCisloACisloVP.Name = "BLayoutControlItemTlacitVyrobneCisloACisloVP"
        Me.BLayoutControlItemTlacitVyrobneCisloACisloVP.Size = New System.Drawing.Size(171, 24)
        Me.BLayoutControlItemTlacitVyrobneCisloACisloVP.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 219)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(219, 24)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditTlacitKomponenty
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(410, 195)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(198, 24)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCheckEditSumar
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(410, 219)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(198, 24)
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCheckEditZrusitX
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 459)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(219, 24)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCheckEditPrevzal
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(229, 195)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(171, 24)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCheckEditZjednotitKopie
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 411)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(219, 24)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BCheckEditNetlacitNuloveCeny
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 147)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(219, 24)
        Me.BLayoutControlItem14.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(219, 411)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 72)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(229, 450)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(379, 33)
        '
        'layMnozstvoAlkoholu
        '
        Me.layMnozstvoAlkoholu.Control = Me.BRadioGroupMnozstvoAlkoholu
        Me.layMnozstvoAlkoholu.Location = New System.Drawing.Point(229, 411)
        Me.layMnozstvoAlkoholu.Name = "layMnozstvoAlkoholu"
        Me.layMnozstvoAlkoholu.Size = New System.Drawing.Size(379, 39)
        resources.ApplyResources(Me.layMnozstvoAlkoholu, "layMnozstvoAlkoholu")
        Me.layMnozstvoAlkoholu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layMnozstvoAlkoholu.TextSize = New System.Drawing.Size(88, 13)
        Me.layMnozstvoAlkoholu.TextToControlDistance = 5
        '
        'BLayoutControlItemOdoslatDokumentNaPodpis
        '
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.Control = Me.BSimpleButtonOdoslatDokumentNaPodpis
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.Location = New System.Drawing.Point(424, 483)
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.Name = "BLayoutControlItemOdoslatDokumentNaPodpis"
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.OptionsToolTip.ToolTip = resources.GetString("resource.ToolTip")
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.Size = New System.Drawing.Size(184, 27)
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.TextVisible = False
        '
        'BLayoutControlItemPodpisDopravcu
        '
        Me.BLayoutControlItemPodpisDopravcu.Control = Me.BCheckEditPodpisDopravcu
        Me.BLayoutControlItemPodpisDopravcu.Location = New System.Drawing.Point(0, 483)
        Me.BLayoutControlItemPodpisDopravcu.Name = "BLayoutControlItemPodpisDopravcu"
        Me.BLayoutControlItemPodpisDopravcu.Size = New System.Drawing.Size(195, 27)
        Me.BLayoutControlItemPodpisDopravcu.TextVisible = False
        '
        'BLayoutControlItemPodpisOdberatela
        '
        Me.BLayoutControlItemPodpisOdberatela.Control = Me.BCheckEditPodpisOdberatela
        Me.BLayoutControlItemPodpisOdberatela.Location = New System.Drawing.Point(195, 483)
        Me.BLayoutControlItemPodpisOdberatela.Name = "BLayoutControlItemPodpisOdberatela"
        Me.BLayoutControlItemPodpisOdberatela.Size = New System.Drawing.Size(229, 27)
        Me.BLayoutControlItemPodpisOdberatela.TextVisible = False
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(0, 483)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(643, 12)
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
        resources.ApplyResources(Me.BLayoutControlItemKontakt, "BLayoutControlItemKontakt")
        Me.BLayoutControlItemKontakt.Location = New System.Drawing.Point(229, 219)
        Me.BLayoutControlItemKontakt.Name = "BLayoutControlItemKontakt"
        Me.BLayoutControlItemKontakt.Size = New System.Drawing.Size(171, 24)
        Me.BLayoutControlItemKontakt.TextVisible = False
        '
        'TlacakDLparametre
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "TlacakDLparametre"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditPodpisOdberatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodpisDopravcu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupMnozstvoAlkoholu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNetlacitNuloveCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrevzal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZrusitX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSumar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitKomponenty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitVyrobneCisloACisloVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitPoradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitObjednaneDodane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitSarze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNetlacKomponenty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacRozpisDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozpisVedlMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZlavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitNazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxCoTlacPriAltKlavese.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacVC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacEANPoloziek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.BCheckEditObojstrannaTlac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitNazov2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitNazov3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitSarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitVyrobneCisloACisloVP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMnozstvoAlkoholu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdoslatDokumentNaPodpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPodpisDopravcu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPodpisOdberatela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKontakt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKontakt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


#End Region

End Class
End Namespace

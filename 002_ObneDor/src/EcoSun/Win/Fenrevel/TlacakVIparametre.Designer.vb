Imports System.Drawing
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class TlacakVIparametre
    Inherits ObneDor.EcoSun.Win.Fenrevel.TlacakBaseFenrevel

    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakVIparametre))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditPodpisNajomcu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPodpisDopravcu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonOdoslatDokumentNaPodpis = New ObneDor.Fw.Win.bSimpleButton()
        Me.BRadioGroupMnozstvoAlkoholu = New ObneDor.Fw.Win.bRadioGroup()
        Me.BSpinEditPocKopii = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCheckEditZjednotitKopie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditUctovnyPredpis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRozpisVedlMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitHmotnost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitSarze = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitZakazky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditZdanenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditCenovaHladina = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditTlacPredajCeny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitPoradie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitCeny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitNazov2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxCoTlacPriAltKlavese = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.CheckEditTlacVC = New ObneDor.Fw.Win.bCheckEdit()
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
        Me.BCheckEditTlacitNazov3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.SeparatorControl21 = New DevExpress.XtraEditors.SeparatorControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTlacitEANPoloziek = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemPoradie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemZakazky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTlacitHmotnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitUctoPredpis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layMnozstvoAlkoholu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOdoslatDokumentNaPodpis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPodpisDopravcu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPodpisNajomcu = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditPodpisNajomcu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodpisDopravcu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupMnozstvoAlkoholu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUctovnyPredpis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozpisVedlMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitSarze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitZakazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZdanenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCenovaHladina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacPredajCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitPoradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.BCheckEditTlacitNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTlacitEANPoloziek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoradie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZakazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitHmotnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitUctoPredpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMnozstvoAlkoholu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdoslatDokumentNaPodpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPodpisDopravcu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPodpisNajomcu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPodpisNajomcu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPodpisDopravcu)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOdoslatDokumentNaPodpis)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupMnozstvoAlkoholu)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocKopii)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZjednotitKopie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUctovnyPredpis)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozpisVedlMJ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitSarze)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitZakazky)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZdanenie)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditCenovaHladina)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacPredajCeny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitPoradie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitCeny)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitNazov3)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl21)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(808, 225, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditPodpisNajomcu
        '
        Me.BCheckEditPodpisNajomcu.EnterIndex = 0
        Me.BCheckEditPodpisNajomcu.EnterStop = False
        Me.BCheckEditPodpisNajomcu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPodpisNajomcu, "BCheckEditPodpisNajomcu")
        Me.BCheckEditPodpisNajomcu.Name = "BCheckEditPodpisNajomcu"
        Me.BCheckEditPodpisNajomcu.Properties.Caption = resources.GetString("BCheckEditPodpisNajomcu.Properties.Caption")
        Me.BCheckEditPodpisNajomcu.StyleController = Me.BLayoutControl1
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
        Me.BRadioGroupMnozstvoAlkoholu.StyleController = Me.BLayoutControl1
        '
        'BSpinEditPocKopii
        '
        resources.ApplyResources(Me.BSpinEditPocKopii, "BSpinEditPocKopii")
        Me.BSpinEditPocKopii.Name = "BSpinEditPocKopii"
        Me.BSpinEditPocKopii.NoUpAndDown = True
        Me.BSpinEditPocKopii.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPocKopii.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPocKopii.StyleController = Me.BLayoutControl1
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
        'BCheckEditUctovnyPredpis
        '
        Me.BCheckEditUctovnyPredpis.EnterIndex = 0
        Me.BCheckEditUctovnyPredpis.EnterStop = False
        Me.BCheckEditUctovnyPredpis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUctovnyPredpis, "BCheckEditUctovnyPredpis")
        Me.BCheckEditUctovnyPredpis.Name = "BCheckEditUctovnyPredpis"
        Me.BCheckEditUctovnyPredpis.Properties.Caption = resources.GetString("BCheckEditUctovnyPredpis.Properties.Caption")
        Me.BCheckEditUctovnyPredpis.StyleController = Me.BLayoutControl1
        '
        'BCheckEditRozpisVedlMJ
        '
        Me.BCheckEditRozpisVedlMJ.EnterIndex = 0
        Me.BCheckEditRozpisVedlMJ.EnterStop = False
        Me.BCheckEditRozpisVedlMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRozpisVedlMJ, "BCheckEditRozpisVedlMJ")
        Me.BCheckEditRozpisVedlMJ.Name = "BCheckEditRozpisVedlMJ"
        Me.BCheckEditRozpisVedlMJ.Properties.Caption = resources.GetString("BCheckEditRozpisVedlMJ.Properties.Caption")
        Me.BCheckEditRozpisVedlMJ.StyleController = Me.BLayoutControl1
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
        'BCheckEditTlacitZakazky
        '
        Me.BCheckEditTlacitZakazky.EnterIndex = 0
        Me.BCheckEditTlacitZakazky.EnterStop = False
        Me.BCheckEditTlacitZakazky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitZakazky, "BCheckEditTlacitZakazky")
        Me.BCheckEditTlacitZakazky.Name = "BCheckEditTlacitZakazky"
        Me.BCheckEditTlacitZakazky.Properties.Caption = resources.GetString("BCheckEditTlacitZakazky.Properties.Caption")
        Me.BCheckEditTlacitZakazky.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditZdanenie
        '
        Me.BImageComboBoxEditZdanenie.EnterIndex = 0
        Me.BImageComboBoxEditZdanenie.EnterStop = False
        Me.BImageComboBoxEditZdanenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZdanenie, "BImageComboBoxEditZdanenie")
        Me.BImageComboBoxEditZdanenie.Name = "BImageComboBoxEditZdanenie"
        Me.BImageComboBoxEditZdanenie.NoUpAndDown = True
        Me.BImageComboBoxEditZdanenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZdanenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZdanenie.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditCenovaHladina
        '
        Me.BImageComboBoxEditCenovaHladina.EnterIndex = 0
        Me.BImageComboBoxEditCenovaHladina.EnterStop = False
        Me.BImageComboBoxEditCenovaHladina.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditCenovaHladina, "BImageComboBoxEditCenovaHladina")
        Me.BImageComboBoxEditCenovaHladina.Name = "BImageComboBoxEditCenovaHladina"
        Me.BImageComboBoxEditCenovaHladina.NoUpAndDown = True
        Me.BImageComboBoxEditCenovaHladina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditCenovaHladina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditCenovaHladina.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacPredajCeny
        '
        Me.BCheckEditTlacPredajCeny.EnterIndex = 0
        Me.BCheckEditTlacPredajCeny.EnterStop = False
        Me.BCheckEditTlacPredajCeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacPredajCeny, "BCheckEditTlacPredajCeny")
        Me.BCheckEditTlacPredajCeny.Name = "BCheckEditTlacPredajCeny"
        Me.BCheckEditTlacPredajCeny.Properties.Caption = resources.GetString("BCheckEditTlacPredajCeny.Properties.Caption")
        Me.BCheckEditTlacPredajCeny.StyleController = Me.BLayoutControl1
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
        'BCheckEditTlacitCeny
        '
        Me.BCheckEditTlacitCeny.EnterIndex = 0
        Me.BCheckEditTlacitCeny.EnterStop = False
        Me.BCheckEditTlacitCeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitCeny, "BCheckEditTlacitCeny")
        Me.BCheckEditTlacitCeny.Name = "BCheckEditTlacitCeny"
        Me.BCheckEditTlacitCeny.Properties.Caption = resources.GetString("BCheckEditTlacitCeny.Properties.Caption")
        Me.BCheckEditTlacitCeny.StyleController = Me.BLayoutControl1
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
        'CheckEditTlacVC
        '
        Me.CheckEditTlacVC.EnterIndex = 0
        Me.CheckEditTlacVC.EnterStop = False
        Me.CheckEditTlacVC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.CheckEditTlacVC, "CheckEditTlacVC")
        Me.CheckEditTlacVC.Name = "CheckEditTlacVC"
        Me.CheckEditTlacVC.Properties.Caption = resources.GetString("CheckEditTlacVC.Properties.Caption")
        Me.CheckEditTlacVC.StyleController = Me.BLayoutControl1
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
        'CheckEditTlacEANPoloziek
        '
        resources.ApplyResources(Me.CheckEditTlacEANPoloziek, "CheckEditTlacEANPoloziek")
        Me.CheckEditTlacEANPoloziek.Name = "CheckEditTlacEANPoloziek"
        Me.CheckEditTlacEANPoloziek.Properties.Caption = resources.GetString("CheckEditTlacEANPoloziek.Properties.Caption")
        Me.CheckEditTlacEANPoloziek.StyleController = Me.BLayoutControl1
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
        'SeparatorControl21
        '
        resources.ApplyResources(Me.SeparatorControl21, "SeparatorControl21")
        Me.SeparatorControl21.Name = "SeparatorControl21"
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem5, Me.EmptySpaceItem7, Me.LayoutControlItem11, Me.EmptySpaceItem3, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem4, Me.LayoutControlItem6, Me.LayoutControlItemTlacitEANPoloziek, Me.LayoutControlItem2, Me.LayoutControlItem15, Me.EmptySpaceItem11, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem8, Me.BLayoutControlItemPoradie, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.LayoutControlItem14, Me.BLayoutControlItem3, Me.BLayoutControlItemZakazky, Me.BLayoutControlItem7, Me.LayoutControlItem16, Me.EmptySpaceItem5, Me.BLayoutControlItemTlacitHmotnost, Me.BLayoutControlItem6, Me.BLayoutControlItem8, Me.BLayoutControlItemTlacitUctoPredpis, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BEmptySpaceItem1, Me.LayoutControlItem9, Me.layMnozstvoAlkoholu, Me.BLayoutControlItemOdoslatDokumentNaPodpis, Me.BLayoutControlItemPodpisDopravcu, Me.BLayoutControlItemPodpisNajomcu})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(627, 493)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CheckEditTlacCisloTov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(172, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BImageComboBoxEditTriedPoloziek
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 229)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(374, 24)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BImageComboBoxCoTlacPriKlavese
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 301)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(374, 24)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxSposobTlacPoVyst
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 277)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(374, 24)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(374, 277)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(233, 72)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.CheckEditTriedVzostupne
        Me.LayoutControlItem11.Location = New System.Drawing.Point(374, 229)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(54, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(428, 229)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(179, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CheckEditNeVrchTextDokl
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(172, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CheckEditNeSpodTextDokl
        Me.LayoutControlItem4.Location = New System.Drawing.Point(182, 27)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.AppearanceItemCaption.FontSizeDelta = CType(resources.GetObject("EmptySpaceItem4.AppearanceItemCaption.FontSizeDelta"), Integer)
        Me.EmptySpaceItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("EmptySpaceItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.EmptySpaceItem4.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItem4.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItem4.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 27)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 27)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(607, 27)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(88, 0)
        Me.EmptySpaceItem4.TextVisible = True
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CheckEditnetlacPoznPolozky
        Me.LayoutControlItem6.Location = New System.Drawing.Point(380, 27)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(227, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItemTlacitEANPoloziek
        '
        Me.LayoutControlItemTlacitEANPoloziek.Control = Me.CheckEditTlacEANPoloziek
        Me.LayoutControlItemTlacitEANPoloziek.Location = New System.Drawing.Point(182, 51)
        Me.LayoutControlItemTlacitEANPoloziek.Name = "LayoutControlItemTlacitEANPoloziek"
        Me.LayoutControlItemTlacitEANPoloziek.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItemTlacitEANPoloziek.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTlacitEANPoloziek.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CheckEditTlacVC
        Me.LayoutControlItem2.Location = New System.Drawing.Point(380, 51)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(227, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BGridLookUpEditPostfix
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(172, 24)
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(88, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(172, 27)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 178)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SeparatorControl1
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 205)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.SeparatorControl2
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 253)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BImageComboBoxCoTlacPriAltKlavese
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 325)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(374, 24)
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(160, 20)
        Me.LayoutControlItem13.TextToControlDistance = 5
        Me.LayoutControlItem13.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditTlacitNazov2
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 75)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(172, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditTlacitCeny
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(182, 99)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(188, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(370, 27)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 178)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPoradie
        '
        Me.BLayoutControlItemPoradie.Control = Me.BCheckEditTlacitPoradie
        Me.BLayoutControlItemPoradie.Location = New System.Drawing.Point(380, 75)
        Me.BLayoutControlItemPoradie.Name = "BLayoutControlItemPoradie"
        Me.BLayoutControlItemPoradie.Size = New System.Drawing.Size(227, 24)
        Me.BLayoutControlItemPoradie.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPoradie.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditTlacPredajCeny
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 99)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(172, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BImageComboBoxEditCenovaHladina
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(182, 147)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(188, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.CheckEditTalcObrazKarty
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(172, 24)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditTlacitNazov3
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(182, 75)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(188, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItemZakazky
        '
        Me.BLayoutControlItemZakazky.Control = Me.BCheckEditTlacitZakazky
        Me.BLayoutControlItemZakazky.Location = New System.Drawing.Point(380, 99)
        Me.BLayoutControlItemZakazky.Name = "BLayoutControlItemZakazky"
        Me.BLayoutControlItemZakazky.Size = New System.Drawing.Size(227, 24)
        Me.BLayoutControlItemZakazky.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZakazky.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditTlacitSarze
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(182, 123)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(188, 24)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditKoncovka
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 171)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(172, 34)
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(88, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(380, 195)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(227, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemTlacitHmotnost
        '
        Me.BLayoutControlItemTlacitHmotnost.Control = Me.BCheckEditTlacitHmotnost
        Me.BLayoutControlItemTlacitHmotnost.Location = New System.Drawing.Point(380, 123)
        Me.BLayoutControlItemTlacitHmotnost.Name = "BLayoutControlItemTlacitHmotnost"
        Me.BLayoutControlItemTlacitHmotnost.Size = New System.Drawing.Size(227, 24)
        Me.BLayoutControlItemTlacitHmotnost.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTlacitHmotnost.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BImageComboBoxEditZdanenie
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(182, 171)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(188, 34)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditRozpisVedlMJ
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(380, 147)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(227, 24)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItemTlacitUctoPredpis
        '
        Me.BLayoutControlItemTlacitUctoPredpis.Control = Me.BCheckEditUctovnyPredpis
        Me.BLayoutControlItemTlacitUctoPredpis.Location = New System.Drawing.Point(380, 171)
        Me.BLayoutControlItemTlacitUctoPredpis.Name = "BLayoutControlItemTlacitUctoPredpis"
        Me.BLayoutControlItemTlacitUctoPredpis.Size = New System.Drawing.Size(227, 24)
        resources.ApplyResources(Me.BLayoutControlItemTlacitUctoPredpis, "BLayoutControlItemTlacitUctoPredpis")
        Me.BLayoutControlItemTlacitUctoPredpis.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTlacitUctoPredpis.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditZjednotitKopie
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 373)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(607, 24)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BSpinEditPocKopii
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 349)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(114, 24)
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(52, 13)
        Me.BLayoutControlItem10.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(114, 349)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(493, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.SeparatorControl21
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 397)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'layMnozstvoAlkoholu
        '
        Me.layMnozstvoAlkoholu.Control = Me.BRadioGroupMnozstvoAlkoholu
        Me.layMnozstvoAlkoholu.Location = New System.Drawing.Point(0, 421)
        Me.layMnozstvoAlkoholu.Name = "layMnozstvoAlkoholu"
        Me.layMnozstvoAlkoholu.Size = New System.Drawing.Size(607, 26)
        resources.ApplyResources(Me.layMnozstvoAlkoholu, "layMnozstvoAlkoholu")
        Me.layMnozstvoAlkoholu.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItemOdoslatDokumentNaPodpis
        '
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.Control = Me.BSimpleButtonOdoslatDokumentNaPodpis
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.Location = New System.Drawing.Point(370, 447)
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.Name = "BLayoutControlItemOdoslatDokumentNaPodpis"
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.OptionsToolTip.ToolTip = resources.GetString("resource.ToolTip")
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.Size = New System.Drawing.Size(237, 26)
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOdoslatDokumentNaPodpis.TextVisible = False
        '
        'BLayoutControlItemPodpisDopravcu
        '
        Me.BLayoutControlItemPodpisDopravcu.Control = Me.BCheckEditPodpisDopravcu
        Me.BLayoutControlItemPodpisDopravcu.Location = New System.Drawing.Point(0, 447)
        Me.BLayoutControlItemPodpisDopravcu.Name = "BLayoutControlItemPodpisDopravcu"
        Me.BLayoutControlItemPodpisDopravcu.Size = New System.Drawing.Size(167, 26)
        Me.BLayoutControlItemPodpisDopravcu.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPodpisDopravcu.TextVisible = False
        '
        'BLayoutControlItemPodpisNajomcu
        '
        Me.BLayoutControlItemPodpisNajomcu.Control = Me.BCheckEditPodpisNajomcu
        Me.BLayoutControlItemPodpisNajomcu.Location = New System.Drawing.Point(167, 447)
        Me.BLayoutControlItemPodpisNajomcu.Name = "BLayoutControlItemPodpisNajomcu"
        Me.BLayoutControlItemPodpisNajomcu.Size = New System.Drawing.Size(203, 26)
        Me.BLayoutControlItemPodpisNajomcu.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPodpisNajomcu.TextVisible = False
        '
        'TlacakVIparametre
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "TlacakVIparametre"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditPodpisNajomcu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodpisDopravcu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupMnozstvoAlkoholu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUctovnyPredpis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozpisVedlMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitSarze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitZakazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZdanenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCenovaHladina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacPredajCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitPoradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.BCheckEditTlacitNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTlacitEANPoloziek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoradie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZakazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitHmotnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitUctoPredpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMnozstvoAlkoholu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdoslatDokumentNaPodpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPodpisDopravcu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPodpisNajomcu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace

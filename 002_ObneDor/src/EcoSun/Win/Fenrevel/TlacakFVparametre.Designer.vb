Namespace EcoSun.Win.Fenrevel
Partial Class TlacakFVparametre
    Inherits ObneDor.EcoSun.Win.Fenrevel.TlacakBaseFenrevel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakFVparametre))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditTlacitCisloDL = New ObneDor.Fw.Win.bCheckEdit()
        Me.BRadioGroupMnozstvoAlhoholu = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckEditSpojitPrilohy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNetlacitNulove = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZjednotitKopie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZrusitX = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRenviniaVC = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZlucitPolozky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitSarze = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitColnySadzobnik = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditObojstrannaTlac = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitHmotnost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNetlacKomponenty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditQRIbaPrevodPrikaz = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRozpisVedlMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZlavy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAjLikvidList = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditLikvidacny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitPoradie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitNazov3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitNazov2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacQR = New ObneDor.Fw.Win.bCheckEdit()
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
        Me.BSpinEditPocKopii = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCheckEditTlacitKrajinuPovodu = New ObneDor.Fw.Win.bCheckEdit()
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
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemPoradie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemLikvidacny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZlavy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemRenviniaVC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layMnozstvoAlkoholu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditKontakt = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemKontakt = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditTlacitCisloDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupMnozstvoAlhoholu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSpojitPrilohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNetlacitNulove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZrusitX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRenviniaVC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZlucitPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitSarze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitColnySadzobnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditObojstrannaTlac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNetlacKomponenty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditQRIbaPrevodPrikaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozpisVedlMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZlavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAjLikvidList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLikvidacny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitPoradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitNazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacQR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.BCheckEditTlacitKrajinuPovodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoradie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLikvidacny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRenviniaVC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMnozstvoAlkoholu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKontakt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKontakt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKontakt)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitCisloDL)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupMnozstvoAlhoholu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSpojitPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNetlacitNulove)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZjednotitKopie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZrusitX)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRenviniaVC)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZlucitPolozky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitSarze)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitColnySadzobnik)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditObojstrannaTlac)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNetlacKomponenty)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditQRIbaPrevodPrikaz)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozpisVedlMJ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZlavy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAjLikvidList)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLikvidacny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitPoradie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitNazov3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitNazov2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacQR)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitKrajinuPovodu)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(808, 224, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditTlacitCisloDL
        '
        Me.BCheckEditTlacitCisloDL.EnterIndex = 0
        Me.BCheckEditTlacitCisloDL.EnterStop = False
        Me.BCheckEditTlacitCisloDL.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditTlacitCisloDL, "BCheckEditTlacitCisloDL")
        Me.BCheckEditTlacitCisloDL.Name = "BCheckEditTlacitCisloDL"
        Me.BCheckEditTlacitCisloDL.Properties.Caption = resources.GetString("BCheckEditTlacitCisloDL.Properties.Caption")
        Me.BCheckEditTlacitCisloDL.StyleController = Me.BLayoutControl1
        '
        'BRadioGroupMnozstvoAlhoholu
        '
        Me.BRadioGroupMnozstvoAlhoholu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupMnozstvoAlhoholu, "BRadioGroupMnozstvoAlhoholu")
        Me.BRadioGroupMnozstvoAlhoholu.Name = "BRadioGroupMnozstvoAlhoholu"
        Me.BRadioGroupMnozstvoAlhoholu.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupMnozstvoAlhoholu.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupMnozstvoAlhoholu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupMnozstvoAlhoholu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSpojitPrilohy
        '
        Me.BCheckEditSpojitPrilohy.EnterIndex = 0
        Me.BCheckEditSpojitPrilohy.EnterStop = False
        Me.BCheckEditSpojitPrilohy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSpojitPrilohy, "BCheckEditSpojitPrilohy")
        Me.BCheckEditSpojitPrilohy.Name = "BCheckEditSpojitPrilohy"
        Me.BCheckEditSpojitPrilohy.Properties.Caption = resources.GetString("BCheckEditSpojitPrilohy.Properties.Caption")
        Me.BCheckEditSpojitPrilohy.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNetlacitNulove
        '
        Me.BCheckEditNetlacitNulove.EnterIndex = 0
        Me.BCheckEditNetlacitNulove.EnterStop = False
        Me.BCheckEditNetlacitNulove.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditNetlacitNulove, "BCheckEditNetlacitNulove")
        Me.BCheckEditNetlacitNulove.Name = "BCheckEditNetlacitNulove"
        Me.BCheckEditNetlacitNulove.Properties.Caption = resources.GetString("BCheckEditNetlacitNulove.Properties.Caption")
        Me.BCheckEditNetlacitNulove.StyleController = Me.BLayoutControl1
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
        'BCheckEditRenviniaVC
        '
        Me.BCheckEditRenviniaVC.EnterIndex = 0
        Me.BCheckEditRenviniaVC.EnterStop = False
        Me.BCheckEditRenviniaVC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRenviniaVC, "BCheckEditRenviniaVC")
        Me.BCheckEditRenviniaVC.Name = "BCheckEditRenviniaVC"
        Me.BCheckEditRenviniaVC.Properties.Caption = resources.GetString("BCheckEditRenviniaVC.Properties.Caption")
        Me.BCheckEditRenviniaVC.StyleController = Me.BLayoutControl1
        '
        'BCheckEditRP
        '
        Me.BCheckEditRP.EnterIndex = 0
        Me.BCheckEditRP.EnterStop = False
        Me.BCheckEditRP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRP, "BCheckEditRP")
        Me.BCheckEditRP.Name = "BCheckEditRP"
        Me.BCheckEditRP.Properties.Caption = resources.GetString("BCheckEditRP.Properties.Caption")
        Me.BCheckEditRP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZlucitPolozky
        '
        Me.BCheckEditZlucitPolozky.EnterIndex = 0
        Me.BCheckEditZlucitPolozky.EnterStop = False
        Me.BCheckEditZlucitPolozky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZlucitPolozky, "BCheckEditZlucitPolozky")
        Me.BCheckEditZlucitPolozky.Name = "BCheckEditZlucitPolozky"
        Me.BCheckEditZlucitPolozky.Properties.Caption = resources.GetString("BCheckEditZlucitPolozky.Properties.Caption")
        Me.BCheckEditZlucitPolozky.StyleController = Me.BLayoutControl1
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
        'BCheckEditTlacitColnySadzobnik
        '
        Me.BCheckEditTlacitColnySadzobnik.EnterIndex = 0
        Me.BCheckEditTlacitColnySadzobnik.EnterStop = False
        Me.BCheckEditTlacitColnySadzobnik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitColnySadzobnik, "BCheckEditTlacitColnySadzobnik")
        Me.BCheckEditTlacitColnySadzobnik.Name = "BCheckEditTlacitColnySadzobnik"
        Me.BCheckEditTlacitColnySadzobnik.Properties.Caption = resources.GetString("BCheckEditTlacitColnySadzobnik.Properties.Caption")
        Me.BCheckEditTlacitColnySadzobnik.StyleController = Me.BLayoutControl1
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
        'BCheckEditQRIbaPrevodPrikaz
        '
        Me.BCheckEditQRIbaPrevodPrikaz.EnterIndex = 0
        Me.BCheckEditQRIbaPrevodPrikaz.EnterStop = False
        Me.BCheckEditQRIbaPrevodPrikaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditQRIbaPrevodPrikaz, "BCheckEditQRIbaPrevodPrikaz")
        Me.BCheckEditQRIbaPrevodPrikaz.Name = "BCheckEditQRIbaPrevodPrikaz"
        Me.BCheckEditQRIbaPrevodPrikaz.Properties.Caption = resources.GetString("BCheckEditQRIbaPrevodPrikaz.Properties.Caption")
        Me.BCheckEditQRIbaPrevodPrikaz.StyleController = Me.BLayoutControl1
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
        'BCheckEditAjLikvidList
        '
        Me.BCheckEditAjLikvidList.EnterIndex = 0
        Me.BCheckEditAjLikvidList.EnterStop = False
        Me.BCheckEditAjLikvidList.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAjLikvidList, "BCheckEditAjLikvidList")
        Me.BCheckEditAjLikvidList.Name = "BCheckEditAjLikvidList"
        Me.BCheckEditAjLikvidList.Properties.Appearance.Options.UseTextOptions = True
        Me.BCheckEditAjLikvidList.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BCheckEditAjLikvidList.Properties.Caption = resources.GetString("BCheckEditAjLikvidList.Properties.Caption")
        Me.BCheckEditAjLikvidList.StyleController = Me.BLayoutControl1
        '
        'BCheckEditLikvidacny
        '
        Me.BCheckEditLikvidacny.EnterIndex = 0
        Me.BCheckEditLikvidacny.EnterStop = False
        Me.BCheckEditLikvidacny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditLikvidacny, "BCheckEditLikvidacny")
        Me.BCheckEditLikvidacny.Name = "BCheckEditLikvidacny"
        Me.BCheckEditLikvidacny.Properties.Caption = resources.GetString("BCheckEditLikvidacny.Properties.Caption")
        Me.BCheckEditLikvidacny.StyleController = Me.BLayoutControl1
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
        'BCheckEditTlacQR
        '
        Me.BCheckEditTlacQR.EnterIndex = 0
        Me.BCheckEditTlacQR.EnterStop = False
        Me.BCheckEditTlacQR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacQR, "BCheckEditTlacQR")
        Me.BCheckEditTlacQR.Name = "BCheckEditTlacQR"
        Me.BCheckEditTlacQR.Properties.Caption = resources.GetString("BCheckEditTlacQR.Properties.Caption")
        Me.BCheckEditTlacQR.StyleController = Me.BLayoutControl1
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
        'BSpinEditPocKopii
        '
        resources.ApplyResources(Me.BSpinEditPocKopii, "BSpinEditPocKopii")
        Me.BSpinEditPocKopii.Name = "BSpinEditPocKopii"
        Me.BSpinEditPocKopii.NoUpAndDown = True
        Me.BSpinEditPocKopii.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPocKopii.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPocKopii.Properties.IsFloatValue = False
        Me.BSpinEditPocKopii.Properties.Mask.EditMask = resources.GetString("BSpinEditPocKopii.Properties.Mask.EditMask")
        Me.BSpinEditPocKopii.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.BSpinEditPocKopii.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditPocKopii.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacitKrajinuPovodu
        '
        Me.BCheckEditTlacitKrajinuPovodu.EnterIndex = 0
        Me.BCheckEditTlacitKrajinuPovodu.EnterStop = False
        Me.BCheckEditTlacitKrajinuPovodu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitKrajinuPovodu, "BCheckEditTlacitKrajinuPovodu")
        Me.BCheckEditTlacitKrajinuPovodu.Name = "BCheckEditTlacitKrajinuPovodu"
        Me.BCheckEditTlacitKrajinuPovodu.Properties.Caption = resources.GetString("BCheckEditTlacitKrajinuPovodu.Properties.Caption")
        Me.BCheckEditTlacitKrajinuPovodu.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem5, Me.EmptySpaceItem7, Me.LayoutControlItem11, Me.EmptySpaceItem3, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem4, Me.LayoutControlItem6, Me.LayoutControlItemTlacitEANPoloziek, Me.LayoutControlItem2, Me.EmptySpaceItem11, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem8, Me.BLayoutControlItemPoradie, Me.BLayoutControlItemLikvidacny, Me.BLayoutControlItem3, Me.BLayoutControlItemZlavy, Me.EmptySpaceItem5, Me.BLayoutControlItem4, Me.LayoutControlItem17, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BLayoutControlItem5, Me.LayoutControlItem14, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItemRenviniaVC, Me.BEmptySpaceItem1, Me.BLayoutControlItem14, Me.BLayoutControlItem15, Me.BLayoutControlItem16, Me.LayoutControlItem16, Me.LayoutControlItem15, Me.LayoutControlItem9, Me.BLayoutControlItem17, Me.BEmptySpaceItem4, Me.layMnozstvoAlkoholu, Me.BEmptySpaceItem2, Me.BLayoutControlItem13, Me.BLayoutControlItem19, Me.BLayoutControlItemKontakt})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(610, 551)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CheckEditTlacCisloTov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BImageComboBoxEditTriedPoloziek
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 291)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(368, 24)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BImageComboBoxCoTlacPriKlavese
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 363)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(368, 24)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxSposobTlacPoVyst
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 339)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(368, 24)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(368, 339)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(222, 72)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.CheckEditTriedVzostupne
        Me.LayoutControlItem11.Location = New System.Drawing.Point(368, 291)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(65, 24)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(433, 291)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(157, 24)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CheckEditNeVrchTextDokl
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CheckEditNeSpodTextDokl
        Me.LayoutControlItem4.Location = New System.Drawing.Point(235, 27)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(167, 24)
        Me.LayoutControlItem4.TextVisible = False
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
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(590, 27)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(88, 0)
        Me.EmptySpaceItem4.TextVisible = True
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CheckEditnetlacPoznPolozky
        Me.LayoutControlItem6.Location = New System.Drawing.Point(412, 27)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(178, 24)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItemTlacitEANPoloziek
        '
        Me.LayoutControlItemTlacitEANPoloziek.Control = Me.CheckEditTlacEANPoloziek
        Me.LayoutControlItemTlacitEANPoloziek.Location = New System.Drawing.Point(235, 51)
        Me.LayoutControlItemTlacitEANPoloziek.Name = "LayoutControlItemTlacitEANPoloziek"
        Me.LayoutControlItemTlacitEANPoloziek.Size = New System.Drawing.Size(167, 24)
        Me.LayoutControlItemTlacitEANPoloziek.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CheckEditTlacVC
        Me.LayoutControlItem2.Location = New System.Drawing.Point(412, 51)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(178, 24)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(225, 27)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 240)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SeparatorControl1
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 267)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(590, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.SeparatorControl2
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 315)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(590, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BImageComboBoxCoTlacPriAltKlavese
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 387)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(368, 24)
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(160, 20)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditTlacitNazov2
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 75)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditTlacitNazov3
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(235, 75)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(167, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(402, 27)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 240)
        '
        'BLayoutControlItemPoradie
        '
        Me.BLayoutControlItemPoradie.Control = Me.BCheckEditTlacitPoradie
        Me.BLayoutControlItemPoradie.Location = New System.Drawing.Point(412, 75)
        Me.BLayoutControlItemPoradie.Name = "BLayoutControlItemPoradie"
        Me.BLayoutControlItemPoradie.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItemPoradie.TextVisible = False
        '
        'BLayoutControlItemLikvidacny
        '
        Me.BLayoutControlItemLikvidacny.Control = Me.BCheckEditLikvidacny
        Me.BLayoutControlItemLikvidacny.Location = New System.Drawing.Point(412, 99)
        Me.BLayoutControlItemLikvidacny.Name = "BLayoutControlItemLikvidacny"
        Me.BLayoutControlItemLikvidacny.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItemLikvidacny.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditAjLikvidList
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(235, 411)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(355, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItemZlavy
        '
        Me.BLayoutControlItemZlavy.Control = Me.BCheckEditZlavy
        Me.BLayoutControlItemZlavy.Location = New System.Drawing.Point(0, 99)
        Me.BLayoutControlItemZlavy.Name = "BLayoutControlItemZlavy"
        Me.BLayoutControlItemZlavy.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItemZlavy.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(390, 99)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(12, 48)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditRozpisVedlMJ
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(235, 99)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(155, 24)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCheckEditTlacQR
        Me.LayoutControlItem17.Location = New System.Drawing.Point(235, 123)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(155, 24)
        Me.LayoutControlItem17.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditNetlacKomponenty
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(412, 123)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditTlacitHmotnost
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(412, 171)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditObojstrannaTlac
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 459)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(163, 24)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditQRIbaPrevodPrikaz
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(235, 147)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(167, 24)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.CheckEditTalcObrazKarty
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem14.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditTlacitColnySadzobnik
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 147)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCheckEditTlacitSarze
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(235, 171)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(167, 24)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCheckEditZlucitPolozky
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(412, 147)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCheckEditRP
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(412, 195)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'BLayoutControlItemRenviniaVC
        '
        Me.BLayoutControlItemRenviniaVC.Control = Me.BCheckEditRenviniaVC
        Me.BLayoutControlItemRenviniaVC.Location = New System.Drawing.Point(235, 195)
        Me.BLayoutControlItemRenviniaVC.Name = "BLayoutControlItemRenviniaVC"
        Me.BLayoutControlItemRenviniaVC.Size = New System.Drawing.Size(167, 24)
        Me.BLayoutControlItemRenviniaVC.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(163, 411)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(62, 72)
        Me.BEmptySpaceItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BCheckEditZrusitX
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 483)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItem14.TextVisible = False
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BCheckEditZjednotitKopie
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 435)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(163, 24)
        Me.BLayoutControlItem15.TextVisible = False
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BCheckEditNetlacitNulove
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 171)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditKoncovka
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 243)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(225, 24)
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BGridLookUpEditPostfix
        Me.LayoutControlItem15.Location = New System.Drawing.Point(235, 219)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(167, 48)
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSpinEditPocKopii
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 411)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(116, 24)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(163, 24)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BCheckEditSpojitPrilohy
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 507)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItem17.TextVisible = False
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(235, 452)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(355, 79)
        '
        'layMnozstvoAlkoholu
        '
        Me.layMnozstvoAlkoholu.Control = Me.BRadioGroupMnozstvoAlhoholu
        Me.layMnozstvoAlkoholu.Location = New System.Drawing.Point(235, 435)
        Me.layMnozstvoAlkoholu.Name = "layMnozstvoAlkoholu"
        Me.layMnozstvoAlkoholu.Size = New System.Drawing.Size(355, 17)
        resources.ApplyResources(Me.layMnozstvoAlkoholu, "layMnozstvoAlkoholu")
        Me.layMnozstvoAlkoholu.TextSize = New System.Drawing.Size(88, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(225, 411)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(10, 120)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCheckEditTlacitKrajinuPovodu
        resources.ApplyResources(Me.BLayoutControlItem13, "BLayoutControlItem13")
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(412, 219)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(178, 48)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BCheckEditTlacitCisloDL
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(0, 195)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItem19.TextVisible = False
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
        Me.BLayoutControlItemKontakt.Location = New System.Drawing.Point(0, 219)
        Me.BLayoutControlItemKontakt.Name = "BLayoutControlItemKontakt"
        Me.BLayoutControlItemKontakt.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItemKontakt.TextVisible = False
        '
        'TlacakFVparametre
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "TlacakFVparametre"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditTlacitCisloDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupMnozstvoAlhoholu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSpojitPrilohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNetlacitNulove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZrusitX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRenviniaVC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZlucitPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitSarze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitColnySadzobnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditObojstrannaTlac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNetlacKomponenty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditQRIbaPrevodPrikaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozpisVedlMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZlavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAjLikvidList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLikvidacny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitPoradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitNazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacQR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.BCheckEditTlacitKrajinuPovodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoradie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLikvidacny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRenviniaVC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMnozstvoAlkoholu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKontakt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKontakt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace

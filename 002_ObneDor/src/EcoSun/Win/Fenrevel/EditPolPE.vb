' Adapts the shared item editor for PE documents, which are purchase-side: it configures
' item-level search, Intrastat fields, price fields and lot fields, and it hands this form's
' controls to the inherited EditPol logic. The constructor calls InitProperties before
' InitPolControls, so every p-prefixed base field is already assigned when InitPolControls runs.
' InitHladanie overrides the search defaults that the base sets. The Load handler runs last and
' locks the VAT lookup according to the current user's access.
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPolPE
    Inherits EditPol

    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditTuzemskeSamo As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutTuezemskeSamo As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLabelInfo As Fw.Win.bLabelControl
    Friend WithEvents layInfoText As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControlStav As Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItemStav As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControlJCD As Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonSarze As Fw.Win.bSimpleButton
    Friend WithEvents laySarze As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcHS As Fw.Win.bLookUpEditXpc
    Friend WithEvents layHS As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditLOT As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemLOT As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarButtonItemZadatCelkovuSumu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEtikety As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BCalcEditIntrastatHmotnost As Fw.Win.bCalcEdit
    Friend WithEvents layEditIntrastatHmotnost As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPriemCena As bCalcEditPC
    Friend WithEvents layPriemCena As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNakupCena As bCalcEditPC
    Friend WithEvents layNakupnaCena As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPohybClenenie As Fw.Win.bLookUpEditXpc
    Friend WithEvents layClenenie As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZlava As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlZlava As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditDodKatCislo As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcColnySazobnik As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemColnySadzobnik As Fw.Win.bLayoutControlItem
    Friend WithEvents lblMnozstvoDalsieMJ As Fw.Win.bLabel
    Friend WithEvents layMnozstvoDalsieMJ As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditIntrastatFakturovanaSuma As Fw.Win.bCalcEdit
    Friend WithEvents layEditIntrastatFakturovanaSuma As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoslPredCena As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem

#Region "Premenne"
    '' Doklad ku ktorému sa metody vzťahujú. Je pretypovaný už nie na tDoklad, ale na tDokladPE 
    Private ReadOnly Property ParentDokladPE As Data.tDokladPE
        Get
            ' CType throws InvalidCastException when ParentDoklad is some other document type, and
            ' it returns Nothing when ParentDoklad is Nothing. Callers such as InitProperties
            ' therefore assume the editor is only opened on a tDokladPE.
            Return CType(ParentDoklad, Data.tDokladPE)
        End Get
    End Property
#End Region

#Region "Inicializacne procedury a funkcie"
    ''' <summary>
    ''' Only builds the designed controls. None of the PE setup from the parameterised constructor
    ''' runs here.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Konstruktor triedy
    ''' </summary>
    ''' <param name="EDP">Parametre editacie predane do konstruktora (DllEasySun, Aplikácia, objekt na editáciu, rodičovský doklad, Editovaná Polozka, prístup k Unit of Work)</param>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        ' The base constructor runs first, so ParentDoklad, EditPolozka, EditObject and
        ' EditUnitOfWork are available to InitProperties.
        MyBase.New(EDP)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Must run after InitializeComponent, because it binds and reassigns controls created
        ' there.
        InitProperties()

        ' Runs after InitProperties, so the controls that InitProperties passed to the base fields
        ' are already in place.
        InitPolControls()

        ' Gives PE item editors a distinct bar colour taken from the shared constants.
        BarBackgroundColor = Data.Konstanty.BackColorPE
    End Sub

    ''' <summary>
    ''' Vloženie inicializačných hodnôt do už naviazaných lookup controlov
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitHladanie()
        ' The base defaults are applied first, and the assignments below then overwrite them with
        ' the user's purchase-side search settings.
        MyBase.InitHladanie()

        Me.Hladanie1 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup1
        Me.Hladanie2 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup2
        Me.Hladanie3 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup3
        Me.Hladanie4 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieNakup4

        Me.HladanieNastavenieOdkaz = 132

        ' Together with Agenda, selects the "Nakup" search layout for the PE agenda.
        Me.HladanieLayout = "Nakup"
        Me.Agenda = "PE"
    End Sub

    Private Sub InitProperties()

        ' HS is pre-filled only when three things hold: the global PE setting is on, the item is a
        ' tPolFS, and the item has no HS yet. An HS already stored on the item is never
        ' overwritten by the document's HS.
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.HsNaPolozkachPE Then
            If TypeOf EditPolozka Is Data.tPolFS Then
                Dim pol As Data.tPolFS = CType(EditPolozka, Data.tPolFS)
                If pol.HsFaPol Is Nothing Then
                    pol.HsFaPol = ParentDokladPE.HS
                End If
            End If
        End If

        ' Spravit Samozdanie v ponuke/Vyfakturovat cenu bez DPH
        DirectCast(EditObject, Data.tPol).ZobrazSamozdanenie = AddressOf ZobrazSamozdannenie

        ' Intrastat nastavenie polozky
        If CType(AplikaciaData, Data.AplikaciaDataEcosun)?.Nastavenia.Global.FenrevelModulyIntrastat Then
            ' A CType to AplikaciaDataEcosun throws if AplikaciaData is some other type. If
            ' AplikaciaData is Nothing, the null-conditional yields Nothing, which the If treats
            ' as False, so the Intrastat group is hidden.
            BLayoutControlGroupIntrastat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlGroupIntrastat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The country list is loaded through EditUnitOfWork, so the chosen tStat comes from the
        ' same unit of work as the edited item.
        BindXpoLookup(BLookUpEditXpcKrajinaPovodu, "Skratka2", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tStat)), "IntrastatKrajinaPovodu!", New String() {"Skratka2", "Stat"})

        ' The display format is set before the binding is made, and the same format is used for
        ' the invoiced amount below.
        BCalcEditIntrastatHmotnost.SetFormat("# ### ##0.00")
        BindXpoTextEdit(BCalcEditIntrastatHmotnost, "IntrastatHmotnost")

        ' The tariff lookup lists every tColnySadzobnik from the edit unit of work, showing Kod
        ' and Nazov.
        BindXpoLookup(BLookUpEditXpcColnySazobnik, "Kod", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tColnySadzobnik)), "IntrastatColnySadzobnik!", New String() {"Kod", "Nazov"})

        BCalcEditIntrastatFakturovanaSuma.SetFormat("# ### ##0.00")
        BindXpoTextEdit(BCalcEditIntrastatFakturovanaSuma, "IntrastatFakturovanaSuma")


        ' naviazanie controlov do predka
        pLayVyrCisla = layVyrCisla
        pLayEditKusyMJ = layEditKusyMJ
        pbSimpleButtonVyrobneCisla = bSimpleButtonVyrobneCisla
        pbSearchLookUpEditKarta = Me.BSearchLookUpEditKarta
        pbLookUpEditXpcSklad = Me.BLookUpEditXpcSklad
        pbCalcEditKusy = BCalcEditKusy
        pbCalcEditKusyMJ = BCalcEditKusyMJ
        pbCalcEditCena = BCalcEditCena
        pbCalcEditCenaZah = Me.BCalcEditCenaZah
        pbCalcEditCenaDPH = Me.BCalcEditCenaDPH
        pbCalcEditCenaDPHZah = Me.BCalcEditCenaDPHZah
        pbTextEditNazov = Me.BTextEditNazov
        ' The name is editable only when FENREVEL_ZmenitNazovPolozkyNaDokladochPE is granted. Any other
        ' access value makes it read-only.
        Me.BTextEditNazov.ReadOnly = Not (AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("FENREVEL_ZmenitNazovPolozkyNaDokladochPE") = Fw.Data.ePristup.ePovoleny)
        ' The remaining assignments follow the same pattern: each base field receives the matching
        ' control from this form.
        pbTextEditCisloPovodnejFA = Me.BTextEditCisloPovodnejFA
        pbSearchLookUpEditZakazka = Me.bSearchLookUpEditZakazka
        pbLayZakazka = Me.bLayZakazka
        pbLayCisloPovodnejFA = Me.LayoutControlICisloPovodnejFA
        pbRTFpanel = Me.RTFpanelPol
        pbLookUpEditMJ = Me.BLookUpEditMJ
        pbCalcEditSumaBez = Me.BCalcEditSumaBez
        pbCalcEditSumaDPH = Me.BCalcEditSumaDPH
        pbCalcEditSumaBezZah = Me.BCalcEditSumaBezZah
        pbCalcEditSumaDPHZah = Me.BCalcEditSumaDPHZah
        pLaySumaBezZah = Me.LaySumaBezZah
        pLaySumaDPHZah = Me.LaySumaDPHZah
        pbCalcEditSumaDoklBez = Me.BCalcEditSumaDoklBez
        pbCalcEditSumaDoklDPH = Me.BCalcEditSumaDoklDPH
        pbCalcEditSumaDoklBezZah = Me.BCalcEditSumaDoklBezZah
        pbCalcEditSumaDoklDPHZah = Me.BCalcEditSumaDoklDPHZah
        pLaySumaDoklBezZah = Me.LaySumaDoklBezZah
        pLaySumaDoklDPHZah = Me.LaySumaDoklDPHZah
        pLaySumaDPH = Me.LayoutControlItem13
        pLaySumaDoklDPH = Me.LayoutControlItem8
        pLayCenaDph = Me.LayoutControlItem10
        pLayDph = Me.LayoutControlItem11
        pbLookUpEditDph = Me.BLookUpEditDph
        pLayCenaZahDph = Me.layCenaZahDph
        pLayCenaZah = Me.layCenaZah
        plblMJ = Me.lblMJ
        plblZaMj = Me.lblZaMj
        plblZaMjZah = Me.lblZaMjZah
        plblMnozstvoDalsieMJ = Me.lblMnozstvoDalsieMJ
        pbButtonEditVyhladat = Me.BButtonEditVyhladat

        ' The tab group and its text and item groups are also given to the base class, so the
        ' inherited logic can switch between them.
        TabbedControlGroupPol = TabbedControlGroup1
        GroupTextPol = GroupText
        GroupPolozkaPol = GroupPolozka

        ' The domestic self-billing checkbox and its layout item are passed to the base class,
        ' alongside the ZobrazSamozdanenie callback set earlier.
        pBCheckEditTuzemskeSamo = Me.BCheckEditTuzemskeSamo
        pBLayoutTuezemskeSamo = Me.BLayoutTuezemskeSamo

        pbLabelInfo = Me.BLabelInfo
        pBLabelControlStav = BLabelControlStav
        pBLabelControlJCD = BLabelControlJCD

        ' The batch button and its layout item are passed to the base class.
        pBLayoutSarze = Me.laySarze
        pbSimpleButtonSarze = Me.BSimpleButtonSarze

        pLayEditTempZlava = Me.BLayoutControlZlava
        pBCalcTempIndividZlava = Me.BCalcEditZlava

        ' The HS lookup passed here is the one whose value InitProperties may have copied from the
        ' parent document.
        pBLayoutHS = Me.layHS
        pbLookUpEditXpcHS = Me.BLookUpEditXpcHS

        pbLayClenenie = Me.layClenenie
        pbLookUpEditPohybClenenie = Me.BLookUpEditPohybClenenie

        ' The last-price text edit is wired to the base class but not bound here.
        pTextEditPoslCena = Me.BTextEditPoslPredCena

        ' LOT is bound only under VeldeTro. Otherwise the LOT edit stays unbound.
        If AplikaciaData.SpolocneAppData.VeldeTro Then BindXpoTextEdit(BTextEditLOT, "LOT")

        ' The average and purchase prices are always read-only. At most they are displayed, never
        ' entered.
        BCalcEditPriemCena.ReadOnly = True
        BCalcEditNakupCena.ReadOnly = True

        ' Only users with VidietMarzu granted see the two price fields, and only for them are the
        ' fields bound. For everyone else the layout items are hidden and the edits stay unbound,
        ' so the values are never loaded into the form.
        If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("VidietMarzu") = Fw.Data.ePristup.ePovoleny Then
            Fw.Win.ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {layPriemCena, layNakupnaCena}, True, True)
            BindXpoTextEdit(BCalcEditPriemCena, "PriemernaCena")
            BindXpoTextEdit(BCalcEditNakupCena, "NakupnaCena")
        Else
            Fw.Win.ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {layPriemCena, layNakupnaCena}, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handler handles this form's own Load event.
    ''' </summary>
    Private Sub EditPolVE_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In the designer there is no application data or user, so the access checks below are
        ' skipped.
        If Me.DesignMode Then
            Exit Sub
        End If

        ' Sets up Enter-key handling for the controls inside BLayoutControl1.
        Me.EnterKlavesControlsInicializacia(BLayoutControl1)

        ' VAT is editable only when FENREVEL_ZmenitDphPolozkyNaDokladochPE is granted. Any other access
        ' value locks the VAT lookup.
        BLookUpEditDph.ReadOnly = Not (AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("FENREVEL_ZmenitDphPolozkyNaDokladochPE") = Fw.Data.ePristup.ePovoleny)
    End Sub
#End Region
End Class
End Namespace

' Specialises the EditPol item editor for the CD agenda. The parameterised constructor builds the
' designer controls, hands each one to the matching base-class field, lets the base class set up
' its item controls, and then colours the bar. Search settings are taken from the user's purchase
' search slots. Enter-key handling and a total-sum command are wired to base-class members.
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraLayout.Customization

Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository


Namespace SelneRix.Win.Fenrevel
Public Class EditPolCD

    Inherits EditPol


    ''' <summary>
    ''' Parameterless constructor that only builds the designer controls; it does not call
    ''' InitProperties, so the p-prefixed fields are not assigned here.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' InitProperties must follow InitializeComponent because the designer fields are Nothing until
    ''' then, and it precedes InitPolControls so the base fields are already set when that call
    ''' runs.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
        InitPolControls()
        BarBackgroundColor = ObneDor.EcoSun.Data.Konstanty.BackColorCD

    End Sub


    ''' <summary>
    ''' Calls the base first, then overwrites the four search slots, the settings reference, the
    ''' layout name and the agenda with this form's purchase values.
    ''' </summary>
    Protected Overrides Sub InitHladanie()
        MyBase.InitHladanie()

        Hladanie1 = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.HladanieNakup1
        Hladanie2 = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.HladanieNakup2
        Hladanie3 = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.HladanieNakup3
        Hladanie4 = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.HladanieNakup4
        HladanieNastavenieOdkaz = 132
        HladanieLayout = "Nakup"
        Agenda = "CD"

    End Sub

    ''' <summary>
    ''' Copies each designer control into the base-class field for the same role, so base-class code
    ''' acts on this form's controls.
    ''' </summary>
    Private Sub InitProperties()

        pLayEditKusyMJ = layEditKusyMJ

        pbSearchLookUpEditKarta = BSearchLookUpEditKarta
        pbLookUpEditXpcSklad = BLookUpEditXpcSklad
        pbCalcEditKusy = BCalcEditKusy
        pbCalcEditKusyMJ = BCalcEditKusyMJ
        pbCalcEditCena = BCalcEditCena
        pbCalcEditCenaZah = BCalcEditCenaZah
        pbCalcEditCenaDPH = BCalcEditCenaDPH
        pbCalcEditCenaDPHZah = BCalcEditCenaDPHZah
        pbTextEditNazov = BTextEditNazov
        pbRTFpanel = RTFpanelPol

        pbLookUpEditMJ = BLookUpEditMJ
        pbCalcEditSumaBez = BCalcEditSumaBez
        pbCalcEditSumaDPH = BCalcEditSumaDPH
        pbCalcEditSumaBezZah = BCalcEditSumaBezZah
        pbCalcEditSumaDPHZah = BCalcEditSumaDPHZah

        pbLookUpEditDph = BLookUpEditDph
        pLayCenaZahDph = layCenaZahDph
        pLayCenaZah = layCenaZah
        pLaySumaBezZah = LaySumaBezZah
        pLaySumaDPHZah = LaySumaDPHZah

        ' These designer-named layout items fill the VAT layout slots.
        pLayDph = LayoutControlItem11
        pLayCenaDph = LayoutControlItem10
        pLaySumaDPH = LayoutControlItem13
        pLaySumaDoklDPH = LayoutControlItem16

        pbCalcEditSumaDoklBez = BCalcEditSumaDoklBez
        pbCalcEditSumaDoklDPH = BCalcEditSumaDoklDPH
        pbCalcEditSumaDoklBezZah = BCalcEditSumaDoklBezZah
        pbCalcEditSumaDoklDPHZah = BCalcEditSumaDoklDPHZah
        pLaySumaDoklBezZah = LaySumaDoklBezZah
        pLaySumaDoklDPHZah = LaySumaDoklDPHZah

        plblMJ = lblMJ
        plblZaMj = lblZaMj
        plblZaMjZah = lblZaMjZah
        plblMnozstvoDalsieMJ = lblMnozstvoDalsieMJ

        pbButtonEditVyhladat = BButtonEditVyhladat
        pbSearchLookUpEditZakazka = bSearchLookUpEditZakazka
        pbLayZakazka = bLayZakazka

        TabbedControlGroupPol = TabbedControlGroup1
        GroupTextPol = GroupText
        GroupPolozkaPol = GroupPolozka


        pBImageComboSposobPriradenia = BImageComboSposobPriradenia
        pLayoutSposobPriradenia = LayoutSposobPriradenia

    End Sub

    ''' <summary>
    ''' On load, registers the controls inside BLayoutControl1 with the base-class Enter-key
    ''' handling.
    ''' </summary>
    Private Sub EditPolVE_Load(sender As Object, e As EventArgs) Handles Me.Load

        MyBase.EnterKlavesControlsInicializacia(BLayoutControl1)

    End Sub

    ''' <summary>
    ''' Hands total-sum entry to the edited item object.
    ''' </summary>
    Private Sub BarButtonItemZadatCelkovuSumu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZadatCelkovuSumu.ItemClick
        EditPolozka.ZadatCelkovuSumu()
    End Sub

End Class
End Namespace

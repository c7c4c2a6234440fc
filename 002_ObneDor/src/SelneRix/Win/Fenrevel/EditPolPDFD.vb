' Edit form for a PDFD item built on EditPol: the parameterized constructor lets the designer
' create the controls, hands them to base-class properties and sets the bar color. The search
' slots come from the user's Odbyt settings. When the form is shown, the original-invoice-number
' field is displayed only for a negative net price.
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty
Namespace SelneRix.Win.Fenrevel

Public Class EditPolPDFD
    Inherits EditPol

    Public Sub New()
        ' Toto volanie je vyžadované Návrhárom.
        InitializeComponent()
        ' Pridajte všetky inicializačné položky po volaní metódy InitializeComponent().

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované Návrhárom.
        InitializeComponent()

        ' Must follow InitializeComponent, since it passes the designer-created controls to the
        ' base class; any earlier and they would still be Nothing.
        InitProperties()
        InitPolControls()

        MyBase.BarBackgroundColor = Konstanty.BackColorPDFD
        ' Pridajte všetky inicializačné položky po volaní metódy InitializeComponent().

    End Sub
    Protected Overrides Sub InitHladanie()
        ' Base defaults are set first so the assignments below override them.
        MyBase.InitHladanie()
        Hladanie1 = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.HladanieOdbyt1
        Hladanie2 = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.HladanieOdbyt2
        Hladanie3 = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.HladanieOdbyt3
        Hladanie4 = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.HladanieOdbyt4
        Hladanie5 = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.HladanieOdbyt5
        HladanieNastavenieOdkaz = 131
        HladanieLayout = "Odbyt"
        Agenda = "PDFD"
    End Sub
    Private Sub InitProperties()

        pbCalcEditCena = BCalcEditBezDph
        pbCalcEditCenaDPH = BCalcEditSDPH

        pbCalcEditCenaZah = BCalcEditCenaZah
        pbCalcEditCenaDPHZah = BCalcEditCenaDPHZah
        pLayCenaZahDph = layCenaZahDph
        pLayCenaZah = layCenaZah

        pbLookUpEditDph = BLookUpEditDph
        pbTextEditNazov = BTextEditNazov
        pbTextEditCisloPovodnejFA = BTextEditCisloPovodnejFA
        pbRTFpanel = RTFpanelPol
        TabbedControlGroupPol = TabbedControlGroup1
        GroupTextPol = GroupText
        GroupPolozkaPol = GroupPolozka
    End Sub
    Private Sub EditPolPI_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Checked only on Shown, so later price edits do not toggle the field; e.g. a net price of
        ' -50 shows it, while 0 or no value hides it.
        If DataSpolFun.MaHodnotu(BCalcEditBezDph.EditValue) AndAlso CDec(BCalcEditBezDph.EditValue) < 0 Then
            LayoutControlICisloPovodnejFA.ContentVisible = True
        Else
            LayoutControlICisloPovodnejFA.ContentVisible = False
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace

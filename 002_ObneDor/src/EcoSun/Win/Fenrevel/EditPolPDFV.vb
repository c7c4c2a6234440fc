' Editing form built on EditPol, with the PDFV agenda, its own bar colour and its own search
' settings. The parameterised constructor assigns this form's designer controls to the base-class
' properties before InitPolControls runs. When the form is shown, it decides whether the
' original-invoice number field is visible.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Public Class EditPolPDFV
    Inherits EditPol
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
        InitPolControls()
        BarBackgroundColor = Konstanty.BackColorPDFV
    End Sub
    'aby bolo mozne uzivatelom prednastavit kriteria hladania aj tu
    Protected Overrides Sub InitHladanie()
        MyBase.InitHladanie()
        Hladanie1 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt1
        Hladanie2 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt2
        Hladanie3 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt3
        Hladanie4 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt4
        Hladanie5 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt5
        HladanieNastavenieOdkaz = 131
        HladanieLayout = "Odbyt"
        Agenda = "PDFV"
    End Sub
    Private Sub InitProperties()
        ' Each base-class property is pointed at the matching designer control on this form.
        pbCalcEditCena = BCalcEditBezDph
        pbCalcEditCenaDPH = BCalcEditSDPH
        pbLookUpEditDph = BLookUpEditDph
        pbTextEditNazov = BTextEditNazov
        pbCalcEditCena = BCalcEditBezDph
        pbCalcEditCenaDPH = BCalcEditSDPH
        pbCalcEditCenaZah = BCalcEditCenaZah
        pbCalcEditCenaDPHZah = BCalcEditCenaDPHZah
        pLayCenaZahDph = layCenaZahDph
        pLayCenaZah = layCenaZah
        pbLookUpEditDph = BLookUpEditDph
        pbTextEditNazov = BTextEditNazov
        pbRTFpanel = RTFpanelPol
        TabbedControlGroupPol = TabbedControlGroup1
        GroupTextPol = GroupText
        GroupPolozkaPol = GroupPolozka
        pbTextEditCisloPovodnejFA = BTextEditCisloPovodnejFA
    End Sub

    Private Sub EditPolPI_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' The field is shown only when the net price has a value and is negative (for example
        ' -10), or has a value and the parent document is a Dobropis. An empty price hides it in
        ' both cases. EditObject must be a tPolPDF whose DokladPDF is a tDoklad, or DirectCast
        ' throws.
        If (DataSpolFun.MaHodnotu(BCalcEditBezDph.EditValue) AndAlso CDec(BCalcEditBezDph.EditValue) < 0) OrElse (DataSpolFun.MaHodnotu(BCalcEditBezDph.EditValue) AndAlso EditObject IsNot Nothing AndAlso DirectCast(DirectCast(EditObject, tPolPDF).DokladPDF, tDoklad).Dobropis) Then
            LayoutControlICisloPovodnejFA.ContentVisible = True
        Else
            LayoutControlICisloPovodnejFA.ContentVisible = False
        End If
    End Sub

End Class
End Namespace

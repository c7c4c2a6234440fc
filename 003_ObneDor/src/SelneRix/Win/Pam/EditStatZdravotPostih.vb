' Binds this edit form's editors to the edited object's properties: two search lookups over
' tPamKmen and tSKISCO08 collections from EditUnitOfWork, an enum combo for TypIdentifikator, and
' text, calc and date editors. Binding happens once, in InitProperties, from the parameterised
' constructor. When a tPamKmen row is picked and BTextEditIdentifikator is empty, its RodneCislo
' is copied into that editor; an identifier already typed is kept.
Imports System
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Win.Pu
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pam
Public Class EditStatZdravotPostih

    ''' <summary>
    ''' Filled in both constructors by converting AplikaciaData.ROT.AppRok.Rok to Integer.
    ''' </summary>
    Private lRok As Integer
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The parameterless constructor sets the year but binds nothing, so its editors stay
        ' unbound.
        lRok = AplikaciaData.ROT.AppRok.Rok.ToInteger()
    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        lRok = AplikaciaData.ROT.AppRok.Rok.ToInteger()
        ' Binding is skipped in the designer, since InitProperties builds collections on
        ' EditUnitOfWork and binds to EditObject.
        If Not Systemove.IsDesignMode Then InitProperties()
    End Sub

    ''' <summary>
    ''' Each editor is bound by property name, so the strings must match properties of the edited
    ''' object exactly. In the lookups, the first string is the displayed property and the array
    ''' lists further tPamKmen or tSKISCO08 properties.
    ''' </summary>
    Private Sub InitProperties()
        ' Zamestnanec
        BindSearchLookUpEdit(BSearchLookUpEditXnoZamestnanec, String.Format("{0}", "PriezviskoMenoTitul") _
                            , New XPCollectionSun(EditUnitOfWork, GetType(tPamKmen)),
                             "Zamestnanec!", New String() {String.Format("{0}", "Priezvisko"), String.Format("{0}", "Meno"), String.Format("{0}", "RodneCislo")}, 0)
        BSearchLookUpEditXnoZamestnanec.PamEnter = True


        ' Kód ISCO-08
        BindSearchLookUpEdit(BSearchLookUpEditXnoISCO08, "KodNazov", New XPCollectionSun(EditUnitOfWork, GetType(tSKISCO08)),
                             "KodSkIsco!", New String() {String.Format("{0}", "Kod"), String.Format("{0}", "Popis")}, 0)
        BSearchLookUpEditXnoISCO08.PamEnter = True
        ' https://www.datacentar.sk/_sk/klasifikacie-metadata/klasifikacie-co-sr/3-klasifikacia-zamestnani-sk-isco-08-2022.aspx

        ' Typ Identifikatora
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditTypIdentifikatora, GetType(enumTypIdentifikator), "TypIdentifikator", EditObject, False)

        ' Identifikátor
        BindXpoTextEdit(BTextEditIdentifikator, "Identifikator")

        ' Miera poklesu pracovnej výkonnosti
        BindXpoTextEdit(BCalcEditMieraPoklesu, "MieraPoklesu")

        '------------------- PracPomer od do
        ' Pracovný pomer OD
        BindXpoDateEdit(BDateEditPracPomerOd, "PracPomerOd")

        ' Pracovný pomer DO
        BindXpoDateEdit(BDateEditPracPomerDo, "PracPomerDo")


        '------------------- Invalidita od do
        ' Invalidita OD
        BindXpoDateEdit(BDateEditInvaliditaOd, "InvaliditaOd")

        ' Invalidita DO
        BindXpoDateEdit(BDateEditInvaliditaDo, "InvaliditaDo")


        ' These flags are set after the binding calls above.
        BSearchLookUpEditXnoISCO08.VypniEditTlacitka = True
        BSearchLookUpEditXnoZamestnanec.VypniEditTlacitka = True
        BSearchLookUpEditXnoZamestnanec.VypniTriBodkyTlacitka = True

    End Sub

    ' Zamestnanec
    Private Sub BSearchLookUpEditXnoZamestnanec_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoZamestnanec.EditValueChanged
        ' Ak je prazdny identifikator tak doplnit rodne cislo.
        If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoZamestnanec.EditValue) AndAlso String.IsNullOrEmpty(Convert.ToString(BTextEditIdentifikator.EditValue)) Then BTextEditIdentifikator.EditValue = CType(BSearchLookUpEditXnoZamestnanec.EditValue, tPamKmen).RodneCislo
    End Sub

End Class
End Namespace

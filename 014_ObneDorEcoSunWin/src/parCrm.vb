' Binds CRM options on this page to the NastaveniaGlobal and NastaveniaUzivatel settings objects
' when the form loads. Validation never rejects input.
Imports ObneDor.EcoSun.Data

Public Class parCrm
    Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridať akýkoľvek inicializačný kód po volaní InitializeComponent().
    End Sub
    ''' <summary>
    ''' Always returns True, so this page never blocks validation.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Return True
    End Function

    Private Sub parCrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The True argument turns on formatting, so EditValue is converted to and from the
        ' property's type. These two bindings take property names from field metadata, while the
        ' next two use string literals that the compiler cannot check.
        chkCislovatIdOrganizacie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmCislovatIdOrganizacie.PropertyName, True))
        chkXapiPouzivat.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.CrmXapiPouzivat.PropertyName, True))
        BCheckEditDovolZmenuPodpripadu.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "CrmZmenaOrgPodpripadu", True))
        BCheckEditPriamyZapisOsoby.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "CrmOrgPriamyZapisOsoby", True))

        ' These three bindings target NastaveniaUzivatel rather than NastaveniaGlobal.
        BCheckEditVykazPraceVzdy.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "CrmOknoMeranieCasuVykazPrac", True))
        BCheckEditVoVykazeVCaseZobrazSekundy.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "CrmVykazPracZobrazovatSekundy", True))
        BCheckEditVoVykazPreceVCaseKoncaPrednastavZobrazovatTeraz.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "CrmVykazPracPrednastavZaCasKoncuNow", True))
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

End Class

' Loads home-country and home-currency lookups from a collection on the Nastavenia unit of work
' and binds them to NastaveniaGlobal; validation accepts every value.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class parEsc
    Inherits ObneDor.EcoSun.Win._parEcoSun

    Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Returns True without checking either lookup.
    ''' </summary>
    Overrides Function Validator() As Boolean

        Return True
    End Function

    Private Sub parCrmXapi_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Stores tStat.Stat and lists it with PlnyNazov and Skratka2; the bound member name gets a
        ' "!" suffix.
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditXnoDomaciStat, tStat.Fields.Stat.PropertyName, New XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tStat), True), tNastaveniaEcoSunGlobal.Fields.DomaciStat.PropertyName & "!", {tStat.Fields.Stat.PropertyName, tStat.Fields.PlnyNazov.PropertyName, tStat.Fields.Skratka2.PropertyName}, NastaveniaGlobal, 0)
        ' Uses literal "KodMeny" and "Nazov", so renaming those tMena properties isn't caught at
        ' compile time.
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditXnoDomacaMena, "KodMeny", New XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tMena), True), tNastaveniaEcoSunGlobal.Fields.DomacaMena.PropertyName & "!", {"KodMeny", "Nazov"}, NastaveniaGlobal, 0)
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

End Class

' Holds one load of analytics data as a mutable container with no logic of its own. Each group of
' source data has a Boolean flag, often a Date beside it, and the lists that hold its rows.
' Callers fill the read-only collections in place, because those properties can't be reassigned,
' and read the flags to tell whether a group was filled. A Date property left unset reads as the
' default Date value, so only its flag tells an unset date from a set one.
Imports ObneDor.EcoSun.Data.Fenrevel
Namespace Global.ObneDor.EcoSun.Data.Fenrevel
    Public Class FenrevelAnalytikaData

        Public Property VykonnostDodavatelovNacitana As Boolean
        Public Property DodavateliaKuDnu As Date
        Public Property DodavatelskeReklamacieDostupne As Boolean
        Public Property ReklamaciePopis As String = String.Empty
        ''' <summary>
        ''' Every read-only collection here is created with the object, so none is ever Nothing; an
        ''' empty list is the state before anything is added.
        ''' </summary>
        Public ReadOnly Property DodavatelskeReklamacie As New List(Of FenrevelAnalytikaDodavatelskaReklamacia)
        Public Property PlanyZakaziekNacitane As Boolean
        Public Property PlanyZakaziekDatum As Date
        Public ReadOnly Property PlanyZakaziek As New List(Of FenrevelAnalytikaPlanZakazky)
        Public ReadOnly Property SuctyZakaziek As New List(Of FenrevelAnalytikaSucetZakazky)
        Public ReadOnly Property PokrytieZakaziek As New List(Of FenrevelAnalytikaPokrytie)
        Public Property ObchodNacitany As Boolean
        Public Property ObchodKuDnu As Date
        Public Property NacitaneKedy As Date
        Public Property FinancieNacitane As Boolean
        Public Property FinancieDatum As Date
        ''' <summary>
        ''' Nullable, so Nothing stays distinct from zero. ReklamaciePopis and LikviditaPopis start
        ''' as empty strings, while PodpisPrav has no initializer and starts as Nothing.
        ''' </summary>
        Public Property Likvidita As Decimal?
        Public Property LikviditaPopis As String = String.Empty
        Public ReadOnly Property FinancneUcty As New List(Of FenrevelAnalytikaFinancnyUcet)
        Public ReadOnly Property Norritec As New List(Of FenrevelAnalytikaSaldo)
        Public ReadOnly Property SaldoPohyby As New List(Of FenrevelAnalytikaSaldoPohyb)
        Public Property EfektivnostZasobNacitane As Boolean
        Public ReadOnly Property PriemerneZasoby As New List(Of FenrevelAnalytikaPriemernaZasoba)
        Public Property PodpisPrav As String
        Public Property DatumOd As Date
        Public Property DatumDo As Date
        Public Property NacitaneOd As Date?
        Public Property NacitaneDo As Date?
        Public ReadOnly Property Pokrytie As New List(Of FenrevelAnalytikaPokrytie)
        Public ReadOnly Property DostupneRoky As New List(Of String)
        Public ReadOnly Property Roky As New List(Of String)
        ''' <summary>
        ''' A HashSet, so adding the same source twice keeps a single entry.
        ''' </summary>
        Public ReadOnly Property NacitaneZdroje As New HashSet(Of FenrevelAnalytikaZdroj)
        Public ReadOnly Property Doklady As New List(Of FenrevelAnalytikaDoklad)
        Public ReadOnly Property Polozky As New List(Of FenrevelAnalytikaPolozka)
        Public ReadOnly Property Zasoby As New List(Of FenrevelAnalytikaZasoba)
        Public Property HistorickeObjednavkyNacitane As Boolean
        Public ReadOnly Property HistorickeObjednavky As New List(Of FenrevelAnalytikaHistorickeVybavenie)
        Public Property PlanZasobNacitany As Boolean
        Public ReadOnly Property PlanObjednavky As New List(Of FenrevelAnalytikaPolozka)
        Public ReadOnly Property Ceny As New List(Of FenrevelAnalytikaCena)
        Public ReadOnly Property Upozornenia As New List(Of String)

    End Class

End Namespace

' Carries one analytics result: a DataTable for display plus dictionaries that map a string key to
' the detail rows behind it.
Imports ObneDor.EcoSun.Data.Fenrevel
Namespace Global.ObneDor.EcoSun.Data.Fenrevel
    Public Class FenrevelAnalytikaVysledok

        Public Property Nazov As String
        Public Property Poznamka As String
        ''' <summary>
        ''' Defaults to "Skupina" until a caller assigns another value.
        ''' </summary>
        Public Property GrafArgument As String = "Skupina"
        Public ReadOnly Property Tabulka As New DataTable("Analytika")
        ''' <summary>
        ''' Each dictionary starts empty. Add throws on a key that is already present, while the
        ''' indexer replaces its list.
        ''' </summary>
        Public ReadOnly Property Detaily As New Dictionary(Of String, List(Of FenrevelAnalytikaPolozka))
        Public ReadOnly Property ReklamacneDetaily As New Dictionary(Of String, List(Of FenrevelAnalytikaDodavatelskaReklamacia))
        Public ReadOnly Property SaldoDetaily As New Dictionary(Of String, List(Of Guid))
        Public ReadOnly Property FinancnePohybyDetaily As New Dictionary(Of String, List(Of FenrevelAnalytikaSaldoPohyb))

    End Class

End Namespace

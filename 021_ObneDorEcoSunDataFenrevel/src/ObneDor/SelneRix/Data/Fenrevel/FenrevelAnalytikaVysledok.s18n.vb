Imports ObneDor.EcoSun.Data.Fenrevel
' Written from its callers (002 FormFenrevelAnalytika, the chart): the columns of the result the chart reads besides
' GrafArgument. GrafValue is the value the chart plots: the column a builder names, else "Hodnota" when the table
' has it, else the first numeric column that is neither internal ("_") nor the argument. GrafLabel orders the points
' of a text axis (the argument column unless a builder names another); GrafEdit is the second value a grouped chart
' counts (GrafValue unless a builder names another).
Namespace Global.ObneDor.EcoSun.Data.Fenrevel
    Partial Public Class FenrevelAnalytikaVysledok

        Private _GrafValue As String
        Private _GrafLabel As String
        Private _GrafEdit As String

        Public Property GrafValue As String
            Get
                If Not String.IsNullOrEmpty(_GrafValue) Then Return _GrafValue
                If Tabulka.Columns.Contains("Hodnota") Then Return "Hodnota"
                Dim ciselne = {GetType(Decimal), GetType(Double), GetType(Single), GetType(Integer), GetType(Long), GetType(Short)}
                For Each c As DataColumn In Tabulka.Columns
                    If Not c.ColumnName.StartsWith("_") AndAlso c.ColumnName <> GrafArgument AndAlso ciselne.Contains(c.DataType) Then Return c.ColumnName
                Next
                Return If(Tabulka.Columns.Count > 0, Tabulka.Columns(0).ColumnName, GrafArgument)
            End Get
            Set(value As String)
                _GrafValue = value
            End Set
        End Property

        Public Property GrafLabel As String
            Get
                Return If(String.IsNullOrEmpty(_GrafLabel), GrafArgument, _GrafLabel)
            End Get
            Set(value As String)
                _GrafLabel = value
            End Set
        End Property

        Public Property GrafEdit As String
            Get
                Return If(String.IsNullOrEmpty(_GrafEdit), GrafValue, _GrafEdit)
            End Get
            Set(value As String)
                _GrafEdit = value
            End Set
        End Property

    End Class
End Namespace

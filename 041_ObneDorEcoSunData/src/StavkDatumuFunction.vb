' Criteria function StavkDatumu giving the day after AplikaciaData.StavKDatumu. It returns a
' quoted SQL date literal for database queries, or a DateTime for in-memory evaluation.
Imports DevExpress.Data.Filtering

Public Class StavkDatumuFunction
    Implements DevExpress.Data.Filtering.ICustomFunctionOperatorFormattable

    Private Function Format(providerType As Type, ParamArray operands As String()) As String Implements ICustomFunctionOperatorFormattable.Format
        ' Each part repeats AddDays(1) on the same stored value, giving an unpadded literal. A
        ' stored last day of November becomes year-12-1.
        Return String.Format("'{0}-{1}-{2}'", Fw.Data.AplikaciaData.StavKDatumu.AddDays(1).Year, Fw.Data.AplikaciaData.StavKDatumu.AddDays(1).Month, Fw.Data.AplikaciaData.StavKDatumu.AddDays(1).Day)
    End Function

    Public Shared Function MyGetMonth(ByVal [date] As DateTime) As Integer
        Return [date].Month
    End Function

    Private Function Evaluate(ParamArray operands As Object()) As Object Implements ICustomFunctionOperator.Evaluate
        Return Fw.Data.AplikaciaData.StavKDatumu.AddDays(1)
    End Function

    Private ReadOnly Property Name As String Implements ICustomFunctionOperator.Name
        Get
            Return "StavkDatumu"
        End Get
    End Property

    Private Function ResultType(ParamArray operands As Type()) As Type Implements ICustomFunctionOperator.ResultType
        Return GetType(DateTime)
    End Function
End Class

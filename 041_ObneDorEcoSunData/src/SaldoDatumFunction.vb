' Criteria function SaldoDatum that gives the day after AplikaciaData.DatumSaldo. It is formatted
' as a quoted SQL date literal, or evaluated as a DateTime.
Imports DevExpress.Data.Filtering

Public Class SaldoDatumFunction
    Implements DevExpress.Data.Filtering.ICustomFunctionOperatorFormattable

    Private Function Format(providerType As Type, ParamArray operands As String()) As String Implements ICustomFunctionOperatorFormattable.Format
        ' The day is added once and reused, so year, month and day all come from the same shifted
        ' date. Parts are not padded, so the fifth of March becomes year-3-5.
        Dim lDatumZostPlusDen As Date = Fw.Data.AplikaciaData.DatumSaldo.AddDays(1)
        Return String.Format("'{0}-{1}-{2}'", lDatumZostPlusDen.Year, lDatumZostPlusDen.Month, lDatumZostPlusDen.Day)
    End Function

    Public Shared Function MyGetMonth(ByVal [date] As DateTime) As Integer
        Return [date].Month
    End Function

    Private Function Evaluate(ParamArray operands As Object()) As Object Implements ICustomFunctionOperator.Evaluate
        Return Fw.Data.AplikaciaData.DatumSaldo.AddDays(1)
    End Function

    Private ReadOnly Property Name As String Implements ICustomFunctionOperator.Name
        Get
            Return "SaldoDatum"
        End Get
    End Property

    Private Function ResultType(ParamArray operands As Type()) As Type Implements ICustomFunctionOperator.ResultType
        Return GetType(DateTime)
    End Function
End Class

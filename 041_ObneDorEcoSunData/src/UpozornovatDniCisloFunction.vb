' Criteria function UpozornovatDniCislo that returns AplikaciaData.CisloUpozornovatDni. It gives
' an Integer when evaluated and a quoted literal when formatted into SQL.
Imports DevExpress.Data.Filtering

Public Class UpozornovatDniCisloFunction
    Implements DevExpress.Data.Filtering.ICustomFunctionOperatorFormattable

    Private Function Format(providerType As Type, ParamArray operands As String()) As String Implements ICustomFunctionOperatorFormattable.Format
        ' The value is quoted, so 7 is written into SQL as the text '7', while Evaluate returns
        ' the number 7.
        Return String.Format("'{0}'", Fw.Data.AplikaciaData.CisloUpozornovatDni)
    End Function

    Private Function Evaluate(ParamArray operands As Object()) As Object Implements ICustomFunctionOperator.Evaluate
        Return Fw.Data.AplikaciaData.CisloUpozornovatDni
    End Function

    Private ReadOnly Property Name As String Implements ICustomFunctionOperator.Name
        Get
            Return "UpozornovatDniCislo"
        End Get
    End Property

    Private Function ResultType(ParamArray operands As Type()) As Type Implements ICustomFunctionOperator.ResultType
        Return GetType(Integer)
    End Function
End Class

' Criteria function IdUzivatel that yields the current user's ID followed by a semicolon. It
' returns a quoted SQL literal when formatted for a database, or a plain string when evaluated in
' memory.
Imports DevExpress.Data.Filtering

Public Class IdUzivatelFunction
    Implements DevExpress.Data.Filtering.ICustomFunctionOperatorFormattable

    Private Function Format(providerType As Type, ParamArray operands As String()) As String Implements ICustomFunctionOperatorFormattable.Format
        ' Operands are ignored. With an ID of 12, the SQL text is '12;'.
        Return String.Format("'{0}'", Fw.Data.AplikaciaData.IDAktUzivatel & ";")
    End Function

    Private Function Evaluate(ParamArray operands As Object()) As Object Implements ICustomFunctionOperator.Evaluate
        Return Fw.Data.AplikaciaData.IDAktUzivatel & ";"
    End Function

    Private ReadOnly Property Name As String Implements ICustomFunctionOperator.Name
        Get
            Return "IdUzivatel"
        End Get
    End Property

    Private Function ResultType(ParamArray operands As Type()) As Type Implements ICustomFunctionOperator.ResultType
        Return GetType(String)
    End Function
End Class

' g002: the framework's criteria parser that 002's import files call as Fw.Data.CriteriaOperatorSun.Parse(text,
' values...) (a criteria string with ? placeholders and their values); it is in no part of the first commit, and every
' call reads as DevExpress's CriteriaOperator.Parse with positional parameters.
Imports DevExpress.Data.Filtering

Public NotInheritable Class CriteriaOperatorSun

    Private Sub New()
    End Sub

    Public Shared Function Parse(criteria As String, ParamArray parameters() As Object) As CriteriaOperator
        Return CriteriaOperator.Parse(criteria, parameters)
    End Function

End Class

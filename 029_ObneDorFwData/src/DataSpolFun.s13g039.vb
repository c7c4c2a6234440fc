Imports DevExpress.Data.Filtering

' Written from its caller (015 CrmUloha.Kategoria and .Stav: the task's category and state found by name): GetObject(Of T)
' for a type given as a value.
Partial Public Class DataSpolFun

    ''' <summary>
    ''' Finds the first record of lTyp whose NazovProperty equals the value; with PridajNovy and no match, a new one is
    ''' created in uow with that property set. Nothing when none is found (and none is to be added).
    ''' </summary>
    Public Shared Function GetXPObjectByProperty(lTyp As Type, NazovProperty As String, HodnotaProperty As Object, uow As UnitOfWorkSun, Optional PridajNovy As Boolean = False) As Object
        Dim ob As Object = uow.FindObject(lTyp, CriteriaOperator.Parse($"{NazovProperty}=?", HodnotaProperty))
        If PridajNovy AndAlso ob Is Nothing Then
            ob = Activator.CreateInstance(lTyp, uow)
            CType(ob, DevExpress.Xpo.XPCustomObject).SetMemberValue(NazovProperty, HodnotaProperty)
        End If
        Return ob
    End Function

End Class

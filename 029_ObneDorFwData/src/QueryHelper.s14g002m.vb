Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
' s14g002m: QueryHelper over the XPO query of one class (002 EditVykonovaNorma: New QueryHelper(Of T)(uow, criteria, select)),
' as callers build it by hand: New QueryHelper(New XPQuery(Of T)(uow), criteria, select).
Public Class QueryHelper(Of T)
    Inherits QueryHelper
    Public Sub New(lSession As Session, lWhereCriteria As CriteriaOperator, Optional lstrSelect As String = "New(Oid)", Optional lstrGroup As String = "", Optional lstrorder As String = "")
        MyBase.New(New XPQuery(Of T)(lSession), lWhereCriteria, lstrSelect, lstrGroup, lstrorder)
    End Sub
End Class

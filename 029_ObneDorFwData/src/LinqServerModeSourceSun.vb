' A server-mode LINQ source whose row key is fixed to Oid; CreateList only forwards to the base
' list.
Imports DevExpress.Data.Linq
Imports DevExpress.Data.Linq.Helpers

Public Class LinqServerModeSourceSun
  Inherits LinqServerModeSource

  Public DataObjectType As Type
  Private XpQuery As IQueryable
  Public QueryHelper As QueryHelper

  Public Sub New()
    KeyExpression = "Oid"
  End Sub

  Protected Overrides Function CreateList() As LinqServerModeFrontEnd
    Return MyBase.CreateList()
  End Function

End Class

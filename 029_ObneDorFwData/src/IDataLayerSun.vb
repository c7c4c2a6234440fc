' Data-layer contract exposing connection, unit of work, auto-create option and SQL text, with
' begin/end interception.
Imports DevExpress.Xpo.DB

Public Interface IDataLayerSun
    ReadOnly Property ConnectionSun() As IDbConnection
    Sub Dispose()

    ReadOnly Property AutoCreateOption() As AutoCreateOption
    Property Uow() As UnitOfWorkSun

    Sub BeginInterception()
    Sub EndInterception()

    ReadOnly Property SQL() As String
End Interface

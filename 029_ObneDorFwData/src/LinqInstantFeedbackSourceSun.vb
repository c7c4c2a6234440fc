' Two instant-feedback grid sources that get their data query from a QueryHelper when the
' DevExpress base class asks for it. The LINQ variant routes every constructor through Init, so
' the row key is always Oid. It answers GetQueryable with QueryHelper.GetQuery and forgets the
' held query on DismissQueryable. The PLINQ variant answers GetEnumerable the same way, and its
' only constructor takes the helper.
Imports DevExpress.Data.Linq
Imports DevExpress.Data.PLinq

Public Class LinqInstantFeedbackSourceSun
  Inherits LinqInstantFeedbackSource ' InstantFeedbackSource

  Public DataObjectType As Type
  Private XpQuery As IQueryable
  Public QueryHelper As QueryHelper

  Public Sub Init()
    KeyExpression = "Oid"
  End Sub

  Private Sub OnGetQueryable(ByVal sender As Object, ByVal e As GetQueryableEventArgs) Handles Me.GetQueryable
    ' Without a helper the event returns with QueryableSource unset, so the base gets no query.
    If Me.QueryHelper Is Nothing Then Return
    XpQuery = Me.QueryHelper.GetQuery
    e.QueryableSource = XpQuery
  End Sub

  Private Sub OnDismissQueryable(ByVal sender As Object, ByVal e As GetQueryableEventArgs) Handles Me.DismissQueryable
    XpQuery = Nothing
  End Sub

  Public Sub New()
    Init()
  End Sub
  Public Sub New(lQueryHelper As QueryHelper)
    Me.QueryHelper = lQueryHelper
    Init()
  End Sub

  Public Sub New(ByVal getQueryable As EventHandler(Of GetQueryableEventArgs))
    MyBase.New(getQueryable)
    Init()
  End Sub

  Public Sub New(ByVal getQueryable As EventHandler(Of GetQueryableEventArgs), ByVal freeQueryable As EventHandler(Of GetQueryableEventArgs))
    MyBase.New(getQueryable, freeQueryable)
    Init()
  End Sub

  Public Sub New(ByVal getQueryable As Action(Of GetQueryableEventArgs))
    MyBase.New(getQueryable)
    Init()
  End Sub

  Public Sub New(ByVal getQueryable As Action(Of GetQueryableEventArgs), ByVal freeQueryable As Action(Of GetQueryableEventArgs))
    MyBase.New(getQueryable, freeQueryable)
    Init()
  End Sub

End Class

Public Class PLinqInstantFeedbackSourceSun
  Inherits PLinqInstantFeedbackSource ' InstantFeedbackSource

  Public DataObjectType As Type
  Private XpQuery As IQueryable
  Public QueryHelper As QueryHelper

  Private Sub PLinqInstantFeedbackSourceSun_GetEnumerable(sender As Object, e As GetEnumerableEventArgs) Handles Me.GetEnumerable
    ' There is no null check here, so QueryHelper must be set, normally through the constructor.
    XpQuery = Me.QueryHelper.GetQuery
    e.Source = XpQuery
  End Sub

  Public Sub New(lQueryHelper As QueryHelper)
    Me.QueryHelper = lQueryHelper
  End Sub

End Class

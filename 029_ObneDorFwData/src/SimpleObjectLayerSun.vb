' Object layer for DevExpress XPO that narrows every load and select made through IObjectLayer.
' Each of the four interface methods passes its query or queries through PatchCriteria before
' handing them to SimpleObjectLayer. PatchCriteria ANDs a CompanyID = "test" condition onto
' whatever criteria the query already carries. SetUow shares one unit of work between this layer
' and its IDataLayerSun data layer.
Imports System
Imports System.Collections.Generic
Imports System.Collections

Partial Public Class SimpleObjectLayerSun
    Inherits DevExpress.Xpo.SimpleObjectLayer
    Implements DevExpress.Xpo.IObjectLayer


    ''' <summary>
    ''' The data layer must be an IDataLayerSun because SetUow casts DataLayer back to that type.
    ''' </summary>
    Public Sub New(ByVal dataLayer As IDataLayerSun)
        MyBase.New(dataLayer)
    End Sub

    ''' <summary>
    ''' Assigns the same unit of work to this layer and to the data layer, so both refer to one
    ''' instance.
    ''' </summary>
    Public Sub SetUow(ByVal uowSun As UnitOfWorkSun)
        Me.Uow = uowSun
        DirectCast(Me.DataLayer, IDataLayerSun).Uow = Me.Uow
    End Sub

    Private Overloads Function DevExpress_Xpo_IObjectLayer_LoadObjects(ByVal session As DevExpress.Xpo.Session, ByVal queries() As DevExpress.Xpo.ObjectsQuery) As System.Collections.ICollection() Implements DevExpress.Xpo.IObjectLayer.LoadObjects
        Return MyBase.LoadObjects(session, PatchCriteria(queries))
    End Function
    Private Overloads Function DevExpress_Xpo_IObjectLayer_LoadObjectsAsync(ByVal session As DevExpress.Xpo.Session, ByVal queries() As DevExpress.Xpo.ObjectsQuery, ByVal callback As DevExpress.Xpo.Helpers.AsyncLoadObjectsCallback) As Object Implements DevExpress.Xpo.IObjectLayer.LoadObjectsAsync
        Return MyBase.LoadObjectsAsync(session, PatchCriteria(queries), callback)
    End Function
    ''' <summary>
    ''' Only the query criteria gain the company filter. The groupCriteria argument is passed
    ''' through unchanged.
    ''' </summary>
    Private Overloads Function DevExpress_Xpo_IObjectLayer_SelectData(ByVal session As DevExpress.Xpo.Session, ByVal query As DevExpress.Xpo.ObjectsQuery, ByVal properties As DevExpress.Data.Filtering.CriteriaOperatorCollection, ByVal groupProperties As DevExpress.Data.Filtering.CriteriaOperatorCollection, ByVal groupCriteria As DevExpress.Data.Filtering.CriteriaOperator) As Generic.List(Of Object()) Implements DevExpress.Xpo.IObjectLayer.SelectData
        Return MyBase.SelectData(session, PatchCriteria(query), properties, groupProperties, groupCriteria)
    End Function
    Private Overloads Function DevExpress_Xpo_IObjectLayer_SelectDataAsync(ByVal session As DevExpress.Xpo.Session, ByVal query As DevExpress.Xpo.ObjectsQuery, ByVal properties As DevExpress.Data.Filtering.CriteriaOperatorCollection, ByVal groupProperties As DevExpress.Data.Filtering.CriteriaOperatorCollection, ByVal groupCriteria As DevExpress.Data.Filtering.CriteriaOperator, ByVal callback As DevExpress.Xpo.AsyncSelectDataCallback) As Object Implements DevExpress.Xpo.IObjectLayer.SelectDataAsync
        Return MyBase.SelectDataAsync(session, PatchCriteria(query), properties, groupProperties, groupCriteria, callback)
    End Function


    ''' <summary>
    ''' Rewrites the array in place and returns the same array. An empty array comes back unchanged.
    ''' </summary>
    Private Function PatchCriteria(ByVal queries As DevExpress.Xpo.ObjectsQuery()) As DevExpress.Xpo.ObjectsQuery()
        For i As Integer = 0 To queries.Length - 1
            queries(i) = PatchCriteria(queries(i))
        Next
        Return queries
    End Function

    ''' <summary>
    ''' Mutates the query it receives. For example, [Name] = 'A' becomes [Name] = 'A' And
    ''' [CompanyID] = 'test'.
    ''' </summary>
    Private Function PatchCriteria(ByVal query As DevExpress.Xpo.ObjectsQuery) As DevExpress.Xpo.ObjectsQuery
        query.Criteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, query.Criteria, New DevExpress.Data.Filtering.BinaryOperator("CompanyID", "test"))
        Return query
    End Function


End Class

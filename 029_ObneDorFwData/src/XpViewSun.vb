Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

''' <summary>
''' Je odvodena od XPView
''' </summary>
''' <remarks></remarks>
Public Class XpViewSun
    Inherits XPView
    Public Sub New(lSession As Session, lType As Type)
        MyBase.New(lSession, lType)

    End Sub

    Public Sub New()

    End Sub

    Public Overloads Property Filter As CriteriaOperator
        Get
            Return MyBase.Filter
        End Get
        Set(value As CriteriaOperator)

            ' GetSecurityCriteria returns its argument unchanged, so the view's filter is exactly
            ' the assigned value.
            MyBase.Filter = GetSecurityCriteria(value)
        End Set
    End Property

    Public Sub New(ByVal session As Session, ByVal objType As XPClassInfo)
        MyBase.New(session, objType)
        NoSecurity = True
    End Sub
    Public Sub New(ByVal container As IContainer)
        MyBase.new(container)

        NoSecurity = True
    End Sub
    Public Sub New(ByVal session As Session, ByVal info As XPClassInfo, ByVal properties As CriteriaOperatorCollection, ByVal criteria As CriteriaOperator)
        MyBase.new(session, info, properties, criteria)

    End Sub
    Public Sub New(ByVal session As Session, ByVal info As XPClassInfo, ByVal properties As CriteriaOperatorCollection, ByVal criteria As CriteriaOperator, ByVal groupCriteria As CriteriaOperator)
        MyBase.new(session, info, properties, criteria, groupCriteria)

    End Sub
    Public Sub New(ByVal session As Session, ByVal objType As Type, ByVal properties As CriteriaOperatorCollection, ByVal criteria As CriteriaOperator)
        MyBase.new(session, objType, properties, criteria)
    End Sub
    Public Sub New(ByVal session As Session, ByVal objType As Type, ByVal properties As String, ByVal criteria As CriteriaOperator)
        MyBase.new(session, objType, properties, criteria)
    End Sub
    Public Sub New(ByVal session As Session, ByVal info As XPClassInfo, ByVal properties As String, ByVal criteria As CriteriaOperator)
        MyBase.new(session, info, properties, criteria)

    End Sub
    Public Sub aplkCriteria(lcriteria As CriteriaOperator)
        MyBase.Criteria = lcriteria
        ' Reload makes the view re-read its records with the new criteria before this method
        ' returns.
        MyBase.Reload()
    End Sub
    Private Function GetSecurityCriteria(ByVal lFixedFilterCriteria As CriteriaOperator) As CriteriaOperator
        Return lFixedFilterCriteria
    End Function
    Private SecurityOn As Boolean = False
    Public NoSecurity As Boolean = False

    Public Function ToSql() As String
        Dim tmpx As IDataLayerSun = TryCast(Session.DataLayer, IDataLayerSun)
        ' Without IDataLayerSun no SQL can be captured, so an empty string is returned and the
        ' view is not loaded.
        If tmpx Is Nothing Then Return String.Empty

        tmpx.BeginInterception()
        Try
            ' Reading Count makes the view fetch its data, so a query passes through the data
            ' layer while interception is on; the count itself is not needed.
            Dim tmpcnt As Integer = Count


            Return tmpx.SQL
        Finally
            ' Runs after tmpx.SQL has been read for the return value, and also ends interception
            ' when loading throws.
            tmpx.EndInterception()
        End Try
    End Function
    Public Function FindViewRecordByOid(pOid As Guid) As ViewRecord
        ' Searches the column named "Oid", so the view's properties must include one by that name.
        Return FindViewRecordByValue("Oid", pOid)
    End Function
    Public Function FindViewRecordByValue(pStlpec As String, pHodnota As Object) As ViewRecord
        Dim rVal As ViewRecord = Nothing
        For Each lrXpVRec As ViewRecord In Me
            ' Scans in enumeration order and returns the first match, or Nothing. Equals is called
            ' on the stored value, so a Nothing cell throws NullReferenceException. Types must
            ' match too: a boxed Integer 5 does not equal a Long 5.
            If CType(lrXpVRec.Item(pStlpec), Object).Equals(pHodnota) Then
                rVal = lrXpVRec
                Exit For
            End If
        Next
        Return rVal
    End Function
End Class

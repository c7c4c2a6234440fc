' Builds dynamic LINQ queries over an IQueryable and adds computed members to XPO class metadata.
' QueryHelper keeps a criteria filter plus select, group and order strings; SetSelect and SetWhere
' change that state, and GetQuery then chains the pieces in a fixed order. Uow gives the query's
' session only when the source is an XPO query. XPAliasedMemberInfo, created directly or through
' CreateAliasedMember, registers a non-persisted member whose value comes from evaluating a
' PersistentAlias expression against the object.
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Data.Linq
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base.System.Linq.Dynamic
Public Class QueryHelper
    Public Query As IQueryable
    Dim strSelect As String
    Dim strGroup As String
    Dim strOrder As String
    Public WhereCriteria As DevExpress.Data.Filtering.CriteriaOperator
    Public Typ As Type
    ''' <summary>
    ''' Gives Nothing for non-XPO sources; for an XPO query the CType raises InvalidCastException if
    ''' its session is not a UnitOfWorkSun.
    ''' </summary>
    Public ReadOnly Property Uow() As UnitOfWorkSun
        Get
            Dim result As UnitOfWorkSun = Nothing
            If TypeOf Query Is XPQueryBase Then
                result = CType(CType(Query, XPQueryBase).Session, UnitOfWorkSun)
            End If
            Return result
        End Get
    End Property
    ''' <summary>
    ''' lQuery must not be Nothing because its ElementType is read at once; the default select
    ''' projects only Oid.
    ''' </summary>
    Public Sub New(lQuery As IQueryable, lWhereCriteria As CriteriaOperator, Optional lstrSelect As String = "New(Oid)", Optional lstrGroup As String = "", Optional lstrorder As String = "")
        Typ = lQuery.ElementType
        Query = lQuery
        strSelect = lstrSelect
        strGroup = lstrGroup
        strOrder = lstrorder
        WhereCriteria = lWhereCriteria
    End Sub
    ''' <summary>
    ''' Every branch applies the filter before Select, so criteria name properties of the source
    ''' element, while group and order strings run after the projection and must name projected
    ''' fields or aliases. strGroup serves as both key and element selector. Query itself is never
    ''' changed, so repeated calls rebuild from the same source.
    ''' </summary>
    Function GetQuery() As IQueryable
        GetQuery = Nothing
        If Not String.IsNullOrEmpty(strOrder) Then
            If Not String.IsNullOrEmpty(strGroup) Then
                If Not WhereCriteria Is Nothing Then
                    ' Turns the DevExpress criteria into a LINQ expression that AppendWhere can
                    ' attach.
                    Dim ccvt As New CriteriaToExpressionConverter
                    GetQuery = Query.AppendWhere(ccvt, WhereCriteria).Select(strSelect).GroupBy(strGroup, strGroup, Nothing).OrderBy(strOrder)
                Else
                    GetQuery = Query.Select(strSelect).GroupBy(strGroup, strGroup, Nothing).OrderBy(strOrder)
                End If
            Else
                If Not WhereCriteria Is Nothing Then
                    Dim ccvt As New CriteriaToExpressionConverter
                    GetQuery = Query.AppendWhere(ccvt, WhereCriteria).Select(strSelect).OrderBy(strOrder)
                Else
                    GetQuery = Query.Select(strSelect).OrderBy(strOrder)
                End If
            End If
        Else
            If Not String.IsNullOrEmpty(strGroup) Then
                If Not WhereCriteria Is Nothing Then
                    Dim ccvt As New CriteriaToExpressionConverter
                    GetQuery = Query.AppendWhere(ccvt, WhereCriteria).Select(strSelect).GroupBy(strGroup, strGroup, Nothing)
                Else
                    GetQuery = Query.Select(strSelect).GroupBy(strGroup, strGroup, Nothing)
                End If
            Else
                If Not WhereCriteria Is Nothing Then
                    Dim ccvt As New CriteriaToExpressionConverter
                    GetQuery = Query.AppendWhere(ccvt, WhereCriteria).Select(strSelect)
                Else
                    GetQuery = Query.Select(strSelect)
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Example: fields {"Name", "Customer.City"} gives "New(Oid,Name as Name,Customer.City as
    ''' Customer_City)", with dots turned into underscores to form valid aliases. An empty list
    ''' yields "New(Oid)".
    ''' </summary>
    Sub SetSelect(fields As List(Of String))
        Dim strSelect As String = String.Empty
        Dim chkOid As Boolean = False
        For Each field As String In fields
            ' The Oid check ignores case, so "oid" in the list stops the extra Oid from being
            ' prepended.
            If field.ToUpper.Equals("OID") Then chkOid = True
            strSelect = strSelect & field & " as " & field.Replace(".", "_") & ","
        Next
        If Not chkOid Then strSelect = "Oid," & strSelect
        ' Cuts the trailing comma; the string is never empty here because it holds either a field
        ' or the prepended "Oid,".
        strSelect = String.Format("New({0})", strSelect.Substring(0, strSelect.Length - 1))
        ' The local strSelect hides the field, so Me is needed to store the result.
        Me.strSelect = strSelect
    End Sub

    Sub SetWhere(criteria As CriteriaOperator)
        WhereCriteria = criteria
    End Sub
End Class

Public Module XPAliasedMemberInfoExtender
    ''' <summary>
    ''' Same as the full overload with no extra attributes.
    ''' </summary>
    Public Function CreateAliasedMember(ByVal self As XPClassInfo, ByVal name As String, ByVal type As Type, ByVal expression As String) As XPAliasedMemberInfo
        Return CreateAliasedMember(self, name, type, expression, Nothing)
    End Function

    Public Function CreateAliasedMember(ByVal self As XPClassInfo, ByVal name As String, ByVal type As Type, ByVal expression As String, ByVal attrs() As Attribute) As XPAliasedMemberInfo
        ' The constructor already registers the member on self, so the returned object is only
        ' needed for further changes.
        Dim member As New XPAliasedMemberInfo(self, name, type, expression)

        If attrs IsNot Nothing Then

            For Each attr As Attribute In attrs
                member.AddAttribute(attr)
            Next

        End If

        Return member
    End Function

End Module

Public Class XPAliasedMemberInfo

    Inherits XPMemberInfo
    Private ReadOnly propertyName As String
    Private ReadOnly propertyType As Type

    Public Sub New(ByVal owner As XPClassInfo, ByVal propertyName As String, ByVal propertyType As Type, ByVal expression As String)
        MyBase.New(owner, True)

        If propertyName Is Nothing Then
            Throw New ArgumentNullException("propertyName")
        End If

        Me.propertyName = propertyName
        Me.propertyType = propertyType

        ' Registration happens in the constructor, so every new instance joins the owner's
        ' members. The alias expression is not parsed here, so a bad expression fails only when
        ' GetValue runs.
        owner.AddMember(Me)
        MyBase.AddAttribute(New PersistentAliasAttribute(expression))
    End Sub

    Public Overrides ReadOnly Property Name() As String
        Get
            Return propertyName
        End Get
    End Property

    Public Overrides ReadOnly Property IsPublic() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property MemberType() As Type
        Get
            Return propertyType
        End Get
    End Property

    ''' <summary>
    ''' False keeps XPO from mapping a storage column for this member.
    ''' </summary>
    Protected Overrides ReadOnly Property CanPersist() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Case sensitivity follows the object's session when it provides one and falls back to the XPO
    ''' default otherwise. The alias expression is parsed again on each call and evaluated with the
    ''' owner's evaluator context and custom functions.
    ''' </summary>
    Public Overrides Function GetValue(ByVal theObject As Object) As Object
        Dim caseSensitive As Boolean = XpoDefault.DefaultCaseSensitive

        If TypeOf theObject Is DevExpress.Xpo.Helpers.ISessionProvider Then
            caseSensitive = CType(theObject, DevExpress.Xpo.Helpers.ISessionProvider).Session.CaseSensitive
        End If

        Dim attr As PersistentAliasAttribute = CType(MyBase.GetAttributeInfo(GetType(PersistentAliasAttribute)), PersistentAliasAttribute)

        Return (New DevExpress.Data.Filtering.Helpers.ExpressionEvaluator(MyBase.Owner.GetEvaluatorContextDescriptor(), CriteriaOperator.Parse(attr.AliasExpression), caseSensitive, MyBase.Owner.Dictionary.CustomFunctionOperators)).Evaluate(theObject)
    End Function

    ''' <summary>
    ''' The value is always computed, so assignments are dropped.
    ''' </summary>
    Public Overrides Sub SetValue(ByVal theObject As Object, ByVal theValue As Object)
    End Sub

    Public Overrides Function GetModified(ByVal theObject As Object) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' No value is tracked, so the old value is simply recomputed and matches the current one.
    ''' </summary>
    Public Overrides Function GetOldValue(ByVal theObject As Object) As Object
        Return GetValue(theObject)
    End Function

    Public Overrides Sub ResetModified(ByVal theObject As Object)
    End Sub

    Public Overrides Sub SetModified(ByVal theObject As Object, ByVal oldValue As Object)
    End Sub

End Class

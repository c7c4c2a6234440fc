' Turns an XPO collection into a data source that reporting and data-explorer UI can browse. Its
' fields get readable labels and its nested lists get bindable property descriptors. The
' IDisplayNameProvider methods build labels. GetFieldDisplayName walks a dotted accessor path
' through VratClassInfo to the class that declares the last field. It then hides system fields and
' returns the member's alias or raw name. The ITypedList methods pass a lazily created
' ItemProperties to shared helpers, which cache descriptor collections per member or for the root
' list. The dict and classInfo fields are shared state, and each GetFieldDisplayName call
' overwrites classInfo.
Imports System.ComponentModel
Imports System.Collections.Specialized
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Helpers
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Data.Filtering

''' <summary>
''' Kolekcia Xpo Objektov pre Sun. Dedi od XPCollection.
''' </summary>
Public Class XPCollectionSunDisplay
    Inherits XPCollectionSun
    Implements IDisplayNameProvider, ITypedList

    ''' <summary>
    ''' When True, GetFieldDisplayName returns the member's DisplayName instead of its Name, as long
    ''' as that DisplayName is not empty.
    ''' </summary>
    Public ZobrazovatAlias As Boolean = False
    Public ZobrazovatSystemove As Boolean = False

#Region "Konstruktory a deštruktory"

    ''' <summary>
    ''' Every constructor forwards its arguments unchanged to XPCollectionSun, so the collection's
    ''' contents come entirely from the base class; this class only adds naming and descriptor logic
    ''' on top.
    ''' </summary>
    Public Sub New(ByVal lSession As Session, ByVal lType As Type)
        MyBase.New(lSession, lType)
    End Sub

    Protected Sub New(ByVal helper As XPCollectionHelper)
        MyBase.New(helper)
    End Sub

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session, theOwner As Object, refProperty As XPMemberInfo)
        MyBase.New(session, theOwner, refProperty)
    End Sub

    Public Sub New(ByVal objType As Type)
        MyBase.New(objType)
    End Sub

    Public Sub New(ByVal objType As Type, ByVal theCriteria As CriteriaOperator,
            ParamArray sortProperties() As SortProperty)
        MyBase.New(objType, theCriteria, sortProperties)
    End Sub

    Public Sub New(session As Session, ByVal objType As XPClassInfo)
        MyBase.New(session, objType)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As Type,
                       ByVal theCriteria As CriteriaOperator, ParamArray sortProperties() As SortProperty)
        MyBase.New(session, objType, theCriteria, sortProperties)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As XPClassInfo,
            ByVal theCriteria As CriteriaOperator, ParamArray sortProperties() As SortProperty)
        MyBase.New(session, objType, theCriteria, sortProperties)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As XPClassInfo, ByVal loadingEnabled As Boolean)
        MyBase.New(session, objType, loadingEnabled)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As Type, ByVal loadingEnabled As Boolean)
        MyBase.New(session, objType, loadingEnabled)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As XPClassInfo,
            ByVal originalCollection As System.Collections.IEnumerable,
            ByVal copyFilter As CriteriaOperator, ByVal caseSensitive As Boolean)
        MyBase.New(session, objType, originalCollection, copyFilter, caseSensitive)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As XPClassInfo,
            ByVal originalCollection As System.Collections.IEnumerable, ByVal copyFilter As CriteriaOperator)
        MyBase.New(session, objType, originalCollection, copyFilter)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As XPClassInfo,
            ByVal originalCollection As System.Collections.IEnumerable)
        MyBase.New(session, objType, originalCollection)
    End Sub

    Public Sub New(ByVal session As Session, ByVal originalCollection As XPBaseCollection,
            ByVal copyFilter As CriteriaOperator)
        MyBase.New(session, originalCollection, copyFilter)
    End Sub

    Public Sub New(ByVal session As Session, ByVal originalCollection As XPBaseCollection,
            ByVal copyFilter As CriteriaOperator, ByVal caseSensitive As Boolean)
        MyBase.New(session, originalCollection, copyFilter, caseSensitive)
    End Sub

    Public Sub New(ByVal originalCollection As XPBaseCollection, ByVal filter As CriteriaOperator)
        MyBase.New(originalCollection, filter)
    End Sub

    Public Sub New(ByVal originalCollection As XPBaseCollection, ByVal filter As CriteriaOperator,
            ByVal caseSensitive As Boolean)
        MyBase.New(originalCollection, filter, caseSensitive)
    End Sub

    Public Sub New(ByVal originalCollection As XPBaseCollection)
        MyBase.New(originalCollection)
    End Sub

    Public Sub New(ByVal session As Session, ByVal originalCollection As XPBaseCollection)
        MyBase.New(session, originalCollection)
    End Sub

    Public Sub New(ByVal criteriaEvaluationBehavior As PersistentCriteriaEvaluationBehavior, ByVal session As Session, ByVal objType As XPClassInfo, ByVal condition As CriteriaOperator, ByVal selectDeleted As Boolean)
        MyBase.New(criteriaEvaluationBehavior, session, objType, condition, selectDeleted)
    End Sub


    Public Sub New(ByVal criteriaEvaluationBehavior As PersistentCriteriaEvaluationBehavior, ByVal session As Session, ByVal objType As XPClassInfo, ByVal condition As CriteriaOperator)
        MyBase.New(criteriaEvaluationBehavior, session, objType, condition)
    End Sub

    Public Sub New(ByVal criteriaEvaluationBehavior As PersistentCriteriaEvaluationBehavior, ByVal session As Session, ByVal objType As Type, ByVal condition As CriteriaOperator)
        MyBase.New(criteriaEvaluationBehavior, session, objType, condition)
    End Sub

#End Region

#Region "IDisplayNameProvider"

    ''' <summary>
    ''' Metadata for the display-name methods comes from this per-collection ReflectionDictionary,
    ''' which is a separate instance from the session's dictionary, and is looked up by the object
    ''' class type.
    ''' </summary>
    Private dict As New ReflectionDictionary
    ''' <summary>
    ''' Overwritten on every GetFieldDisplayName call; GetDataSourceDisplayName shadows it with a
    ''' local of the same name.
    ''' </summary>
    Private classInfo As XPClassInfo

    Public Function GetDataSourceDisplayName() As String Implements IDisplayNameProvider.GetDataSourceDisplayName
        ' With no object class info, the resource text is the whole result.
        Dim displayName As String = My.Resources.Bez_tabuľky
        If GetObjectClassInfo() IsNot Nothing Then
            displayName = GetObjectClassInfo().ClassType.Name
            Dim nazov As String = String.Empty
            Dim classInfo As XPClassInfo = dict.GetClassInfo(GetObjectClassInfo().ClassType)
            displayName = classInfo.TableName
            AplikaciaData.NazovTabulkyOriginalXPClassInfo(eTypSlova.Jednotné, classInfo, nazov)
            ' A non-empty NazovKolekcie overrides whatever name the AplikaciaData lookup produced.
            If Not String.IsNullOrEmpty(NazovKolekcie) Then
                nazov = NazovKolekcie
            End If
            ' The table name is kept in parentheses after the readable name, e.g. name "Orders"
            ' and table "ORD" give "Orders (ORD)". With no name, only the table name is returned.
            If Not String.IsNullOrEmpty(nazov) Then
                displayName = nazov & " (" & displayName & ")"
            End If
        End If
        Return displayName
    End Function

    ''' <summary>
    ''' Consumes the accessor list one segment per call until only the final field name remains. It
    ''' returns the class that should declare that field, or Nothing when a segment is not a member
    ''' of the current class. The caller's list is mutated. Example: ["Order","Items","Price"]
    ''' resolves Order as a reference, then Items as a collection of its element class, and returns
    ''' that element class.
    ''' </summary>
    Private Function VratClassInfo(fieldAccessorsList As List(Of String),
                                   classInfo As XPClassInfo, dict As ReflectionDictionary) As XPClassInfo
        If fieldAccessorsList.Count > 1 Then
            Dim memberInfo As XPMemberInfo
            Try
                memberInfo = classInfo.GetMember(fieldAccessorsList(0))
            Catch ex As Exception
                memberInfo = Nothing
            End Try

            If memberInfo Is Nothing Then
                Return Nothing
            End If
            ' The segment is removed before recursing, so the next call starts at the following
            ' segment.
            fieldAccessorsList.RemoveAt(0)
            ' XPO collections, typed lists and List(Of XPObjectObneDor) step into their element
            ' class, while persistent references step into the referenced class. A member matching
            ' no branch leaves classInfo unchanged with the remaining segments unresolved.
            If memberInfo.MemberType = GetType(XPCollectionSun) Or memberInfo.MemberType.IsSubclassOf(GetType(XPBaseCollection)) Then
                classInfo = VratClassInfo(fieldAccessorsList, dict.GetClassInfo(memberInfo.CollectionElementType.ClassType), dict)
            ElseIf IsTypedList(memberInfo.MemberType) Then
                classInfo = VratClassInfo(fieldAccessorsList, dict.GetClassInfo(memberInfo.CollectionElementType.ClassType), dict)
            ElseIf memberInfo.MemberType = GetType(List(Of XPObjectObneDor)) Then
                classInfo = VratClassInfo(fieldAccessorsList, dict.GetClassInfo(memberInfo.CollectionElementType.ClassType), dict)
            ElseIf memberInfo.MemberType.IsSubclassOf(GetType(XPObjectObneDor)) Then
                classInfo = VratClassInfo(fieldAccessorsList, dict.GetClassInfo(memberInfo.MemberType), dict)
            ElseIf memberInfo.MemberType.IsSubclassOf(GetType(XPObjectBase)) Then
                classInfo = VratClassInfo(fieldAccessorsList, dict.GetClassInfo(memberInfo.MemberType), dict)
            End If
        End If
        Return classInfo
    End Function
#End Region

    ''' <summary>
    ''' Returning Nothing hides a field from the display-name consumer, and most checks below use
    ''' that to filter out system and internal members.
    ''' </summary>
    Public Function GetFieldDisplayName(fieldAccessors() As String) As String Implements IDisplayNameProvider.GetFieldDisplayName
        Dim sysFieldsNotVisible As List(Of String) = XPObjectObneDor.DataExplorerHiddenFields
        ' The hidden-field list is checked against the last path segment only, before any metadata
        ' lookup.
        If sysFieldsNotVisible.Contains(fieldAccessors(fieldAccessors.Length - 1)) Then
            Return Nothing
        End If

        Dim displayName As String = fieldAccessors(fieldAccessors.Length - 1)
        Dim aliasName As String = String.Empty

        classInfo = dict.GetClassInfo(GetObjectClassInfo().ClassType)
        If classInfo Is Nothing Then Return Nothing

        Dim fieldAccessorsList As New List(Of String)
        ' A single-segment path is looked up directly on the root class; longer paths are first
        ' resolved to their owning class.
        If fieldAccessors.Length > 1 Then
            ' Copies the array into a list because VratClassInfo removes segments as it walks.
            For Each faccesor As String In fieldAccessors
                fieldAccessorsList.Add(faccesor)
            Next

            classInfo = VratClassInfo(fieldAccessorsList, classInfo, dict)

        End If

        ' The null-conditional covers VratClassInfo returning Nothing. FindMember returns Nothing
        ' for an unknown name, which guards the GetMember call below against throwing.
        If classInfo?.FindMember(fieldAccessors(fieldAccessors.Length - 1)) Is Nothing Then
            Return Nothing
        End If

        Dim memberInfo As XPMemberInfo = classInfo.GetMember(fieldAccessors(fieldAccessors.Length - 1))

        ' Members grouped under the system-field group are hidden, whatever their name.
        If memberInfo.HasAttribute(GetType(GroupFieldAttribute)) Then
            Dim attr As GroupFieldAttribute = CType(memberInfo.GetAttributeInfo(GetType(GroupFieldAttribute)), GroupFieldAttribute)
            If attr.GroupFieldName = "Systémové polia" Then Return Nothing
        End If
        displayName = memberInfo.Name
        If displayName = "LogText" Then Return Nothing

        aliasName = memberInfo.DisplayName
        ' Falls back to the raw member name whenever aliases are off or the member has no
        ' DisplayName.
        If ZobrazovatAlias AndAlso Not String.IsNullOrEmpty(aliasName) Then
            displayName = aliasName
        Else
            displayName = memberInfo.Name
        End If

        Return displayName
    End Function

#Region "ITypedList"

    ''' <summary>
    ''' Created once per collection on first request, so descriptor caches survive between binding
    ''' calls.
    ''' </summary>
    Private _itemProperties As ItemProperties
    Private Function GetItemProperties1(listAccessors() As PropertyDescriptor) As PropertyDescriptorCollection Implements ITypedList.GetItemProperties
        If _itemProperties Is Nothing Then
            _itemProperties = New CollectionItemProperties(Me)
        End If
        Return GetItemProperties(_itemProperties, listAccessors)
    End Function
    ''' <summary>
    ''' Has three outcomes. When the last accessor resolves to an element class, it returns cached
    ''' per-member descriptors. When accessors exist or the root has no class info, it merges item
    ''' properties of the accessors carrying the required attributes. Otherwise, or if nothing was
    ''' merged, it returns the root displayable properties cached in displayProps.
    ''' </summary>
    Friend Shared Function GetItemProperties(props As ItemProperties,
                                             listAccessors() As PropertyDescriptor) As PropertyDescriptorCollection

        Dim classInfo As XPClassInfo = GetMemberType(props.Context, listAccessors)
        If classInfo IsNot Nothing Then
            Return GetDescriptorCollection(props, GetMember(props.Context, listAccessors(listAccessors.Length - 1)), classInfo)
        Else
            Dim helpIsIXPClassInfoProvider As IXPClassInfoProvider = TryCast(props.Context, IXPClassInfoProvider)
            If ((listAccessors IsNot Nothing) AndAlso (listAccessors.Length <> 0)) OrElse (helpIsIXPClassInfoProvider.ClassInfo Is Nothing) Then
                Dim result As PropertyDescriptorCollection = Nothing
                If listAccessors IsNot Nothing Then
                    For i As Integer = 0 To listAccessors.Length - 1
                        For u As Integer = 0 To listAccessors(i).Attributes.Count - 1

                            ' A single attribute object must satisfy both type checks for its
                            ' accessor's item properties to be included.
                            If TypeOf (listAccessors(i).Attributes.Item(u)) Is VisibleForReport AndAlso
                            TypeOf (listAccessors(i).Attributes.Item(u)) Is PersistentAttribute Then
                                ' The first matching accessor supplies the collection, and
                                ' descriptors from later matches are appended to it.
                                If result Is Nothing Then
                                    result = ListBindingHelper.GetListItemProperties(listAccessors(i).PropertyType)
                                Else
                                    Dim res As PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(listAccessors(i).PropertyType)
                                    For Each o As PropertyDescriptor In res
                                        result.Add(o)
                                    Next
                                End If
                            End If
                        Next
                    Next
                End If
                ' When no accessor matched, control falls through to the root displayable
                ' properties.
                If (result IsNot Nothing) Then Return result
            End If
            ' The root collection is built once, so later changes to DisplayableProperties are not
            ' reflected for this collection.
            If props.displayProps Is Nothing Then
                props.displayProps = New XPPropertyDescriptorCollection(CType(props.Context, ISessionProvider).Session, helpIsIXPClassInfoProvider.ClassInfo, New PropertyDescriptor(-1) {})
                ' The list is semicolon-separated. Empty entries from doubled or trailing
                ' separators are skipped, and Find is called only for its side effect of adding
                ' the named descriptor (ignoring case); its return value is discarded.
                Dim aliases() As String = props.GetDisplayableProperties().Split(";".ToCharArray())
                For Each Name As String In aliases
                    If Name.Length <> 0 Then
                        props.displayProps.Find(Name, True)
                    End If
                Next
            End If
            Return props.displayProps
        End If
    End Function

    ''' <summary>
    ''' Caches one descriptor collection per member in dispMembers, keyed by the XPMemberInfo, so
    ''' each nested list builds its descriptors once.
    ''' </summary>
    Private Shared Function GetDescriptorCollection(props As ItemProperties, mem As XPMemberInfo, info As XPClassInfo) As XPPropertyDescriptorCollection
        If props.dispMembers Is Nothing Then props.dispMembers = New Hashtable()
        Dim coll As XPPropertyDescriptorCollection = CType(props.dispMembers(mem), XPPropertyDescriptorCollection)
        If coll Is Nothing Then
            coll = New XPPropertyDescriptorCollection(CType(props.Context, ISessionProvider).Session, info, New PropertyDescriptor(-1) {})
            Dim masterProperty As String = String.Empty
            ' For a one-to-many collection, the associated back-reference on the element class is
            ' left out, so a child list does not show a column pointing back to its parent.
            ' Many-to-many collections exclude nothing.
            If mem.IsCollection Then
                Try
                    masterProperty = If(mem.IsManyToMany, String.Empty, mem.GetAssociatedMember().Name)
                Catch e As Exception
                    masterProperty = mem.Name
                End Try
            End If
            ' Starts from XPO's default displayable properties of the element class rather than
            ' the collection's own DisplayableProperties.
            Dim dp As StringCollection = XPBaseCollection.GetDefaultDisplayableProperties(info)
            For Each Name As String In dp
                If Name.Length <> 0 AndAlso masterProperty <> Name Then
                    coll.Find(Name, True)
                End If
            Next Name
            props.dispMembers(mem) = coll
        End If
        Return coll
    End Function

    Private Shared Function GetMember(provider As IXPDictionaryProvider, prop As PropertyDescriptor) As XPMemberInfo
        ' Descriptor names may carry XPO decoration, so the plain member name is extracted before
        ' the lookup.
        Dim memberName As String = XPPropertyDescriptorBase.GetMemberName(prop.Name)
        Dim info As XPClassInfo = provider.Dictionary.GetClassInfo(prop.ComponentType)
        info.GetMember(memberName)
        ' FindMember returns Nothing for a name not in the class, which GetMemberType does not
        ' check before dereferencing.
        Return MemberInfoCollection.FindMember(provider.Dictionary.GetClassInfo(prop.ComponentType), memberName)
    End Function

    ''' <summary>
    ''' This returns Nothing unless the last accessor is an XPO collection or a typed list of
    ''' XPObjectObneDor.
    ''' </summary>
    Private Shared Function GetMemberType(provider As IXPDictionaryProvider, listAccessors() As PropertyDescriptor) As XPClassInfo
        If listAccessors IsNot Nothing AndAlso listAccessors.Length <> 0 Then
            Dim propType As Type = listAccessors(listAccessors.Length - 1).PropertyType

            If GetType(XPBaseCollection).IsAssignableFrom(propType) OrElse IsTypedList(propType) Then
                Dim member As XPMemberInfo = GetMember(provider, listAccessors(listAccessors.Length - 1))
                ' Typed lists are not XPO collection members but still expose their element class
                ' through CollectionElementType.
                If member.IsCollection OrElse IsTypedList(propType) Then
                    Return member.CollectionElementType
                Else
                    ' Reached only for an XPBaseCollection-typed property that XPO does not mark
                    ' as a collection, in which case its reference type is used.
                    Return member.ReferenceType
                End If
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' This is True for a generic type whose first type argument derives from XPObjectObneDor,
    ''' for example List(Of some XPObjectObneDor subclass). Delegates such as Func(Of X) are
    ''' excluded. Only the first type argument is examined.
    ''' </summary>
    Private Shared Function IsTypedList(PropertyType As Type) As Boolean
        Dim PropertyTypeGeneric() As Type
        If PropertyType.IsGenericType Then
            PropertyTypeGeneric = PropertyType.GetGenericArguments()
            If (PropertyTypeGeneric(0).IsSubclassOf(GetType(XPObjectObneDor))) AndAlso (PropertyType.BaseType IsNot GetType(System.MulticastDelegate)) Then
                Return True
            End If
        End If
        Return False
    End Function

    Private Function GetListName1(listAccessors() As PropertyDescriptor) As String Implements ITypedList.GetListName
        Return GetListName(listAccessors)
    End Function
    ''' <summary>
    ''' Joins accessor names with dots, e.g. accessors Order and Items give "Order.Items". A Nothing
    ''' array gives an empty string.
    ''' </summary>
    Friend Shared Function GetListName(listAccessors() As PropertyDescriptor) As String
        If listAccessors Is Nothing Then Return String.Empty
        Dim names As New StringCollection()
        For Each property1 As PropertyDescriptor In listAccessors
            names.Add(property1.Name)
        Next property1
        Return StringListHelper.DelimitedText(names, ".")
    End Function
#End Region

    ''' <summary>
    ''' Holds the descriptor caches for one collection: dispMembers holds per-member collections for
    ''' nested lists, and displayProps holds the root list. Context supplies both the session and
    ''' the class info that the descriptors need.
    ''' </summary>
    Friend MustInherit Class ItemProperties
        Public dispMembers As Hashtable
        Public displayProps As XPPropertyDescriptorCollection

        Public ReadOnly Context As IXPClassInfoAndSessionProvider

        Public Sub New(ByVal providerContext As IXPClassInfoAndSessionProvider)
            Me.Context = providerContext
        End Sub
        ''' <summary>
        ''' Must return a semicolon-separated list of property names to show at the root level.
        ''' </summary>
        Public MustOverride Function GetDisplayableProperties() As String
    End Class

    Private Class CollectionItemProperties
        Inherits ItemProperties
        Public Sub New(baseCollection As XPBaseCollection)
            MyBase.New(baseCollection)
        End Sub
        Public Overrides Function GetDisplayableProperties() As String
            ' The DirectCast holds because the only constructor takes an XPBaseCollection, and the
            ' value is read when the root cache is first built.
            Return DirectCast(Context, XPBaseCollection).DisplayableProperties
        End Function
    End Class

End Class

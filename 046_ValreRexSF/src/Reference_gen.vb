' Declares data classes, all deriving from sObject, that the .NET XmlSerializer turns into and
' reads back from XML elements in the namespace set by each XmlType attribute. Every property is a
' bare get/set over a private backing field, so nothing here validates, defaults or keeps related
' values in step; what a caller assigns, or what the XML held, is exactly what comes back. Date,
' Boolean and Integer members are Nullable and paired with an XmlIgnore'd Specified flag that
' decides whether the element is written at all. String and object members have no such flag and
' are written as xsi:nil elements when Nothing. Several classes nest one another, such as
' CaseTeamMember holding CaseTeamRole and CaseTeamTemplateMember instances, so serializing one
' object walks the whole populated graph beneath it.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Holds a node's label, its parent as a string, sort settings, a nested Localization value, and
''' creator and last-modifier references with their ids and dates. Serializable allows runtime
''' serialization of the private fields, Specified flags included. DebuggerStepThrough makes the
''' debugger step over these one-line accessors. DesignerCategory("code") makes Visual Studio open
''' the file in code view rather than a designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CategoryNode
    Inherits sObject

    ''' <summary>
    ''' Kept separate from createdByIdField. Assigning CreatedBy does not fill CreatedById and
    ''' assigning CreatedById does not fill CreatedBy, so a caller who needs both to agree must set
    ''' both.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Defaults to False, so a new node leaves CreatedDate out of its output even after CreatedDate
    ''' is assigned, until this flag is set True. When reading XML, the serializer sets it True on
    ''' finding the element.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Has no Specified companion, so a Nothing value is written as an xsi:nil Localization element
    ''' rather than left out.
    ''' </summary>
    Private localizationField As QueryResult

    Private masterLabelField As String

    ''' <summary>
    ''' The node reaches its parent only through this string. The class has no object-typed parent
    ''' member, unlike CaseTeamMember.Parent.
    ''' </summary>
    Private parentIdField As String

    ''' <summary>
    ''' Nullable so that a missing sort value can be told apart from an actual 0.
    ''' </summary>
    Private sortOrderField As System.Nullable(Of Integer)

    Private sortOrderFieldSpecified As Boolean

    ''' <summary>
    ''' Free text with no check on which values are accepted.
    ''' </summary>
    Private sortStyleField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' IsNullable:=True makes the serializer write Nothing as a CreatedBy element carrying
    ''' xsi:nil="true" instead of dropping it. Reading such an element sets the property back to
    ''' Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            ' Visual Basic supplies value as the implicit parameter of a Set block that declares
            ' no parameter list.
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' The value and CreatedDateSpecified decide the output together. With Specified False the
    ''' element is left out whatever the value. With Specified True and Nothing, an xsi:nil element
    ''' is written. With Specified True and a date, the date is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML itself. The serializer matches the Specified suffix
    ''' to the CreatedDate member and uses the flag only to decide whether that element is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The nested value is serialized with its own type's layout under a Localization element.
    ''' Replacing it swaps the whole reference, since no copy is made here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Localization() As QueryResult
        Get
            Return Me.localizationField
        End Get
        Set
            Me.localizationField = value
        End Set
    End Property

    ''' <summary>
    ''' Strings carry no Specified flag, so an unset MasterLabel is still emitted, as an xsi:nil
    ''' element, each time the node is serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property

    ''' <summary>
    ''' For example, SortOrder = 3 with SortOrderSpecified = True writes a SortOrder element
    ''' containing 3. The same value with the flag left False writes nothing. Flag True with
    ''' SortOrder = Nothing writes xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SortOrder() As System.Nullable(Of Integer)
        Get
            Return Me.sortOrderField
        End Get
        Set
            Me.sortOrderField = value
        End Set
    End Property

    ''' <summary>
    ''' When reading XML, True means a SortOrder element was present, so callers can tell a sort
    ''' value that was sent apart from one that was absent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SortOrderSpecified() As Boolean
        Get
            Return Me.sortOrderFieldSpecified
        End Get
        Set
            Me.sortOrderFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SortStyle() As String
        Get
            Return Me.sortStyleField
        End Get
        Set
            Me.sortStyleField = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same Specified gating as CreatedDate and LastModifiedDate. It is kept as a
    ''' separate member, and setting it does not touch either of them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Links a CategoryNodeId to a RelatedSobjectId, both plain strings, and adds a nullable IsDeleted
''' flag, creator and modifier references, and timestamps. It shares the serialization attributes
''' and accessor pattern of CategoryNode.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CategoryData
    Inherits sObject

    ''' <summary>
    ''' There is no CategoryNode-typed companion member, so only this string connects the record to
    ''' a node, and nothing nested is serialized for that link.
    ''' </summary>
    Private categoryNodeIdField As String

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Three values are possible: Nothing, True or False. Combined with isDeletedFieldSpecified
    ''' this gives four output shapes: omitted, nil, true or false.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' No format or length check is applied. Nothing, an empty string or any text is stored and
    ''' serialized as given.
    ''' </summary>
    Private relatedSobjectIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CategoryNodeId() As String
        Get
            Return Me.categoryNodeIdField
        End Get
        Set
            Me.categoryNodeIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Setting IsDeleted = False on its own sends nothing, because IsDeletedSpecified is still
    ''' False. The caller must also set IsDeletedSpecified = True for a false element to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property

    ''' <summary>
    ''' When reading XML, True means the IsDeleted element was read and False means it was absent,
    ''' which is the only way to tell a missing flag from Nothing here.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Another bare string link: assigning it changes no other member, and CategoryNodeId is not
    ''' checked against it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelatedSobjectId() As String
        Get
            Return Me.relatedSobjectIdField
        End Get
        Set
            Me.relatedSobjectIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Joins a [Case] parent and a CaseTeamTemplate. Each is held both as an object reference and as a
''' string id, alongside creator members and a SystemModstamp. Unlike its neighbours it has no
''' last-modified members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CaseTeamTemplateRecord
    Inherits sObject

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Case is a reserved word in Visual Basic, so the brackets escape the type name Case. They do
    ''' not change what type is meant.
    ''' </summary>
    Private parentField As [Case]

    Private parentIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' Refers to the CaseTeamTemplate class declared below. Like the other object/id pairs, it is
    ''' not kept in step with teamTemplateIdField.
    ''' </summary>
    Private teamTemplateField As CaseTeamTemplate

    Private teamTemplateIdField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Serialized as a Parent element containing the whole [Case] object. Nothing yields xsi:nil,
    ''' so both an unset object and an unset ParentId appear in the output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As [Case]
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property

    ''' <summary>
    ''' When reading XML, SystemModstampSpecified shows whether this value came from an element or
    ''' is just the Nothing a new instance starts with.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nests a full CaseTeamTemplate, including that template's own CreatedBy and LastModifiedBy
    ''' references, under a TeamTemplate element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TeamTemplate() As CaseTeamTemplate
        Get
            Return Me.teamTemplateField
        End Get
        Set
            Me.teamTemplateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TeamTemplateId() As String
        Get
            Return Me.teamTemplateIdField
        End Get
        Set
            Me.teamTemplateIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Describes a template by Name and Description, with creator, modifier and timestamp members.
''' CaseTeamTemplateRecord.TeamTemplate nests instances of it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CaseTeamTemplate
    Inherits sObject

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Free text with no length or content check.
    ''' </summary>
    Private descriptionField As String

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' A String here. The Name type used by CaseTeamMember.Member is a separate thing from this
    ''' property.
    ''' </summary>
    Private nameField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written as a Description element. A Nothing value gives xsi:nil rather than an empty string,
    ''' which a receiver may treat differently.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a date here sends nothing unless LastModifiedDateSpecified is also set True. For
    ''' example, LastModifiedDate = some date with the flag still False produces no element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Records a template member purely through string ids: MemberId, TeamRoleId and TeamTemplateId. It
''' holds no object references, so its serialized form carries no nested records.
''' CaseTeamMember.TeamTemplateMember nests instances of it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CaseTeamTemplateMember
    Inherits sObject

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' The member is held only as this string, unlike CaseTeamMember, which also keeps a Name-typed
    ''' Member reference.
    ''' </summary>
    Private memberIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' There is no CaseTeamRole object beside this id. An incoming TeamRole element has no member
    ''' to fill, so the serializer treats it as unknown.
    ''' </summary>
    Private teamRoleIdField As String

    ''' <summary>
    ''' Only a string. To reach the matching CaseTeamTemplate object, a caller must resolve this
    ''' value itself.
    ''' </summary>
    Private teamTemplateIdField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' A plain pass-through. Nothing becomes xsi:nil on output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MemberId() As String
        Get
            Return Me.memberIdField
        End Get
        Set
            Me.memberIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Free text; nothing checks that it matches any CaseTeamRole the caller holds.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TeamRoleId() As String
        Get
            Return Me.teamRoleIdField
        End Get
        Set
            Me.teamRoleIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TeamTemplateId() As String
        Get
            Return Me.teamTemplateIdField
        End Get
        Set
            Me.teamTemplateIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Defines a role with a Name, an AccessLevel string and a nullable PreferencesVisibleInCSP flag,
''' along with creator, modifier and timestamp members. CaseTeamMember.TeamRole nests it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CaseTeamRole
    Inherits sObject

    ''' <summary>
    ''' No enumeration or check limits the text accepted before it is serialized.
    ''' </summary>
    Private accessLevelField As String

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private nameField As String

    ''' <summary>
    ''' Nullable, so "not sent", "sent as nil", True and False can all be represented through this
    ''' field and its Specified flag.
    ''' </summary>
    Private preferencesVisibleInCSPField As System.Nullable(Of Boolean)

    Private preferencesVisibleInCSPFieldSpecified As Boolean

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' Emitted under the element name AccessLevel, taken from the property name because the
    ''' attribute sets no ElementName.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessLevel() As String
        Get
            Return Me.accessLevelField
        End Get
        Set
            Me.accessLevelField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property

    ''' <summary>
    ''' For example, PreferencesVisibleInCSP = True with PreferencesVisibleInCSPSpecified = True
    ''' writes true. Leaving the flag False drops the element even though the value is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PreferencesVisibleInCSP() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesVisibleInCSPField
        End Get
        Set
            Me.preferencesVisibleInCSPField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set alongside PreferencesVisibleInCSP whenever the value should reach the XML,
    ''' because this setter and that one do not set each other.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreferencesVisibleInCSPSpecified() As Boolean
        Get
            Return Me.preferencesVisibleInCSPFieldSpecified
        End Get
        Set
            Me.preferencesVisibleInCSPFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Ties a member to a [Case] parent, a CaseTeamRole and a CaseTeamTemplateMember. Each link is
''' stored twice, as a nested object and as a string id, alongside creator, modifier and timestamp
''' members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CaseTeamMember
    Inherits sObject

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Typed as Name, not User, unlike CreatedBy and LastModifiedBy. Only the reference is held.
    ''' </summary>
    Private memberField As Name

    Private memberIdField As String

    Private parentField As [Case]

    Private parentIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' When set, the whole CaseTeamRole is written nested under TeamRole, including its own creator
    ''' and modifier references. Output size therefore grows with how much of the role is filled in,
    ''' and unset role strings still appear as nil elements.
    ''' </summary>
    Private teamRoleField As CaseTeamRole

    Private teamRoleIdField As String

    ''' <summary>
    ''' Nests a CaseTeamTemplateMember, whose members are ids only. Serializing this link adds one
    ''' level of elements and no deeper objects.
    ''' </summary>
    Private teamTemplateMemberField As CaseTeamTemplateMember

    Private teamTemplateMemberIdField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Setting Member leaves MemberId unchanged. The two are written as separate elements and can
    ''' disagree if only one is changed.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Member() As Name
        Get
            Return Me.memberField
        End Get
        Set
            Me.memberField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MemberId() As String
        Get
            Return Me.memberIdField
        End Get
        Set
            Me.memberIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the escaped [Case] type, as CaseTeamTemplateRecord.Parent does. The parent object and
    ''' ParentId are independent fields.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As [Case]
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a role here does not copy anything into TeamRoleId, so code that reads TeamRoleId
    ''' after setting TeamRole still sees the old string.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TeamRole() As CaseTeamRole
        Get
            Return Me.teamRoleField
        End Get
        Set
            Me.teamRoleField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TeamRoleId() As String
        Get
            Return Me.teamRoleIdField
        End Get
        Set
            Me.teamRoleIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing yields an xsi:nil TeamTemplateMember element, while TeamTemplateMemberId may still
    ''' carry a value. Both are written regardless of each other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TeamTemplateMember() As CaseTeamTemplateMember
        Get
            Return Me.teamTemplateMemberField
        End Get
        Set
            Me.teamTemplateMemberField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TeamTemplateMemberId() As String
        Get
            Return Me.teamTemplateMemberIdField
        End Get
        Set
            Me.teamTemplateMemberIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Attaches a tag to a [Case] item through Item and ItemId, and to a TagDefinition through
''' TagDefinition and TagDefinitionId. It adds Name and Type strings, CreatedDate, IsDeleted and
''' SystemModstamp, but no creator or modifier references.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CaseTag
    Inherits sObject

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' The tagged item is held as an escaped [Case] reference, with ItemId as an unsynchronized
    ''' string beside it.
    ''' </summary>
    Private itemField As [Case]

    Private itemIdField As String

    Private nameField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' The property and its type share the name TagDefinition. In the field declaration and the
    ''' property's As clause the name can only refer to the type, since a property cannot serve as a
    ''' type.
    ''' </summary>
    Private tagDefinitionField As TagDefinition

    Private tagDefinitionIdField As String

    ''' <summary>
    ''' Free text with no set of allowed values enforced here.
    ''' </summary>
    Private typeField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same three values plus Specified gating as CategoryData.IsDeleted. For example,
    ''' IsDeleted = True with IsDeletedSpecified left False writes nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As [Case]
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ItemId() As String
        Get
            Return Me.itemIdField
        End Get
        Set
            Me.itemIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Serialized as a nested element laid out by TagDefinition's own members. Nothing yields
    ''' xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinition() As TagDefinition
        Get
            Return Me.tagDefinitionField
        End Get
        Set
            Me.tagDefinitionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinitionId() As String
        Get
            Return Me.tagDefinitionIdField
        End Get
        Set
            Me.tagDefinitionIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Emitted as an element named Type. It is a plain string with no Specified flag, so Nothing
    ''' yields xsi:nil rather than omission.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

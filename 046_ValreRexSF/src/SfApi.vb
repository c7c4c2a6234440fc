' Defines plain data classes that XmlSerializer maps to and from elements in the
' urn:sobject.enterprise.soap.sforce.com namespace, one class for each record type: case comments,
' campaign tags, campaign shares, campaign member statuses and campaign members. Each class
' derives from sObject and only holds state. Every public property reads or writes one private
' backing field, with no validation or conversion, so any value that XmlSerializer or a caller
' stores is exactly what gets written back out. Value-typed fields are Nullable and are paired
' with an XmlIgnore'd ...Specified flag that decides whether the element appears at all.
' Relationship properties hold a nested record object next to a separate string id, and nothing
' keeps the two in step.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Serializable lets runtime serializers copy the private fields, including the Specified flags.
''' DebuggerStepThrough makes the debugger step over these accessors. DesignerCategory("code") opens
''' the class in the code view rather than a designer. XmlType places the child elements in the
''' urn:sobject.enterprise.soap.sforce.com namespace, so on read only elements in that namespace
''' fill these properties, and on write every element carries it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CaseComment
    Inherits sObject

    ''' <summary>
    ''' Holds the comment text exactly as read or assigned. It is Nothing both when the element was
    ''' absent and when it arrived as xsi:nil, because strings have no Specified flag to tell those
    ''' two cases apart.
    ''' </summary>
    Private commentBodyField As System.String

    ''' <summary>
    ''' Nested record for the creator, typed as Name. It is filled only when the XML contains the
    ''' related element, and it is independent of createdByIdField, so either one can be Nothing
    ''' while the other is set.
    ''' </summary>
    Private createdByField As Name

    Private createdByIdField As System.String

    ''' <summary>
    ''' Nullable so that an xsi:nil element has a representation. Whether the element is written at
    ''' all depends on createdDateFieldSpecified, not on whether this value is Nothing.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Starts False, so a newly constructed object leaves CreatedDate out of its XML even after a
    ''' date is assigned, until this flag is also set to True.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' The photo URLs and the creator name are plain strings kept verbatim. No URL parsing or
    ''' format check happens in this class.
    ''' </summary>
    Private creatorFullPhotoUrlField As System.String

    Private creatorNameField As System.String

    Private creatorSmallPhotoUrlField As System.String

    ''' <summary>
    ''' After a read, three states can be told apart: flag False means the element was missing; flag
    ''' True with Nothing means xsi:nil; flag True with a value means an explicit True or False was
    ''' sent.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private isPublishedField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Uses the same pairing as the deleted flag. Setting IsPublished = True without also setting
    ''' IsPublishedSpecified = True leaves the IsPublished element out of the XML.
    ''' </summary>
    Private isPublishedFieldSpecified As Boolean

    ''' <summary>
    ''' Typed as Name here, while the campaign classes below use User for the same role. Code that
    ''' reads the nested modifier record therefore gets a different type depending on the class.
    ''' </summary>
    Private lastModifiedByField As Name

    Private lastModifiedByIdField As System.String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' The brackets are required because Case is a Visual Basic keyword. The field holds the nested
    ''' parent record, and parentIdField separately holds its id string.
    ''' </summary>
    Private parentField As [Case]

    Private parentIdField As System.String

    ''' <summary>
    ''' Holds the system timestamp and follows the same Nullable plus Specified rule as the other
    ''' dates. A value here is written only when systemModstampFieldSpecified is True.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' IsNullable:=true makes the serializer write CommentBody with xsi:nil="true" when the value
    ''' is Nothing, instead of dropping the element. Because strings have no Specified flag, an
    ''' unset CommentBody still produces an element on write.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommentBody() As System.String
        Get
            Return Me.commentBodyField
        End Get
        Set
            Me.commentBodyField = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning an object here causes it to be serialized as a nested CreatedBy element through
    ''' the Name type's own mapping, whether or not CreatedById is also set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As System.String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Serialized as xs:dateTime, so the time of day is kept. The Kind of the Date decides the
    ''' suffix: Utc writes Z, Local writes an offset, and Unspecified writes none.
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
    ''' XmlIgnore stops this flag from becoming an element of its own. XmlSerializer pairs it with
    ''' CreatedDate by the name pattern Member + "Specified", so renaming only one of the two
    ''' silently breaks the pairing.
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

    ''' <summary>
    ''' Like every string property in this file, this has no Specified flag, so IsNullable alone
    ''' governs the write: Nothing becomes a nil element rather than an absent one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatorFullPhotoUrl() As System.String
        Get
            Return Me.creatorFullPhotoUrlField
        End Get
        Set
            Me.creatorFullPhotoUrlField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatorName() As System.String
        Get
            Return Me.creatorNameField
        End Get
        Set
            Me.creatorNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatorSmallPhotoUrl() As System.String
        Get
            Return Me.creatorSmallPhotoUrlField
        End Get
        Set
            Me.creatorSmallPhotoUrlField = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the Nullable exactly as stored. Reading .Value after a nil or missing element throws
    ''' InvalidOperationException, so test HasValue or use GetValueOrDefault instead.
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
    ''' After deserialization this is True only if an IsDeleted element was present, whether it was
    ''' nil or held a value. On write, False suppresses the element even when IsDeleted holds a
    ''' value.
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
    Public Property IsPublished() As System.Nullable(Of Boolean)
        Get
            Return Me.isPublishedField
        End Get
        Set
            Me.isPublishedField = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this to True while IsPublished is Nothing writes an IsPublished element marked
    ''' xsi:nil, because IsNullable is set on the value property.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPublishedSpecified() As Boolean
        Get
            Return Me.isPublishedFieldSpecified
        End Get
        Set
            Me.isPublishedFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' This is not kept in step with LastModifiedById. Either one can be set, cleared or serialized
    ''' without affecting the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As Name
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As System.String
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
    ''' Holds the nested [Case] element. ParentId is a separate string, and nothing here checks that
    ''' it matches the id carried inside Parent.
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
    Public Property ParentId() As System.String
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

    ''' <summary>
    ''' Keeps the same False default as the other flags. A SystemModstamp copied from another record
    ''' is not sent unless this flag is copied or set too.
    ''' </summary>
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
''' Carries the same serializer attributes and namespace as CaseComment. Because every class here
''' shares one namespace, elements of different record types can sit in the same document without
''' conflict.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CampaignTag
    Inherits sObject

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' The tagged item is typed as Campaign, so Item and ItemId together describe one campaign
    ''' record, held as an object and as an id string with no link between them.
    ''' </summary>
    Private itemField As Campaign

    Private itemIdField As System.String

    ''' <summary>
    ''' Holds the tag text as a string. The property that exposes it shares its name with the Name
    ''' type that other classes use for nested records.
    ''' </summary>
    Private nameField As System.String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' Nested TagDefinition record alongside tagDefinitionIdField. As with the other relationship
    ''' pairs, the object and the id are stored independently.
    ''' </summary>
    Private tagDefinitionField As TagDefinition

    Private tagDefinitionIdField As System.String

    ''' <summary>
    ''' Free-text type value, stored and sent unchanged, with no list of allowed values checked
    ''' here.
    ''' </summary>
    Private typeField As System.String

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
    ''' Like every Specified flag here, this is ignored as an element and only controls whether
    ''' CreatedDate is emitted. Forgetting it means an assigned date never reaches the XML.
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

    ''' <summary>
    ''' Assigning a Campaign here writes a nested Item element containing the full campaign's mapped
    ''' properties.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Campaign
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ItemId() As System.String
        Get
            Return Me.itemIdField
        End Get
        Set
            Me.itemIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Maps to an element named Name holding a string. This is unrelated to the Name type used for
    ''' nested user records in the other classes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As System.String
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
    ''' The property and its type share the name TagDefinition. The As clause still resolves to the
    ''' type, and the written element is named TagDefinition.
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

    ''' <summary>
    ''' The id string is serialized whether or not TagDefinition is set. When Nothing, it is written
    ''' as a nil element because of IsNullable.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinitionId() As System.String
        Get
            Return Me.tagDefinitionIdField
        End Get
        Set
            Me.tagDefinitionIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Stored and sent unchanged. When Nothing, the XML carries an empty Type element marked
    ''' xsi:nil rather than omitting it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Type() As System.String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Same serializer attributes as the classes above. This record ties a campaign to a grantee
''' together with an access level and a row cause.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CampaignShare
    Inherits sObject

    ''' <summary>
    ''' Nested campaign record. It is stored independently of campaignIdField, so a caller that sets
    ''' only one of the two sends only that one with real content.
    ''' </summary>
    Private campaignField As Campaign

    ''' <summary>
    ''' The access level is kept as free text. Any string, including one the service would reject,
    ''' is accepted here and sent unchanged.
    ''' </summary>
    Private campaignAccessLevelField As System.String

    Private campaignIdField As System.String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Typed as User here, unlike CaseComment, which uses Name for its modifier.
    ''' </summary>
    Private lastModifiedByField As User

    Private lastModifiedByIdField As System.String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Holds the row cause as an unchecked string.
    ''' </summary>
    Private rowCauseField As System.String

    ''' <summary>
    ''' Typed as Name rather than User. Only UserOrGroupId identifies the grantee, and nothing in
    ''' this class distinguishes user ids from group ids.
    ''' </summary>
    Private userOrGroupField As Name

    Private userOrGroupIdField As System.String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Campaign() As Campaign
        Get
            Return Me.campaignField
        End Get
        Set
            Me.campaignField = value
        End Set
    End Property

    ''' <summary>
    ''' A Nothing value is written as a nil CampaignAccessLevel element, not omitted, because the
    ''' property has IsNullable and no Specified flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CampaignAccessLevel() As System.String
        Get
            Return Me.campaignAccessLevelField
        End Get
        Set
            Me.campaignAccessLevelField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CampaignId() As System.String
        Get
            Return Me.campaignIdField
        End Get
        Set
            Me.campaignIdField = value
        End Set
    End Property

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
    ''' Controls only the presence of the IsDeleted element. A value False with this flag True
    ''' writes IsDeleted as false; with the flag False nothing is written.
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
    Public Property LastModifiedById() As System.String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as xs:dateTime only while LastModifiedDateSpecified is True; otherwise the element
    ''' is left out.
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

    ''' <summary>
    ''' Passes the row cause through unchanged in both directions.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RowCause() As System.String
        Get
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a Name object here writes a nested UserOrGroup element. UserOrGroupId is not
    ''' derived from it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroup() As Name
        Get
            Return Me.userOrGroupField
        End Get
        Set
            Me.userOrGroupField = value
        End Set
    End Property

    ''' <summary>
    ''' The grantee id string. Nothing becomes a nil element, so leaving it unset still sends an
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroupId() As System.String
        Get
            Return Me.userOrGroupIdField
        End Get
        Set
            Me.userOrGroupIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Same serializer attributes as the classes above. This class carries several Nullable flags and
''' an integer sort order, each with its own Specified switch.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CampaignMemberStatus
    Inherits sObject

    ''' <summary>
    ''' The owning campaign is held only as an id string; this class has no nested Campaign object.
    ''' </summary>
    Private campaignIdField As System.String

    Private createdByField As User

    Private createdByIdField As System.String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Nullable Boolean paired with hasRespondedFieldSpecified. Without that flag, False and "not
    ''' sent" cannot be told apart on read.
    ''' </summary>
    Private hasRespondedField As System.Nullable(Of Boolean)

    Private hasRespondedFieldSpecified As Boolean

    ''' <summary>
    ''' Follows the same three-state rule as hasRespondedField. Nothing here enforces how many
    ''' statuses are marked default.
    ''' </summary>
    Private isDefaultField As System.Nullable(Of Boolean)

    Private isDefaultFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Holds the label text, stored and sent without any uniqueness or length check.
    ''' </summary>
    Private labelField As System.String

    Private lastModifiedByField As User

    Private lastModifiedByIdField As System.String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' A Nullable Integer sent as xs:int. Because sortOrderFieldSpecified starts False, the default
    ''' value is never sent by accident. For example, SortOrder = 3 with SortOrderSpecified = True
    ''' writes a SortOrder element containing 3, while with the flag False nothing is written.
    ''' </summary>
    Private sortOrderField As System.Nullable(Of Integer)

    Private sortOrderFieldSpecified As Boolean

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CampaignId() As System.String
        Get
            Return Me.campaignIdField
        End Get
        Set
            Me.campaignIdField = value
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
    Public Property CreatedById() As System.String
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
    ''' Returns the stored Nullable, which is Nothing when the element was nil or absent. Check
    ''' HasRespondedSpecified to tell those two cases apart.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasResponded() As System.Nullable(Of Boolean)
        Get
            Return Me.hasRespondedField
        End Get
        Set
            Me.hasRespondedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasRespondedSpecified() As Boolean
        Get
            Return Me.hasRespondedFieldSpecified
        End Get
        Set
            Me.hasRespondedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDefault() As System.Nullable(Of Boolean)
        Get
            Return Me.isDefaultField
        End Get
        Set
            Me.isDefaultField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set to True together with IsDefault for the value to be sent. After a read, it is
    ''' True only when IsDefault appeared in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDefaultSpecified() As Boolean
        Get
            Return Me.isDefaultFieldSpecified
        End Get
        Set
            Me.isDefaultFieldSpecified = value
        End Set
    End Property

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

    ''' <summary>
    ''' Passes the label through unchanged. Nothing is written as a nil Label element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Label() As System.String
        Get
            Return Me.labelField
        End Get
        Set
            Me.labelField = value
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
    Public Property LastModifiedById() As System.String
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
    ''' No range check is applied, so negative values and Integer.MaxValue are stored and sent as
    ''' given.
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
    ''' Writing SortOrder alone does not change this flag. Callers must set both, or the sort order
    ''' is silently left out of the XML.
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
''' Same serializer attributes as the classes above. This class holds a campaign member's contact
''' details plus ids and nested objects for the campaign, contact, lead and owner.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CampaignMember
    Inherits sObject

    ''' <summary>
    ''' Nested campaign record, kept separately from campaignIdField with no synchronisation between
    ''' them.
    ''' </summary>
    Private campaignField As Campaign

    Private campaignIdField As System.String

    Private cityField As System.String

    Private companyOrAccountField As System.String

    ''' <summary>
    ''' The contact and lead pairs below sit side by side. Nothing here prevents both from being set
    ''' at once or requires either of them.
    ''' </summary>
    Private contactField As Contact

    Private contactIdField As System.String

    Private countryField As System.String

    Private createdByField As User

    Private createdByIdField As System.String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' The currency code is held as an unchecked string, so its length and casing are whatever the
    ''' caller or the XML supplied.
    ''' </summary>
    Private currencyIsoCodeField As System.String

    ''' <summary>
    ''' Maps to the Description element. This is independent of description__cField further down,
    ''' which maps to a different element name.
    ''' </summary>
    Private descriptionField As System.String

    ''' <summary>
    ''' Nullable Boolean paired with doNotCallFieldSpecified. The opt-out fields below follow the
    ''' same pattern, with one flag per value.
    ''' </summary>
    Private doNotCallField As System.Nullable(Of Boolean)

    Private doNotCallFieldSpecified As Boolean

    Private emailField As System.String

    Private faxField As System.String

    Private firstNameField As System.String

    ''' <summary>
    ''' Sent as a date only; see the property's DataType. Held as a Date, so any time of day set in
    ''' code is discarded on write.
    ''' </summary>
    Private firstRespondedDateField As System.Nullable(Of Date)

    Private firstRespondedDateFieldSpecified As Boolean

    Private hasOptedOutOfEmailField As System.Nullable(Of Boolean)

    Private hasOptedOutOfEmailFieldSpecified As Boolean

    Private hasOptedOutOfFaxField As System.Nullable(Of Boolean)

    Private hasOptedOutOfFaxFieldSpecified As Boolean

    Private hasRespondedField As System.Nullable(Of Boolean)

    Private hasRespondedFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As System.String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private lastNameField As System.String

    Private leadField As Lead

    Private leadIdField As System.String

    ''' <summary>
    ''' Held separately from ContactId and LeadId and never derived from them here, so all three can
    ''' disagree if set by hand.
    ''' </summary>
    Private leadOrContactIdField As System.String

    ''' <summary>
    ''' Nested owner record, typed as Name, with its id kept in leadOrContactOwnerIdField.
    ''' </summary>
    Private leadOrContactOwnerField As Name

    Private leadOrContactOwnerIdField As System.String

    Private leadSourceField As System.String

    Private mobilePhoneField As System.String

    Private nameField As System.String

    Private phoneField As System.String

    Private postalCodeField As System.String

    ''' <summary>
    ''' Names ending in __c are kept verbatim, because XmlSerializer takes the element name from the
    ''' property name. Renaming the property would rename the element.
    ''' </summary>
    Private regNoBasic__cField As System.String

    Private regNo__cField As System.String

    Private salutationField As System.String

    Private stateField As System.String

    ''' <summary>
    ''' Holds the member status as free text. It is not checked against any CampaignMemberStatus
    ''' label.
    ''' </summary>
    Private statusField As System.String

    Private streetField As System.String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private titleField As System.String

    Private typeField As System.String

    ''' <summary>
    ''' Distinct from descriptionField. The two map to Description and description__c, which differ
    ''' in case and suffix, and they hold independent values.
    ''' </summary>
    Private description__cField As System.String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Campaign() As Campaign
        Get
            Return Me.campaignField
        End Get
        Set
            Me.campaignField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CampaignId() As System.String
        Get
            Return Me.campaignIdField
        End Get
        Set
            Me.campaignIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property City() As System.String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CompanyOrAccount() As System.String
        Get
            Return Me.companyOrAccountField
        End Get
        Set
            Me.companyOrAccountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Contact() As Contact
        Get
            Return Me.contactField
        End Get
        Set
            Me.contactField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContactId() As System.String
        Get
            Return Me.contactIdField
        End Get
        Set
            Me.contactIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Country() As System.String
        Get
            Return Me.countryField
        End Get
        Set
            Me.countryField = value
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
    Public Property CreatedById() As System.String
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
    Public Property CurrencyIsoCode() As System.String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Description() As System.String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property

    ''' <summary>
    ''' Reading gives True, False or Nothing. Nothing occurs both for a nil element and for a
    ''' missing one, and DoNotCallSpecified separates those cases.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DoNotCall() As System.Nullable(Of Boolean)
        Get
            Return Me.doNotCallField
        End Get
        Set
            Me.doNotCallField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DoNotCallSpecified() As Boolean
        Get
            Return Me.doNotCallFieldSpecified
        End Get
        Set
            Me.doNotCallFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Email() As System.String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Fax() As System.String
        Get
            Return Me.faxField
        End Get
        Set
            Me.faxField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FirstName() As System.String
        Get
            Return Me.firstNameField
        End Get
        Set
            Me.firstNameField = value
        End Set
    End Property

    ''' <summary>
    ''' DataType "date" makes XmlSerializer write only the yyyy-MM-dd part and read back a Date at
    ''' midnight. A value carrying a time of day therefore does not round-trip.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property FirstRespondedDate() As System.Nullable(Of Date)
        Get
            Return Me.firstRespondedDateField
        End Get
        Set
            Me.firstRespondedDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Controls whether FirstRespondedDate is written at all. When True and the value is Nothing, a
    ''' nil element is sent instead.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FirstRespondedDateSpecified() As Boolean
        Get
            Return Me.firstRespondedDateFieldSpecified
        End Get
        Set
            Me.firstRespondedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Paired with HasOptedOutOfEmailSpecified. Assigning True here without also setting the flag
    ''' sends nothing for this element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasOptedOutOfEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.hasOptedOutOfEmailField
        End Get
        Set
            Me.hasOptedOutOfEmailField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasOptedOutOfEmailSpecified() As Boolean
        Get
            Return Me.hasOptedOutOfEmailFieldSpecified
        End Get
        Set
            Me.hasOptedOutOfEmailFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same value-plus-flag rule as the email opt-out above.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasOptedOutOfFax() As System.Nullable(Of Boolean)
        Get
            Return Me.hasOptedOutOfFaxField
        End Get
        Set
            Me.hasOptedOutOfFaxField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasOptedOutOfFaxSpecified() As Boolean
        Get
            Return Me.hasOptedOutOfFaxFieldSpecified
        End Get
        Set
            Me.hasOptedOutOfFaxFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of CampaignMemberStatus.HasResponded. Nothing in this file links a member's flag
    ''' to the status definitions.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasResponded() As System.Nullable(Of Boolean)
        Get
            Return Me.hasRespondedField
        End Get
        Set
            Me.hasRespondedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasRespondedSpecified() As Boolean
        Get
            Return Me.hasRespondedFieldSpecified
        End Get
        Set
            Me.hasRespondedFieldSpecified = value
        End Set
    End Property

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
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As System.String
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
    Public Property LastName() As System.String
        Get
            Return Me.lastNameField
        End Get
        Set
            Me.lastNameField = value
        End Set
    End Property

    ''' <summary>
    ''' Nested lead record. It is written as its own element even when Contact is also set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Lead() As Lead
        Get
            Return Me.leadField
        End Get
        Set
            Me.leadField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LeadId() As System.String
        Get
            Return Me.leadIdField
        End Get
        Set
            Me.leadIdField = value
        End Set
    End Property

    ''' <summary>
    ''' A free string id. No check ties it to ContactId or LeadId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LeadOrContactId() As System.String
        Get
            Return Me.leadOrContactIdField
        End Get
        Set
            Me.leadOrContactIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a Name object here writes a nested LeadOrContactOwner element.
    ''' LeadOrContactOwnerId stays whatever was last assigned to it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LeadOrContactOwner() As Name
        Get
            Return Me.leadOrContactOwnerField
        End Get
        Set
            Me.leadOrContactOwnerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LeadOrContactOwnerId() As System.String
        Get
            Return Me.leadOrContactOwnerIdField
        End Get
        Set
            Me.leadOrContactOwnerIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LeadSource() As System.String
        Get
            Return Me.leadSourceField
        End Get
        Set
            Me.leadSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MobilePhone() As System.String
        Get
            Return Me.mobilePhoneField
        End Get
        Set
            Me.mobilePhoneField = value
        End Set
    End Property

    ''' <summary>
    ''' The member's display name as a string, unrelated to the Name type used by
    ''' LeadOrContactOwner.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As System.String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Phone() As System.String
        Get
            Return Me.phoneField
        End Get
        Set
            Me.phoneField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PostalCode() As System.String
        Get
            Return Me.postalCodeField
        End Get
        Set
            Me.postalCodeField = value
        End Set
    End Property

    ''' <summary>
    ''' Maps to an element named RegNoBasic__c and holds an unchecked string, independent of
    ''' RegNo__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RegNoBasic__c() As System.String
        Get
            Return Me.regNoBasic__cField
        End Get
        Set
            Me.regNoBasic__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Maps to an element named RegNo__c. Nothing is written as a nil element, like the other
    ''' strings in this file.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RegNo__c() As System.String
        Get
            Return Me.regNo__cField
        End Get
        Set
            Me.regNo__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Salutation() As System.String
        Get
            Return Me.salutationField
        End Get
        Set
            Me.salutationField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property State() As System.String
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
        End Set
    End Property

    ''' <summary>
    ''' Stored and sent as given. Nothing is sent as nil rather than omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As System.String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Street() As System.String
        Get
            Return Me.streetField
        End Get
        Set
            Me.streetField = value
        End Set
    End Property

    ''' <summary>
    ''' Subject to the same False default flag as every other date. Copying this value onto a new
    ''' object without copying SystemModstampSpecified drops it from the XML.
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As System.String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property

    ''' <summary>
    ''' Free-text type, unchecked and unrelated to CampaignTag.Type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Type() As System.String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property

    ''' <summary>
    ''' No ElementName is given in the attribute, so the lowercase property name becomes the
    ''' lowercase element name description__c. Changing the property's casing changes the element
    ''' the serializer reads and writes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property description__c() As System.String
        Get
            Return Me.description__cField
        End Get
        Set
            Me.description__cField = value
        End Set
    End Property
End Class

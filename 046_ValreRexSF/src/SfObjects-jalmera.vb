' Holds plain data classes that XmlSerializer maps to and from elements in the sobject enterprise
' SOAP namespace: feed entries, tags, sharing rows and field-history rows that point at installed
' product, installed product guarantee and help records. Each class inherits sObject, so the base
' members are read and written before the ones declared here. Every property is a bare accessor
' over one private field, with no validation and no syncing between related fields. Value-typed
' properties are paired with an XmlIgnore'd ...Specified flag that decides whether their element
' is written at all, while reference-typed properties rely on IsNullable to write an explicit nil.
' Callers fill an instance and set the flags before serializing; on reading, the serializer sets a
' flag True for each paired element it meets.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization

''' <summary>
''' Feed entry whose Parent is an installed_product_guarantee__c. XmlType puts the schema type in
''' the sobject enterprise namespace, which is the name the serializer matches against an incoming
''' xsi:type. Serializable lets a runtime formatter copy every private field, including the
''' Specified flags. DebuggerStepThrough makes the debugger step over these accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class installed_product_guarantee__Feed
    Inherits ValreRex.SF.sObject

    ''' <summary>
    ''' Backs Body. Like every String here it has no Specified companion, so Nothing is not left out
    ''' of the XML; because the property carries IsNullable, it is written as an element marked
    ''' xsi:nil="true".
    ''' </summary>
    Private bodyField As String

    ''' <summary>
    ''' The count itself lives here. Whether any CommentCount element is written is decided
    ''' separately by commentCountFieldSpecified below.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)

    ''' <summary>
    ''' Starts False on a new instance. A count assigned through CommentCount alone is therefore
    ''' dropped on serialization until CommentCountSpecified is also set True.
    ''' </summary>
    Private commentCountFieldSpecified As Boolean

    ''' <summary>
    ''' Holds the nested object built from a CreatedBy child element. It is stored apart from
    ''' createdByIdField, and changing one never updates the other.
    ''' </summary>
    Private createdByField As Name

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' These QueryResult fields receive related child rows as nested query results. A field stays
    ''' Nothing when its element is missing or nil, so Nothing means "not returned", not an empty
    ''' list.
    ''' </summary>
    Private feedAttachmentsField As QueryResult

    Private feedCommentsField As QueryResult

    Private feedLikesField As QueryResult

    Private feedSignalsField As QueryResult

    Private feedTrackedChangesField As QueryResult

    Private insertedByField As Name

    Private insertedByIdField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private isRichTextField As System.Nullable(Of Boolean)

    Private isRichTextFieldSpecified As Boolean

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private likeCountField As System.Nullable(Of Integer)

    Private likeCountFieldSpecified As Boolean

    Private linkUrlField As String

    Private networkScopeField As String

    ''' <summary>
    ''' Typed installed_product_guarantee__c, unlike installed_product__Feed further down, whose
    ''' parent is installed_product__c. ParentId is an independent string and is not derived from
    ''' this object.
    ''' </summary>
    Private parentField As installed_product_guarantee__c

    Private parentIdField As String

    Private relatedRecordIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private titleField As String

    Private typeField As String

    Private visibilityField As String

    ''' <summary>
    ''' IsNullable:=True is what turns a Nothing body into an explicit nil element instead of
    ''' leaving it out. Without it, every unset string in this class would vanish from the XML sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set(ByVal value As String)
            Me.bodyField = value
        End Set
    End Property

    ''' <summary>
    ''' Worked case: CommentCount = 3 with CommentCountSpecified False writes no element. Setting
    ''' the flag True writes the element with text 3. CommentCount = Nothing with the flag True
    ''' writes an empty element marked xsi:nil="true".
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CommentCount() As System.Nullable(Of Integer)
        Get
            Return Me.commentCountField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.commentCountField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML itself. The serializer pairs it with CommentCount
    ''' by the Specified suffix on the name, so renaming either property silently breaks the
    ''' pairing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CommentCountSpecified() As Boolean
        Get
            Return Me.commentCountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.commentCountFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As Name)
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' A Nullable Date is written as an xs:dateTime string whose suffix follows the value's Kind:
    ''' Utc gives a trailing Z, Local gives a numeric offset, and Unspecified gives none. Assign UTC
    ''' values when the offset matters to the receiver.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Check for Nothing before reading the records inside. A reply without this nested element
    ''' leaves the property Nothing rather than an empty QueryResult.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedAttachments() As QueryResult
        Get
            Return Me.feedAttachmentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedAttachmentsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedComments() As QueryResult
        Get
            Return Me.feedCommentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedCommentsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedLikes() As QueryResult
        Get
            Return Me.feedLikesField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedLikesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedSignals() As QueryResult
        Get
            Return Me.feedSignalsField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedSignalsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedTrackedChanges() As QueryResult
        Get
            Return Me.feedTrackedChangesField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedTrackedChangesField = value
        End Set
    End Property

    ''' <summary>
    ''' Same split as CreatedBy and CreatedById: the nested Name object and the InsertedById string
    ''' are stored separately, so code that changes one must set the other itself.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property InsertedBy() As Name
        Get
            Return Me.insertedByField
        End Get
        Set(ByVal value As Name)
            Me.insertedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property InsertedById() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set(ByVal value As String)
            Me.insertedByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' On a received record, a Boolean value with IsDeletedSpecified True means the element carried
    ''' true or false. IsDeletedSpecified False means no IsDeleted element arrived at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Only a flag stored beside Body. Nothing in this class reads it to parse or convert the body
    ''' text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsRichText() As System.Nullable(Of Boolean)
        Get
            Return Me.isRichTextField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isRichTextField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsRichTextSpecified() As Boolean
        Get
            Return Me.isRichTextFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isRichTextFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same omit-unless-Specified rule as CommentCount. Setting LikeCountSpecified True
    ''' while LikeCount is Nothing sends an explicit nil instead of leaving the element out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LikeCount() As System.Nullable(Of Integer)
        Get
            Return Me.likeCountField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.likeCountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LikeCountSpecified() As Boolean
        Get
            Return Me.likeCountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.likeCountFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LinkUrl() As String
        Get
            Return Me.linkUrlField
        End Get
        Set(ByVal value As String)
            Me.linkUrlField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property NetworkScope() As String
        Get
            Return Me.networkScopeField
        End Get
        Set(ByVal value As String)
            Me.networkScopeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Parent() As installed_product_guarantee__c
        Get
            Return Me.parentField
        End Get
        Set(ByVal value As installed_product_guarantee__c)
            Me.parentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set(ByVal value As String)
            Me.parentIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set(ByVal value As String)
            Me.relatedRecordIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Paired with SystemModstampSpecified like the other dates. Leaving that flag False is the
    ''' only way to send this object without a SystemModstamp element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set(ByVal value As String)
            Me.titleField = value
        End Set
    End Property

    ''' <summary>
    ''' Stored exactly as assigned. The class limits neither this string nor the other free-text
    ''' members to any fixed set of values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set(ByVal value As String)
            Me.typeField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer writes elements in property declaration order, after the sObject base
    ''' members, so Visibility is written last. Moving properties around reorders the XML produced.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Visibility() As String
        Get
            Return Me.visibilityField
        End Get
        Set(ByVal value As String)
            Me.visibilityField = value
        End Set
    End Property
End Class

''' <summary>
''' Tag row linking a TagDefinition to an installed_product__c item. It carries the same attributes
''' and sObject base as the feed class above. Three value-typed properties (CreatedDate, IsDeleted,
''' SystemModstamp) each need a Specified flag set before they are sent.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class installed_product__Tag
    Inherits ValreRex.SF.sObject

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Nested installed_product__c for the tagged item. ItemId is kept separately and is never
    ''' copied from this object.
    ''' </summary>
    Private itemField As installed_product__c

    Private itemIdField As String

    Private nameField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' Nested definition object, stored apart from tagDefinitionIdField. Either may be Nothing on a
    ''' received tag if the reply did not include it.
    ''' </summary>
    Private tagDefinitionField As TagDefinition

    Private tagDefinitionIdField As String

    Private typeField As String

    ''' <summary>
    ''' A new tag leaves CreatedDateSpecified False, so no CreatedDate element is sent unless the
    ''' caller sets the flag as well.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning an installed_product__c here does not fill ItemId. A caller that relies on the id
    ''' must assign it separately.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Item() As installed_product__c
        Get
            Return Me.itemField
        End Get
        Set(ByVal value As installed_product__c)
            Me.itemField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ItemId() As String
        Get
            Return Me.itemIdField
        End Get
        Set(ByVal value As String)
            Me.itemIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Inside this class the simple name Name refers to this String property. A member typed
    ''' with the Name class would need the qualified ValreRex.SF.Name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
        End Set
    End Property

    ''' <summary>
    ''' When reading, test HasValue or SystemModstampSpecified before using .Value. Value on an
    ''' empty Nullable throws InvalidOperationException.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property TagDefinition() As TagDefinition
        Get
            Return Me.tagDefinitionField
        End Get
        Set(ByVal value As TagDefinition)
            Me.tagDefinitionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property TagDefinitionId() As String
        Get
            Return Me.tagDefinitionIdField
        End Get
        Set(ByVal value As String)
            Me.tagDefinitionIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set(ByVal value As String)
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Sharing row for an installed_product__c. AccessLevel and RowCause are plain strings, and
''' UserOrGroup and LastModifiedBy are nested objects. Only IsDeleted and LastModifiedDate have
''' Specified flags, because they are the only value-typed properties.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class installed_product__Share
    Inherits ValreRex.SF.sObject

    ''' <summary>
    ''' Kept as the raw string read from the XML. It is not parsed into an enumeration, so an
    ''' unexpected value passes through unchanged.
    ''' </summary>
    Private accessLevelField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Typed User, while the other person-like references in these classes use Name. Code reading
    ''' LastModifiedBy must expect a User object.
    ''' </summary>
    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private parentField As installed_product__c

    Private parentIdField As String

    Private rowCauseField As String

    ''' <summary>
    ''' Typed Name. UserOrGroupId is a separate string key, and neither is kept in step with the
    ''' other.
    ''' </summary>
    Private userOrGroupField As Name

    Private userOrGroupIdField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AccessLevel() As String
        Get
            Return Me.accessLevelField
        End Get
        Set(ByVal value As String)
            Me.accessLevelField = value
        End Set
    End Property

    ''' <summary>
    ''' Same three-way meaning as on the feed classes: a value with the flag set, or no element at
    ''' all when IsDeletedSpecified stays False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' In VB, a lifted comparison such as a &lt; b on two Nullable(Of Date) yields Nothing when
    ''' either side is Nothing, and an If treats that as False. Test HasValue first when sorting or
    ''' filtering shares by this date.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Parent() As installed_product__c
        Get
            Return Me.parentField
        End Get
        Set(ByVal value As installed_product__c)
            Me.parentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set(ByVal value As String)
            Me.parentIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set(ByVal value As String)
            Me.rowCauseField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property UserOrGroup() As Name
        Get
            Return Me.userOrGroupField
        End Get
        Set(ByVal value As Name)
            Me.userOrGroupField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property UserOrGroupId() As String
        Get
            Return Me.userOrGroupIdField
        End Get
        Set(ByVal value As String)
            Me.userOrGroupIdField = value
        End Set
    End Property
End Class

''' <summary>
''' History row for an installed_product__c. Field is a string, and OldValue and NewValue are typed
''' Object so values of differing types can travel in the same class. Only CreatedDate and IsDeleted
''' carry Specified flags.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class installed_product__History
    Inherits ValreRex.SF.sObject

    Private createdByField As Name

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private fieldField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Because this field is typed Object, what the serializer stores depends on the incoming
    ''' element. A value whose xsi:type names a known XML Schema type becomes the matching boxed
    ''' .NET value; one without a recognized type comes back as an XmlNode array.
    ''' </summary>
    Private newValueField As Object

    Private oldValueField As Object

    Private parentField As installed_product__c

    Private parentIdField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As Name)
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Same Kind-dependent dateTime formatting as the feed dates. CreatedDateSpecified must be True
    ''' for the element to be sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Field() As String
        Get
            Return Me.fieldField
        End Get
        Set(ByVal value As String)
            Me.fieldField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' When sending, assign only types the serializer can tag, such as String, numeric types, Date
    ''' or Boolean. It writes an xsi:type attribute so the receiver can tell the type, and an
    ''' unknown class type makes serialization throw InvalidOperationException.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property NewValue() As Object
        Get
            Return Me.newValueField
        End Get
        Set(ByVal value As Object)
            Me.newValueField = value
        End Set
    End Property

    ''' <summary>
    ''' Decoded the same way as NewValue. Comparing old and new values therefore needs a check on
    ''' both runtime types, because an XmlNode array is never equal to a boxed value even when the
    ''' text matches.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property OldValue() As Object
        Get
            Return Me.oldValueField
        End Get
        Set(ByVal value As Object)
            Me.oldValueField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Parent() As installed_product__c
        Get
            Return Me.parentField
        End Get
        Set(ByVal value As installed_product__c)
            Me.parentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set(ByVal value As String)
            Me.parentIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Same member layout as installed_product_guarantee__Feed; only Parent differs, being
''' installed_product__c. The two classes share no base except sObject, so a change to one feed
''' layout is not picked up by the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class installed_product__Feed
    Inherits ValreRex.SF.sObject

    Private bodyField As String

    Private commentCountField As System.Nullable(Of Integer)

    ''' <summary>
    ''' Serializable copies this flag together with the value, so a copy made by a runtime formatter
    ''' keeps the same choice between sending and omitting CommentCount.
    ''' </summary>
    Private commentCountFieldSpecified As Boolean

    Private createdByField As Name

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' These QueryResult references have no Specified flag. Since IsNullable is set, a Nothing
    ''' reference is sent as a nil element, so leaving them unset does not keep them out of the XML.
    ''' </summary>
    Private feedAttachmentsField As QueryResult

    Private feedCommentsField As QueryResult

    Private feedLikesField As QueryResult

    Private feedSignalsField As QueryResult

    Private feedTrackedChangesField As QueryResult

    Private insertedByField As Name

    Private insertedByIdField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private isRichTextField As System.Nullable(Of Boolean)

    Private isRichTextFieldSpecified As Boolean

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private likeCountField As System.Nullable(Of Integer)

    Private likeCountFieldSpecified As Boolean

    Private linkUrlField As String

    Private networkScopeField As String

    ''' <summary>
    ''' Holds an installed_product__c. A guarantee record cannot be assigned here, because the
    ''' guarantee feed class above uses its own parent type.
    ''' </summary>
    Private parentField As installed_product__c

    Private parentIdField As String

    Private relatedRecordIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private titleField As String

    Private typeField As String

    Private visibilityField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set(ByVal value As String)
            Me.bodyField = value
        End Set
    End Property

    ''' <summary>
    ''' GetValueOrDefault returns 0 for a count that never arrived, which looks the same as a real
    ''' zero. Check HasValue or CommentCountSpecified when that difference matters.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CommentCount() As System.Nullable(Of Integer)
        Get
            Return Me.commentCountField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.commentCountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CommentCountSpecified() As Boolean
        Get
            Return Me.commentCountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.commentCountFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As Name)
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedAttachments() As QueryResult
        Get
            Return Me.feedAttachmentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedAttachmentsField = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing here means the nested comments were not returned. It does not mean the feed has no
    ''' comments; CommentCount is a separate value and is not checked against this list.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedComments() As QueryResult
        Get
            Return Me.feedCommentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedCommentsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedLikes() As QueryResult
        Get
            Return Me.feedLikesField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedLikesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedSignals() As QueryResult
        Get
            Return Me.feedSignalsField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedSignalsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedTrackedChanges() As QueryResult
        Get
            Return Me.feedTrackedChangesField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedTrackedChangesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property InsertedBy() As Name
        Get
            Return Me.insertedByField
        End Get
        Set(ByVal value As Name)
            Me.insertedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property InsertedById() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set(ByVal value As String)
            Me.insertedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsRichText() As System.Nullable(Of Boolean)
        Get
            Return Me.isRichTextField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isRichTextField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsRichTextSpecified() As Boolean
        Get
            Return Me.isRichTextFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isRichTextFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Same nullable comparison rule applies when setting this against SystemModstamp: check both
    ''' HasValue before comparing, or the If quietly takes the False branch.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LikeCount() As System.Nullable(Of Integer)
        Get
            Return Me.likeCountField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.likeCountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LikeCountSpecified() As Boolean
        Get
            Return Me.likeCountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.likeCountFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a plain String with no URI parsing. Building a Uri from it is left to the caller
    ''' and throws UriFormatException for a malformed value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LinkUrl() As String
        Get
            Return Me.linkUrlField
        End Get
        Set(ByVal value As String)
            Me.linkUrlField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property NetworkScope() As String
        Get
            Return Me.networkScopeField
        End Get
        Set(ByVal value As String)
            Me.networkScopeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Parent() As installed_product__c
        Get
            Return Me.parentField
        End Get
        Set(ByVal value As installed_product__c)
            Me.parentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set(ByVal value As String)
            Me.parentIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set(ByVal value As String)
            Me.relatedRecordIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set(ByVal value As String)
            Me.titleField = value
        End Set
    End Property

    ''' <summary>
    ''' Free text like the other strings. Its element is written just before Visibility, by
    ''' declaration order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set(ByVal value As String)
            Me.typeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Visibility() As String
        Get
            Return Me.visibilityField
        End Get
        Set(ByVal value As String)
            Me.visibilityField = value
        End Set
    End Property
End Class

''' <summary>
''' Tag row for a help__c record. Its layout matches installed_product__Tag except that Item is
''' typed help__c, so both classes write the same element sequence after the sObject base members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class help__Tag
    Inherits ValreRex.SF.sObject

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' help__c here, versus installed_product__c in the other tag class, is the only type
    ''' difference between the two tag layouts.
    ''' </summary>
    Private itemField As help__c

    Private itemIdField As String

    Private nameField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private tagDefinitionField As TagDefinition

    Private tagDefinitionIdField As String

    Private typeField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' A Boolean value counts as sent only when IsDeletedSpecified is True. A False value with the
    ''' flag left False writes no element, just as Nothing does.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Item() As help__c
        Get
            Return Me.itemField
        End Get
        Set(ByVal value As help__c)
            Me.itemField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ItemId() As String
        Get
            Return Me.itemIdField
        End Get
        Set(ByVal value As String)
            Me.itemIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Exposed under the same name as its type. Outside the class, the value is reached as an
    ''' instance member and the type by its own name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property TagDefinition() As TagDefinition
        Get
            Return Me.tagDefinitionField
        End Get
        Set(ByVal value As TagDefinition)
            Me.tagDefinitionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property TagDefinitionId() As String
        Get
            Return Me.tagDefinitionIdField
        End Get
        Set(ByVal value As String)
            Me.tagDefinitionIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Last property, so its element closes the tag's XML. Adding members after it appends elements
    ''' in the same position in the output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set(ByVal value As String)
            Me.typeField = value
        End Set
    End Property
End Class

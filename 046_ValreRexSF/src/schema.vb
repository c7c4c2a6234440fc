' Holds record data that XmlSerializer maps to and from SOAP elements in the
' urn:sobject.enterprise.soap.sforce.com namespace: a claim record, a sharing entry on a claim, a
' feed item on a request, and two history types that carry a field name with Object-typed old and
' new values. All five classes derive from sObject and expose private fields through get/set
' properties with no logic, so values pass through unchanged and nothing is validated, converted
' or kept in step. Value-typed members are Nullable and paired with an XmlIgnore'd ...Specified
' Boolean. The serializer reads that flag to decide whether to write the element, and sets it when
' it reads one. Related records appear twice, as a nested object and as a separate Id string, and
' child lists arrive as QueryResult values.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' The XmlType namespace sets the qualified XML type name the serializer uses for this class, so it
''' must match what the service schema declares. DebuggerStepThrough makes the debugger step over
''' these accessors, so put breakpoints inside them to watch a value change.
''' DesignerCategory("code") makes Visual Studio open the file in the code editor, not a designer.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PartnerFundRequestHistory
    Inherits sObject

    ''' <summary>
    ''' Kept apart from createdByIdField. Setting CreatedById does not fill this Name, and setting
    ''' this Name does not update the Id, so code that reads one must not assume the other matches.
    ''' </summary>
    Private createdByField As Name

    Private createdByIdField As String

    ''' <summary>
    ''' Nullable so that "no date" can be told apart from a real date. Whether the element is sent
    ''' is decided by createdDateFieldSpecified, not by HasValue.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Starts False, so a newly built object writes no CreatedDate element until this flag is set
    ''' to True.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean

    Private fieldField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Declared as Object because the changed field can hold values of different types. The runtime
    ''' type decides what the serializer writes.
    ''' </summary>
    Private newValueField As Object

    Private oldValueField As Object

    Private partnerFundRequestField As PartnerFundRequest

    Private partnerFundRequestIdField As String

    ''' <summary>
    ''' With IsNullable true, a CreatedBy of Nothing is written as an empty element marked
    ''' xsi:nil="true" rather than being left out. A nil element read back gives Nothing.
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

    ''' <summary>
    ''' Setting only this Id still serializes CreatedBy, as a nil element, because the nested object
    ''' stays Nothing.
    ''' </summary>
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
    ''' This pairs IsNullable with a Specified flag. With CreatedDateSpecified False the element is
    ''' omitted. With it True and the value Nothing, a nil element is written. With it True and a
    ''' date, the date is written.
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
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer links it to CreatedDate
    ''' purely by the name CreatedDate plus "Specified", so renaming either property silently breaks
    ''' the pairing. After deserializing a message that contains CreatedDate, this reads True.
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
    ''' Holds the field name as plain text. Nothing checks it against the members of
    ''' PartnerFundRequest, so any string is accepted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Field() As String
        Get
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Boolean) has three states: True, False and Nothing. The flag below decides which
    ''' of them reach the wire.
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
    ''' Worked case: IsDeleted = False with IsDeletedSpecified = False sends nothing. Setting the
    ''' flag to True makes the serializer write the element with the value false. When a reply omits
    ''' the element, IsDeleted stays Nothing and this stays False.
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

    ''' <summary>
    ''' The serializer tags an Object member with an xsi:type attribute naming the runtime type,
    ''' because the declared type says nothing. Only types the serializer knows will round-trip as
    ''' typed values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NewValue() As Object
        Get
            Return Me.newValueField
        End Get
        Set
            Me.newValueField = value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of NewValue. Nothing here compares the two or requires them to share a
    ''' type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OldValue() As Object
        Get
            Return Me.oldValueField
        End Get
        Set
            Me.oldValueField = value
        End Set
    End Property

    ''' <summary>
    ''' The element name is taken from the property name, so this is written as PartnerFundRequest.
    ''' It is not tied to PartnerFundRequestId below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnerFundRequest() As PartnerFundRequest
        Get
            Return Me.partnerFundRequestField
        End Get
        Set
            Me.partnerFundRequestField = value
        End Set
    End Property

    ''' <summary>
    ''' This Id and the nested PartnerFundRequest can be sent together or alone. The serializer
    ''' writes both elements either way, using nil for a Nothing value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnerFundRequestId() As String
        Get
            Return Me.partnerFundRequestIdField
        End Get
        Set
            Me.partnerFundRequestIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds a feed entry whose Parent is a PartnerFundRequest, with five QueryResult lists for related
''' child rows. It carries counters such as CommentCount and LikeCount as separate Nullable(Of
''' Integer) values. Nothing derives them from the lists, so a count and its list can disagree.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PartnerFundRequestFeed
    Inherits sObject

    ''' <summary>
    ''' Body is free text. Whether it holds rich text is recorded separately in isRichTextField, and
    ''' nothing here checks that the two agree.
    ''' </summary>
    Private bodyField As String

    ''' <summary>
    ''' Not computed from feedCommentsField. Setting it to 3 while FeedComments holds no records is
    ''' accepted as is.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)

    Private commentCountFieldSpecified As Boolean

    Private createdByField As Name

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' A QueryResult holding related rows instead of a plain array. It stays Nothing unless the
    ''' incoming message contains the element.
    ''' </summary>
    Private feedAttachmentsField As QueryResult

    Private feedCommentsField As QueryResult

    Private feedLikesField As QueryResult

    Private feedSignalsField As QueryResult

    Private feedTrackedChangesField As QueryResult

    ''' <summary>
    ''' A second Name/Id pair beside createdBy. The two pairs are stored separately and can name
    ''' different records.
    ''' </summary>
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
    ''' Typed as PartnerFundRequest, so a Parent element is read into that class. ParentId is its
    ''' separate string counterpart.
    ''' </summary>
    Private parentField As PartnerFundRequest

    Private parentIdField As String

    Private relatedRecordIdField As String

    ''' <summary>
    ''' SystemModstamp and LastModifiedDate are two independent date pairs, and each has its own
    ''' Specified flag.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private titleField As String

    ''' <summary>
    ''' Backs the [Type] property. It is an unconstrained string, not an enumeration.
    ''' </summary>
    Private typeField As String

    Private visibilityField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Integer), so a count of 0 is a real value, distinct from Nothing for "not
    ''' provided".
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommentCount() As System.Nullable(Of Integer)
        Get
            Return Me.commentCountField
        End Get
        Set
            Me.commentCountField = value
        End Set
    End Property

    ''' <summary>
    ''' Worked case: CommentCount = 3 with this flag left False sends no CommentCount element. Set
    ''' it to True to send &lt;CommentCount&gt;3&lt;/CommentCount&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CommentCountSpecified() As Boolean
        Get
            Return Me.commentCountFieldSpecified
        End Get
        Set
            Me.commentCountFieldSpecified = value
        End Set
    End Property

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
    ''' Child collection element. When it is Nothing it serializes as nil, which is not the same as
    ''' a QueryResult with no records.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedAttachments() As QueryResult
        Get
            Return Me.feedAttachmentsField
        End Get
        Set
            Me.feedAttachmentsField = value
        End Set
    End Property

    ''' <summary>
    ''' The list counterpart to CommentCount. Changing it does not update CommentCount.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedComments() As QueryResult
        Get
            Return Me.feedCommentsField
        End Get
        Set
            Me.feedCommentsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedLikes() As QueryResult
        Get
            Return Me.feedLikesField
        End Get
        Set
            Me.feedLikesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSignals() As QueryResult
        Get
            Return Me.feedSignalsField
        End Get
        Set
            Me.feedSignalsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedTrackedChanges() As QueryResult
        Get
            Return Me.feedTrackedChangesField
        End Get
        Set
            Me.feedTrackedChangesField = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of CreatedBy, so reading one to learn the other is not valid.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedBy() As Name
        Get
            Return Me.insertedByField
        End Get
        Set
            Me.insertedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedById() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set
            Me.insertedByIdField = value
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
    ''' Carries no format logic. Body is returned exactly as stored whatever this holds.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsRichText() As System.Nullable(Of Boolean)
        Get
            Return Me.isRichTextField
        End Get
        Set
            Me.isRichTextField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be True for IsRichText to be written, even when IsRichText has a value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRichTextSpecified() As Boolean
        Get
            Return Me.isRichTextFieldSpecified
        End Get
        Set
            Me.isRichTextFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Its pairing with LastModifiedDateSpecified works the same way as CreatedDate's.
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
    ''' Not derived from FeedLikes. Any integer, including a negative one, is stored as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LikeCount() As System.Nullable(Of Integer)
        Get
            Return Me.likeCountField
        End Get
        Set
            Me.likeCountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LikeCountSpecified() As Boolean
        Get
            Return Me.likeCountFieldSpecified
        End Get
        Set
            Me.likeCountFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a plain string with no URL parsing, so malformed text passes through unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LinkUrl() As String
        Get
            Return Me.linkUrlField
        End Get
        Set
            Me.linkUrlField = value
        End Set
    End Property

    ''' <summary>
    ''' Free text with no fixed set of allowed values in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkScope() As String
        Get
            Return Me.networkScopeField
        End Get
        Set
            Me.networkScopeField = value
        End Set
    End Property

    ''' <summary>
    ''' The declared type is PartnerFundRequest, so this feed row points at a request and not a
    ''' claim.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As PartnerFundRequest
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from Parent. Nothing copies Parent's identifier into it.
    ''' </summary>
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
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set
            Me.relatedRecordIdField = value
        End Set
    End Property

    ''' <summary>
    ''' A second timestamp beside LastModifiedDate. The two can be sent or omitted independently.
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

    ''' <summary>
    ''' Left False, SystemModstamp is omitted even when it holds a date.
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property

    ''' <summary>
    ''' Brackets escape the Visual Basic keyword Type. The XML element is still named Type because
    ''' no other element name is given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Type]() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property

    ''' <summary>
    ''' Free text. Nothing here limits it to known visibility values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Visibility() As String
        Get
            Return Me.visibilityField
        End Get
        Set
            Me.visibilityField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds a sharing entry that links a PartnerFundClaim, through Parent/ParentId, to a UserOrGroup,
''' with an AccessLevel and a RowCause. Like the other classes it has no behaviour, and nothing
''' checks that the Id strings match the nested objects.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PartnerFundClaimShare
    Inherits sObject

    ''' <summary>
    ''' A plain string, so any access level text is accepted. The service, not this class, decides
    ''' which values are valid.
    ''' </summary>
    Private accessLevelField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Declared as User here, where the history classes use Name for their creator, so a nested
    ''' element is read into the User class.
    ''' </summary>
    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Typed as PartnerFundClaim, which ties this sharing entry to a claim.
    ''' </summary>
    Private parentField As PartnerFundClaim

    Private parentIdField As String

    ''' <summary>
    ''' Free text, like accessLevelField.
    ''' </summary>
    Private rowCauseField As String

    ''' <summary>
    ''' Typed as Name rather than User, so the nested element can describe whichever record the
    ''' service returns for a user or a group.
    ''' </summary>
    Private userOrGroupField As Name

    Private userOrGroupIdField As String

    ''' <summary>
    ''' A null AccessLevel is written as a nil element, not omitted.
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
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property

    ''' <summary>
    ''' IsDeleted is written only when this is True, so setting IsDeleted by itself has no effect on
    ''' the outgoing XML.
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

    ''' <summary>
    ''' Kept apart from LastModifiedById. It is filled only when the message contains the nested
    ''' element.
    ''' </summary>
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
    ''' A Date in .NET and a dateTime in XML. The serializer handles the conversion, including time
    ''' zone offsets.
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
    ''' Holds the whole claim object when the message nests it. Otherwise it is Nothing and ParentId
    ''' may still be set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As PartnerFundClaim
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
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = value
        End Set
    End Property

    ''' <summary>
    ''' A reference of type Name, paired with UserOrGroupId below.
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
    ''' A string Id with no format check. An empty string is sent as an empty element, not as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroupId() As String
        Get
            Return Me.userOrGroupIdField
        End Get
        Set
            Me.userOrGroupIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds a claim record. It links to an allocation, a budget, a channel partner Account, an owner
''' and a PartnerFundRequest, each as an object plus an Id string. It also carries an Amount with a
''' separate currency code, status text, several date/Specified pairs and many QueryResult child
''' lists. Properties are independent slots, so for example changing Request leaves RequestId as it
''' was.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PartnerFundClaim
    Inherits sObject

    ''' <summary>
    ''' One of many QueryResult child lists on this class. Each is filled only when its element
    ''' appears in the message.
    ''' </summary>
    Private activityHistoriesField As QueryResult

    ''' <summary>
    ''' Nested allocation record. allocationIdField is stored separately and is not derived from it.
    ''' </summary>
    Private allocationField As PartnerFundAllocation

    Private allocationIdField As String

    ''' <summary>
    ''' A binary Double, so decimal fractions are approximate: 0.1 + 0.2 evaluates to
    ''' 0.30000000000000004. Comparing totals needs rounding or a tolerance.
    ''' </summary>
    Private amountField As System.Nullable(Of Double)

    ''' <summary>
    ''' Starts False, so an Amount set without this flag is not sent.
    ''' </summary>
    Private amountFieldSpecified As Boolean

    Private attachedContentDocumentsField As QueryResult

    Private attachedContentNotesField As QueryResult

    Private attachmentsField As QueryResult

    ''' <summary>
    ''' Typed as PartnerMarketingBudget, with budgetIdField as its separate string form.
    ''' </summary>
    Private budgetField As PartnerMarketingBudget

    Private budgetIdField As String

    ''' <summary>
    ''' The channel partner is an Account object, unlike the Name and User types used for people
    ''' elsewhere.
    ''' </summary>
    Private channelPartnerField As Account

    Private channelPartnerIdField As String

    Private combinedAttachmentsField As QueryResult

    Private contentDocumentLinksField As QueryResult

    ''' <summary>
    ''' On the claim this is a User, while the claim history types use Name for the same element.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Sits beside Amount but is not combined with it. Nothing checks that the Amount was given in
    ''' this currency.
    ''' </summary>
    Private currencyIsoCodeField As String

    Private descriptionField As String

    Private emailsField As QueryResult

    Private eventRelationsField As QueryResult

    Private eventsField As QueryResult

    Private feedSubscriptionsForEntityField As QueryResult

    Private feedsField As QueryResult

    ''' <summary>
    ''' Rows in this list describe changes to claims. PartnerFundClaimHistory also points back to
    ''' its claim, and the two directions are not kept in step.
    ''' </summary>
    Private historiesField As QueryResult

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private lastReferencedDateField As System.Nullable(Of Date)

    Private lastReferencedDateFieldSpecified As Boolean

    Private lastViewedDateField As System.Nullable(Of Date)

    Private lastViewedDateFieldSpecified As Boolean

    Private lookedUpFromActivitiesField As QueryResult

    Private notesField As QueryResult

    Private notesAndAttachmentsField As QueryResult

    Private openActivitiesField As QueryResult

    ''' <summary>
    ''' Typed as Name, so an owner element can be read whatever record the service returns for it.
    ''' </summary>
    Private ownerField As Name

    Private ownerIdField As String

    Private parentEntitiesField As QueryResult

    Private processInstancesField As QueryResult

    Private processStepsField As QueryResult

    ''' <summary>
    ''' Links the claim to a PartnerFundRequest. requestIdField is its separate string counterpart.
    ''' </summary>
    Private requestField As PartnerFundRequest

    Private requestIdField As String

    ''' <summary>
    ''' Free text, so any status value passes through unchanged.
    ''' </summary>
    Private statusField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private taskRelationsField As QueryResult

    Private tasksField As QueryResult

    Private titleField As String

    Private topicAssignmentsField As QueryResult

    ''' <summary>
    ''' Holds a nested UserRecordAccess element. The property below shares the type's name.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess

    ''' <summary>
    ''' Reads back Nothing when the reply leaves out the element, and a nil QueryResult when it
    ''' marks it nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivityHistories() As QueryResult
        Get
            Return Me.activityHistoriesField
        End Get
        Set
            Me.activityHistoriesField = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this does not update AllocationId, and AllocationId does not fill it in.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Allocation() As PartnerFundAllocation
        Get
            Return Me.allocationField
        End Get
        Set
            Me.allocationField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AllocationId() As String
        Get
            Return Me.allocationIdField
        End Get
        Set
            Me.allocationIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Written only when AmountSpecified is True. If it is True and Amount is Nothing, a nil
    ''' element is sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Amount() As System.Nullable(Of Double)
        Get
            Return Me.amountField
        End Get
        Set
            Me.amountField = value
        End Set
    End Property

    ''' <summary>
    ''' Worked case: Amount = 250.0 with this flag True sends &lt;Amount&gt;250&lt;/Amount&gt;. The
    ''' same Amount with the flag False sends no Amount element. A reply containing Amount sets this
    ''' to True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AmountSpecified() As Boolean
        Get
            Return Me.amountFieldSpecified
        End Get
        Set
            Me.amountFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentDocuments() As QueryResult
        Get
            Return Me.attachedContentDocumentsField
        End Get
        Set
            Me.attachedContentDocumentsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentNotes() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set
            Me.attachedContentNotesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Attachments() As QueryResult
        Get
            Return Me.attachmentsField
        End Get
        Set
            Me.attachmentsField = value
        End Set
    End Property

    ''' <summary>
    ''' Nested budget. Expect Nothing unless the reply included it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Budget() As PartnerMarketingBudget
        Get
            Return Me.budgetField
        End Get
        Set
            Me.budgetField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BudgetId() As String
        Get
            Return Me.budgetIdField
        End Get
        Set
            Me.budgetIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Of type Account. ChannelPartnerId is kept separately.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChannelPartner() As Account
        Get
            Return Me.channelPartnerField
        End Get
        Set
            Me.channelPartnerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChannelPartnerId() As String
        Get
            Return Me.channelPartnerIdField
        End Get
        Set
            Me.channelPartnerIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set
            Me.contentDocumentLinksField = value
        End Set
    End Property

    ''' <summary>
    ''' A User object here, so code that handles both claims and claim history cannot treat their
    ''' CreatedBy values as the same type.
    ''' </summary>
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

    ''' <summary>
    ''' Controls whether CreatedDate is written. A reply that contains CreatedDate sets it to True.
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
    ''' A string code. Nothing here validates it or applies it to Amount.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property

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
    Public Property Emails() As QueryResult
        Get
            Return Me.emailsField
        End Get
        Set
            Me.emailsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EventRelations() As QueryResult
        Get
            Return Me.eventRelationsField
        End Get
        Set
            Me.eventRelationsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Events() As QueryResult
        Get
            Return Me.eventsField
        End Get
        Set
            Me.eventsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property

    ''' <summary>
    ''' Child list of feed rows. Its contents are read from XML as they come and are not filtered
    ''' here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Feeds() As QueryResult
        Get
            Return Me.feedsField
        End Get
        Set
            Me.feedsField = value
        End Set
    End Property

    ''' <summary>
    ''' List of history rows for this claim. It is separate from any PartnerFundClaimHistory objects
    ''' the caller holds.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Histories() As QueryResult
        Get
            Return Me.historiesField
        End Get
        Set
            Me.historiesField = value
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

    ''' <summary>
    ''' Pairs with LastModifiedDate by name, so renaming either one breaks the pairing.
    ''' </summary>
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
    ''' A third date beside CreatedDate and LastModifiedDate, with its own Specified flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReferencedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastReferencedDateField
        End Get
        Set
            Me.lastReferencedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastReferencedDateSpecified() As Boolean
        Get
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set
            Me.lastReferencedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only when LastViewedDateSpecified is True. It is not compared with the other dates.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set
            Me.lastViewedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set
            Me.lastViewedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LookedUpFromActivities() As QueryResult
        Get
            Return Me.lookedUpFromActivitiesField
        End Get
        Set
            Me.lookedUpFromActivitiesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Notes() As QueryResult
        Get
            Return Me.notesField
        End Get
        Set
            Me.notesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NotesAndAttachments() As QueryResult
        Get
            Return Me.notesAndAttachmentsField
        End Get
        Set
            Me.notesAndAttachmentsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpenActivities() As QueryResult
        Get
            Return Me.openActivitiesField
        End Get
        Set
            Me.openActivitiesField = value
        End Set
    End Property

    ''' <summary>
    ''' Typed as Name, with OwnerId stored separately.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As Name
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property

    ''' <summary>
    ''' Changing OwnerId does not clear or refresh Owner, so both may be written with values that
    ''' disagree.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set
            Me.ownerIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set
            Me.parentEntitiesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessInstances() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set
            Me.processInstancesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessSteps() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set
            Me.processStepsField = value
        End Set
    End Property

    ''' <summary>
    ''' The claim's link to a PartnerFundRequest object. RequestId is the matching string.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Request() As PartnerFundRequest
        Get
            Return Me.requestField
        End Get
        Set
            Me.requestField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RequestId() As String
        Get
            Return Me.requestIdField
        End Get
        Set
            Me.requestIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Free text with no list of allowed values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property

    ''' <summary>
    ''' Written only when SystemModstampSpecified is True.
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
    Public Property TaskRelations() As QueryResult
        Get
            Return Me.taskRelationsField
        End Get
        Set
            Me.taskRelationsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Tasks() As QueryResult
        Get
            Return Me.tasksField
        End Get
        Set
            Me.tasksField = value
        End Set
    End Property

    ''' <summary>
    ''' A nil element is sent when Title is Nothing, because IsNullable is true.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set
            Me.topicAssignmentsField = value
        End Set
    End Property

    ''' <summary>
    ''' The property has the same name as its type, so the element is named UserRecordAccess and
    ''' read into that class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            Me.userRecordAccessField = value
        End Set
    End Property
End Class

''' <summary>
''' Has the same shape as PartnerFundRequestHistory, but its record link is typed PartnerFundClaim.
''' The two history classes share only sObject, so code that handles both must treat each type on
''' its own.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PartnerFundClaimHistory
    Inherits sObject

    Private createdByField As Name

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private fieldField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' An Object-typed value, written with xsi:type for its runtime type.
    ''' </summary>
    Private newValueField As Object

    Private oldValueField As Object

    ''' <summary>
    ''' Nested claim. partnerFundClaimIdField is its separate string.
    ''' </summary>
    Private partnerFundClaimField As PartnerFundClaim

    Private partnerFundClaimIdField As String

    ''' <summary>
    ''' A Name object, where PartnerFundClaim.CreatedBy is a User.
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

    ''' <summary>
    ''' Starts False, so CreatedDate is not written until this is set to True.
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
    ''' The field name as a string, not checked against the members of PartnerFundClaim.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Field() As String
        Get
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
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
    ''' A reply containing IsDeleted sets this to True, and a reply without it leaves it False.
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

    ''' <summary>
    ''' Holds whatever runtime type the serializer produced or the caller assigned. Callers should
    ''' check the type before casting.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NewValue() As Object
        Get
            Return Me.newValueField
        End Get
        Set
            Me.newValueField = value
        End Set
    End Property

    ''' <summary>
    ''' Can differ in type from NewValue, and nothing here compares the two.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OldValue() As Object
        Get
            Return Me.oldValueField
        End Get
        Set
            Me.oldValueField = value
        End Set
    End Property

    ''' <summary>
    ''' The element name comes from the property name, PartnerFundClaim. It is Nothing unless the
    ''' message nests the claim.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnerFundClaim() As PartnerFundClaim
        Get
            Return Me.partnerFundClaimField
        End Get
        Set
            Me.partnerFundClaimField = value
        End Set
    End Property

    ''' <summary>
    ''' The string counterpart of PartnerFundClaim. It can be set without the nested object and is
    ''' not synchronized with it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnerFundClaimId() As String
        Get
            Return Me.partnerFundClaimIdField
        End Get
        Set
            Me.partnerFundClaimIdField = value
        End Set
    End Property
End Class

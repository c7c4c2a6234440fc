' Declares three record classes that XmlSerializer maps to and from SOAP elements in the
' urn:sobject.enterprise.soap.sforce.com namespace; each extends sObject and holds one record's
' fields as properties. Every property is a plain get/set over a private backing field with no
' checks, so whatever a caller or the serializer stores comes back unchanged. Each nullable
' value-type field is paired with an XmlIgnore'd ...Specified flag: the serializer reads the flag
' to decide whether to write the element, and sets it when it reads one. The classes nest:
' WorkThanks.FeedItem holds a FeedItem, and FeedItem.BestComment holds a FeedComment, so one
' message can build a small object graph.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' GeneratedCode, DebuggerStepThrough and DesignerCategory("code") affect only tooling: the
''' debugger steps over these accessors, and designers open the class as code. XmlType places the
''' type in the sobject namespace, and incoming elements must match that namespace for the
''' serializer to bind them to this class. Changing the namespace string stops the type from
''' matching. Serializable lets runtime formatters copy instances, which also needs the sObject base
''' to allow it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class WorkThanks
    Inherits sObject

    ''' <summary>
    ''' Related collections are held as QueryResult references that nothing in this class loads or
    ''' creates. Each one stays Nothing unless the serializer read an element for it or a caller
    ''' assigned one.
    ''' </summary>
    Private badgesField As QueryResult

    ''' <summary>
    ''' The object reference and its matching ...Id string live in separate fields, and neither
    ''' setter touches the other. Code that builds a record to send must fill both itself if both
    ''' are needed.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    ''' <summary>
    ''' A date and its Specified flag work as a pair. The date is written out only when the flag is
    ''' True. For example, setting CreatedDate to a date while CreatedDateSpecified stays at its
    ''' default False produces no CreatedDate element.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private currencyIsoCodeField As String

    Private feedItemField As FeedItem

    Private feedItemIdField As String

    Private giverField As User

    Private giverIdField As String

    ''' <summary>
    ''' A Nullable(Of Boolean) follows the same pairing as the dates. Because the flag is separate,
    ''' "not sent" and "sent with no value" are different states.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private messageField As String

    Private networkField As Network

    Private networkIdField As String

    ''' <summary>
    ''' Owner is typed Name, while CreatedBy, Giver and LastModifiedBy are typed User. Code that
    ''' walks these references must handle the two types separately.
    ''' </summary>
    Private ownerField As Name

    Private ownerIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private userRecordAccessField As UserRecordAccess

    ''' <summary>
    ''' IsNullable:=True makes the serializer write a Nothing reference as an element marked
    ''' xsi:nil="true" instead of leaving it out, and read such an element back as Nothing.
    ''' Reference-typed properties here have no Specified flag, so this attribute alone decides how
    ''' an unset value appears on the wire.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Badges() As QueryResult
        Get
            Return Me.badgesField
        End Get
        Set
            ' The setter stores the reference as given. Assigning an object shared with another
            ' record makes both records see later changes to it.
            Me.badgesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the message. XmlSerializer links it to CreatedDate by
    ''' the name pattern member-plus-Specified, so renaming either property silently breaks the
    ''' pairing. When reading, the serializer sets the flag to True for each CreatedDate element it
    ''' finds, so False after deserialization means the element was absent.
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property

    ''' <summary>
    ''' When the incoming message carries this element, deserialization builds a full FeedItem here.
    ''' That item can in turn carry a BestComment FeedComment, so the depth of the graph follows the
    ''' message, not this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property FeedItem() As FeedItem
        Get
            Return Me.feedItemField
        End Get
        Set
            Me.feedItemField = value
        End Set
    End Property

    ''' <summary>
    ''' FeedItemId is plain text; it is not checked against FeedItem.Id, so the two can disagree if
    ''' set separately.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property FeedItemId() As String
        Get
            Return Me.feedItemIdField
        End Get
        Set
            Me.feedItemIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Giver() As User
        Get
            Return Me.giverField
        End Get
        Set
            Me.giverField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property GiverId() As String
        Get
            Return Me.giverIdField
        End Get
        Set
            Me.giverIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Worked cases for this pair: IsDeleted = True with IsDeletedSpecified = True writes true.
    ''' IsDeleted = Nothing with IsDeletedSpecified = True writes a nil element because of
    ''' IsNullable. IsDeletedSpecified = False writes nothing, whatever IsDeleted holds.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property

    ''' <summary>
    ''' Setting IsDeleted does not raise this flag. A caller that wants the value sent must set both
    ''' properties.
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Like the other Specified flags, this defaults to False on a new instance. A freshly built
    ''' WorkThanks therefore sends none of its date or Boolean fields until the flags are raised.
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
    ''' Message is stored and returned as given. No length, encoding or content rules are applied
    ''' here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Message() As String
        Get
            Return Me.messageField
        End Get
        Set
            Me.messageField = value
        End Set
    End Property

    ''' <summary>
    ''' The property shares its name with its type, Network, so inside the class an unqualified
    ''' Network in a type position still names the type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Network() As Network
        Get
            Return Me.networkField
        End Get
        Set
            Me.networkField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set
            Me.networkIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a Name, not a User. Assigning a User here does not compile unless User converts to
    ''' Name, which this file does not show.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Owner() As Name
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set
            Me.ownerIdField = value
        End Set
    End Property

    ''' <summary>
    ''' SystemModstamp is treated like the other dates: it is sent only when SystemModstampSpecified
    ''' is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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
    ''' UserRecordAccess is a single nested object, not a QueryResult collection, and like the
    ''' others it is written as nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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
''' FeedItem is the type that WorkThanks.FeedItem refers to. It carries the same attribute set, so
''' its serialized form uses the same namespace and follows the same Specified and nil rules. Most
''' of its related data arrives as QueryResult collections. CreatedBy, InsertedBy and Parent are
''' typed Name rather than User.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FeedItem
    Inherits sObject

    ''' <summary>
    ''' Each QueryResult field below holds one related collection as received and is Nothing when
    ''' absent. None of them is derived from another field.
    ''' </summary>
    Private auditableEntitiesField As QueryResult

    ''' <summary>
    ''' The nested comment object and bestCommentIdField are independent. One can be set while the
    ''' other stays Nothing.
    ''' </summary>
    Private bestCommentField As FeedComment

    Private bestCommentIdField As String

    Private bodyField As String

    ''' <summary>
    ''' Counts use Nullable(Of Integer) plus a flag, so a count of 0 differs from an absent count.
    ''' CommentCount = 0 with CommentCountSpecified = True writes 0; with the flag False, nothing is
    ''' written.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)

    Private commentCountFieldSpecified As Boolean

    Private createdByField As Name

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Attachments, comments, thanks, likes, revisions, signals and tracked changes are separate
    ''' collections. The class does not tie CommentCount or LikeCount to the sizes of FeedComments
    ''' or FeedLikes.
    ''' </summary>
    Private feedAttachmentsField As QueryResult

    Private feedCommentsField As QueryResult

    Private feedItemThanksField As QueryResult

    Private feedLikesField As QueryResult

    Private feedRevisionsField As QueryResult

    Private feedSignalsField As QueryResult

    Private feedTrackedChangesField As QueryResult

    ''' <summary>
    ''' Each Has... value is read from or written to the message as given, not computed from Body,
    ''' LinkUrl or the collections.
    ''' </summary>
    Private hasContentField As System.Nullable(Of Boolean)

    Private hasContentFieldSpecified As Boolean

    Private hasFeedEntityField As System.Nullable(Of Boolean)

    Private hasFeedEntityFieldSpecified As Boolean

    Private hasLinkField As System.Nullable(Of Boolean)

    Private hasLinkFieldSpecified As Boolean

    Private hasVerifiedCommentField As System.Nullable(Of Boolean)

    Private hasVerifiedCommentFieldSpecified As Boolean

    ''' <summary>
    ''' The inserting record is a Name here, whereas FeedComment.InsertedBy is a User. Code shared
    ''' between the two classes cannot treat these fields alike.
    ''' </summary>
    Private insertedByField As Name

    Private insertedByIdField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private isRichTextField As System.Nullable(Of Boolean)

    Private isRichTextFieldSpecified As Boolean

    ''' <summary>
    ''' Only the editor's Id is kept; unlike CreatedBy, there is no matching object field for the
    ''' last editor.
    ''' </summary>
    Private lastEditByIdField As String

    Private lastEditDateField As System.Nullable(Of Date)

    Private lastEditDateFieldSpecified As Boolean

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' LikeCount follows the same 0-versus-absent rule as CommentCount through
    ''' likeCountFieldSpecified.
    ''' </summary>
    Private likeCountField As System.Nullable(Of Integer)

    Private likeCountFieldSpecified As Boolean

    Private linkUrlField As String

    Private networkScopeField As String

    Private networkUserHistoryRecentToFeedItemField As QueryResult

    Private parentField As Name

    Private parentIdField As String

    Private relatedRecordIdField As String

    ''' <summary>
    ''' Revision is a nullable integer with its own flag. A Revision of Nothing with the flag True
    ''' is sent as nil, not as 0.
    ''' </summary>
    Private revisionField As System.Nullable(Of Integer)

    Private revisionFieldSpecified As Boolean

    ''' <summary>
    ''' Status, Type, Visibility and NetworkScope are plain strings. Any text is stored and sent,
    ''' and no set of allowed values is checked.
    ''' </summary>
    Private statusField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private titleField As String

    Private topicAssignmentsField As QueryResult

    Private typeField As String

    Private visibilityField As String

    ''' <summary>
    ''' Same nil handling as the other collection properties: an unset collection appears as an
    ''' empty nil-marked element, not an empty list.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property AuditableEntities() As QueryResult
        Get
            Return Me.auditableEntitiesField
        End Get
        Set
            Me.auditableEntitiesField = value
        End Set
    End Property

    ''' <summary>
    ''' Through this property a FeedItem can carry a whole FeedComment. Serializing the item also
    ''' serializes that comment and its own nested collections.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property BestComment() As FeedComment
        Get
            Return Me.bestCommentField
        End Get
        Set
            Me.bestCommentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property BestCommentId() As String
        Get
            Return Me.bestCommentIdField
        End Get
        Set
            Me.bestCommentIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the Nullable as stored. Callers must check HasValue before using it as an
    ''' Integer, or a Nothing count raises on conversion.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CommentCount() As System.Nullable(Of Integer)
        Get
            Return Me.commentCountField
        End Get
        Set
            Me.commentCountField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer sets this flag to True on reading a CommentCount element, including a nil
    ''' one. True with no value therefore means the message sent nil.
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

    ''' <summary>
    ''' Typed Name, unlike WorkThanks.CreatedBy, which is typed User. A CreatedBy value cannot be
    ''' copied between the two classes without conversion.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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
    ''' The serializer replaces this reference with a new QueryResult on each read that includes the
    ''' element. Earlier references held by callers keep the old data.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property FeedAttachments() As QueryResult
        Get
            Return Me.feedAttachmentsField
        End Get
        Set
            Me.feedAttachmentsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property FeedComments() As QueryResult
        Get
            Return Me.feedCommentsField
        End Get
        Set
            Me.feedCommentsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property FeedItemThanks() As QueryResult
        Get
            Return Me.feedItemThanksField
        End Get
        Set
            Me.feedItemThanksField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property FeedLikes() As QueryResult
        Get
            Return Me.feedLikesField
        End Get
        Set
            Me.feedLikesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property FeedRevisions() As QueryResult
        Get
            Return Me.feedRevisionsField
        End Get
        Set
            Me.feedRevisionsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property FeedSignals() As QueryResult
        Get
            Return Me.feedSignalsField
        End Get
        Set
            Me.feedSignalsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property FeedTrackedChanges() As QueryResult
        Get
            Return Me.feedTrackedChangesField
        End Get
        Set
            Me.feedTrackedChangesField = value
        End Set
    End Property

    ''' <summary>
    ''' HasContent and the other Has... flags are three-state: True, False, or Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property HasContent() As System.Nullable(Of Boolean)
        Get
            Return Me.hasContentField
        End Get
        Set
            Me.hasContentField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False, HasContent is omitted even if it holds True. Set both when sending.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasContentSpecified() As Boolean
        Get
            Return Me.hasContentFieldSpecified
        End Get
        Set
            Me.hasContentFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property HasFeedEntity() As System.Nullable(Of Boolean)
        Get
            Return Me.hasFeedEntityField
        End Get
        Set
            Me.hasFeedEntityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasFeedEntitySpecified() As Boolean
        Get
            Return Me.hasFeedEntityFieldSpecified
        End Get
        Set
            Me.hasFeedEntityFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property HasLink() As System.Nullable(Of Boolean)
        Get
            Return Me.hasLinkField
        End Get
        Set
            Me.hasLinkField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasLinkSpecified() As Boolean
        Get
            Return Me.hasLinkFieldSpecified
        End Get
        Set
            Me.hasLinkFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' HasVerifiedComment is not computed from BestComment or any comment's IsVerified. It holds
    ''' only what was read or assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property HasVerifiedComment() As System.Nullable(Of Boolean)
        Get
            Return Me.hasVerifiedCommentField
        End Get
        Set
            Me.hasVerifiedCommentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasVerifiedCommentSpecified() As Boolean
        Get
            Return Me.hasVerifiedCommentFieldSpecified
        End Get
        Set
            Me.hasVerifiedCommentFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts any Name instance, including one shared with CreatedBy. The two fields
    ''' are not kept distinct.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property InsertedBy() As Name
        Get
            Return Me.insertedByField
        End Get
        Set
            Me.insertedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property InsertedById() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set
            Me.insertedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property IsRichText() As System.Nullable(Of Boolean)
        Get
            Return Me.isRichTextField
        End Get
        Set
            Me.isRichTextField = value
        End Set
    End Property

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
    ''' Text only. There is no object counterpart, so resolving the editor needs data outside this
    ''' class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LastEditById() As String
        Get
            Return Me.lastEditByIdField
        End Get
        Set
            Me.lastEditByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' LastEditDate is separate from LastModifiedDate. Each has its own Specified flag, and neither
    ''' updates the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LastEditDate() As System.Nullable(Of Date)
        Get
            Return Me.lastEditDateField
        End Get
        Set
            Me.lastEditDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastEditDateSpecified() As Boolean
        Get
            Return Me.lastEditDateFieldSpecified
        End Get
        Set
            Me.lastEditDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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
    ''' As with CommentCount, check HasValue before converting to Integer.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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
    ''' LinkUrl is stored as a plain string with no URI parsing. A malformed value passes through
    ''' untouched.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LinkUrl() As String
        Get
            Return Me.linkUrlField
        End Get
        Set
            Me.linkUrlField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property NetworkScope() As String
        Get
            Return Me.networkScopeField
        End Get
        Set
            Me.networkScopeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property NetworkUserHistoryRecentToFeedItem() As QueryResult
        Get
            Return Me.networkUserHistoryRecentToFeedItemField
        End Get
        Set
            Me.networkUserHistoryRecentToFeedItemField = value
        End Set
    End Property

    ''' <summary>
    ''' Parent is a Name object alongside ParentId text. As with other pairs, only the caller keeps
    ''' them consistent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Parent() As Name
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set
            Me.relatedRecordIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Revision is not incremented by any code here. It changes only by assignment or
    ''' deserialization.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Revision() As System.Nullable(Of Integer)
        Get
            Return Me.revisionField
        End Get
        Set
            Me.revisionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RevisionSpecified() As Boolean
        Get
            Return Me.revisionFieldSpecified
        End Get
        Set
            Me.revisionFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Empty string and Nothing behave differently: Nothing is written as nil, while "" is written
    ''' as an empty element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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
    ''' Title is another nil-when-Nothing string with no length limit applied by this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set
            Me.topicAssignmentsField = value
        End Set
    End Property

    ''' <summary>
    ''' Named Type, like System.Type. Inside this class an unqualified Type in member position
    ''' refers to this property, so code here must qualify System.Type to mean the framework type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property

    ''' <summary>
    ''' Visibility is written as nil when Nothing, like the other strings.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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
''' FeedComment is the type held by FeedItem.BestComment. It shares FeedItem's layout for audit,
''' revision and edit fields but has fewer collections, and it links back to its item only through
''' FeedItemId text. Its InsertedBy is typed User, not Name as on FeedItem.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FeedComment
    Inherits sObject

    ''' <summary>
    ''' As on FeedItem, each QueryResult field here is Nothing until read or assigned.
    ''' </summary>
    Private auditableEntitiesField As QueryResult

    ''' <summary>
    ''' The comment text lives in CommentBody rather than a Body field. Code written for
    ''' FeedItem.Body must map it by name.
    ''' </summary>
    Private commentBodyField As String

    Private commentTypeField As String

    Private createdByField As Name

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private feedAttachmentsField As QueryResult

    Private feedItemIdField As String

    Private feedRevisionsField As QueryResult

    ''' <summary>
    ''' User here versus Name on FeedItem.InsertedBy. The two classes differ on this field's type.
    ''' </summary>
    Private insertedByField As User

    Private insertedByIdField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private isRichTextField As System.Nullable(Of Boolean)

    Private isRichTextFieldSpecified As Boolean

    ''' <summary>
    ''' IsVerified is a three-state Boolean with its own flag. Nothing in FeedItem reads it to set
    ''' HasVerifiedComment.
    ''' </summary>
    Private isVerifiedField As System.Nullable(Of Boolean)

    Private isVerifiedFieldSpecified As Boolean

    Private lastEditByIdField As String

    Private lastEditDateField As System.Nullable(Of Date)

    Private lastEditDateFieldSpecified As Boolean

    ''' <summary>
    ''' This collection name differs from FeedItem's NetworkUserHistoryRecentToFeedItem. Each maps
    ''' to its own element name.
    ''' </summary>
    Private networkUserHistoryRecentToFeedCommentField As QueryResult

    ''' <summary>
    ''' Only ParentId text is kept; unlike FeedItem, there is no Parent object field.
    ''' </summary>
    Private parentIdField As String

    Private relatedRecordIdField As String

    ''' <summary>
    ''' Revision follows the same nullable-plus-flag rule as on FeedItem.
    ''' </summary>
    Private revisionField As System.Nullable(Of Integer)

    Private revisionFieldSpecified As Boolean

    Private statusField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' An unset value is sent as a nil element because of IsNullable.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property AuditableEntities() As QueryResult
        Get
            Return Me.auditableEntitiesField
        End Get
        Set
            Me.auditableEntitiesField = value
        End Set
    End Property

    ''' <summary>
    ''' CommentBody can be Nothing, which sends nil, or "", which sends an empty element. The class
    ''' does not treat them alike.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CommentBody() As String
        Get
            Return Me.commentBodyField
        End Get
        Set
            Me.commentBodyField = value
        End Set
    End Property

    ''' <summary>
    ''' CommentType is free text; no allowed values are enforced.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CommentType() As String
        Get
            Return Me.commentTypeField
        End Get
        Set
            Me.commentTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' Typed Name, matching FeedItem.CreatedBy but not WorkThanks.CreatedBy.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property FeedAttachments() As QueryResult
        Get
            Return Me.feedAttachmentsField
        End Get
        Set
            Me.feedAttachmentsField = value
        End Set
    End Property

    ''' <summary>
    ''' The owning item is identified only by this string. The class holds no FeedItem reference, so
    ''' it cannot reach the item's fields itself.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property FeedItemId() As String
        Get
            Return Me.feedItemIdField
        End Get
        Set
            Me.feedItemIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property FeedRevisions() As QueryResult
        Get
            Return Me.feedRevisionsField
        End Get
        Set
            Me.feedRevisionsField = value
        End Set
    End Property

    ''' <summary>
    ''' Any User instance is accepted, and it is not compared with InsertedById.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property InsertedBy() As User
        Get
            Return Me.insertedByField
        End Get
        Set
            Me.insertedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property InsertedById() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set
            Me.insertedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property IsRichText() As System.Nullable(Of Boolean)
        Get
            Return Me.isRichTextField
        End Get
        Set
            Me.isRichTextField = value
        End Set
    End Property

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
    ''' Check HasValue before reading this as a Boolean. A nil or absent IsVerified comes back as
    ''' Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property IsVerified() As System.Nullable(Of Boolean)
        Get
            Return Me.isVerifiedField
        End Get
        Set
            Me.isVerifiedField = value
        End Set
    End Property

    ''' <summary>
    ''' After deserialization, False here means the message had no IsVerified element at all.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsVerifiedSpecified() As Boolean
        Get
            Return Me.isVerifiedFieldSpecified
        End Get
        Set
            Me.isVerifiedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LastEditById() As String
        Get
            Return Me.lastEditByIdField
        End Get
        Set
            Me.lastEditByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' LastEditDate is written only when LastEditDateSpecified is True, as with the other dates.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LastEditDate() As System.Nullable(Of Date)
        Get
            Return Me.lastEditDateField
        End Get
        Set
            Me.lastEditDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastEditDateSpecified() As Boolean
        Get
            Return Me.lastEditDateFieldSpecified
        End Get
        Set
            Me.lastEditDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Same nil handling as the other collection properties.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property NetworkUserHistoryRecentToFeedComment() As QueryResult
        Get
            Return Me.networkUserHistoryRecentToFeedCommentField
        End Get
        Set
            Me.networkUserHistoryRecentToFeedCommentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set
            Me.relatedRecordIdField = value
        End Set
    End Property

    ''' <summary>
    ''' A value of 0 with RevisionSpecified True is sent as 0. With the flag False, nothing is sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Revision() As System.Nullable(Of Integer)
        Get
            Return Me.revisionField
        End Get
        Set
            Me.revisionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RevisionSpecified() As Boolean
        Get
            Return Me.revisionFieldSpecified
        End Get
        Set
            Me.revisionFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Status is stored as given, with no check against the item's status.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property

    ''' <summary>
    ''' SystemModstamp is not set automatically. It holds only a received or assigned value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    ''' <summary>
    ''' This is the last flag in the class. Like the rest, it defaults to False, so SystemModstamp
    ''' is omitted from a new comment until it is raised.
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

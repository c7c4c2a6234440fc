' Declares three XML-serializable record classes, SolutionFeed, SocialPostShare and SocialPost,
' each inheriting sObject and bound by System.Xml.Serialization to the
' urn:sobject.enterprise.soap.sforce.com namespace, so SOAP payloads can be read into and written
' from ordinary objects. Every public property passes straight through to one private field with
' no checks, conversions or defaults, so whatever the serializer or a caller stores is exactly
' what is read back. Every Nullable value-type member is paired with an XmlIgnore Boolean ending
' in Specified; the serializer reads that flag to decide whether the element is written at all,
' and sets it when the element is read. Related records appear twice, once as a typed object such
' as Parent or ReplyTo and once as a separate Id string, and nothing here keeps the two in step.
' Option Strict Off allows implicit narrowing conversions and late binding throughout the file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Maps a feed entry whose Parent is a Solution record. XmlSerializer binds incoming elements to
''' this class by name and namespace together, so the XmlType namespace must match the one used in
''' the SOAP body. Serializable lets runtime formatters copy the private fields, so renaming a field
''' changes the stored form those formatters produce. DebuggerStepThrough makes the debugger step
''' over these accessors, and DesignerCategory code stops the designer from trying to open the class
''' as a component.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SolutionFeed
    Inherits sObject
    
    ''' <summary>
    ''' Body text exactly as read or assigned, with no length or format rule. The Body element is
    ''' marked IsNullable, so a Nothing value is written as an element carrying xsi:nil="true"
    ''' instead of being left out. The Specified-flag members below behave differently.
    ''' </summary>
    Private bodyField As String
    
    ''' <summary>
    ''' Nullable, so a missing or nil CommentCount is held as Nothing instead of being forced to 0.
    ''' A stored 0 and Nothing stay distinct.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Flag read by XmlSerializer through CommentCountSpecified. With CommentCount = 7 and this
    ''' flag False, the CommentCount element is left out of the output entirely; only with the flag
    ''' True does 7 reach the XML. On reading, the serializer sets the flag True for a present
    ''' element, so a received count can be told apart from one that was never sent.
    ''' </summary>
    Private commentCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed related-record object for the creator, stored independently of createdByIdField.
    ''' Assigning one never updates the other, so code that builds a SolutionFeed for sending must
    ''' set whichever of the two the receiving side expects.
    ''' </summary>
    Private createdByField As Name
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' XmlSerializer writes this in xs:dateTime text form. The Kind of the assigned Date decides
    ''' whether a Z, an offset or no zone suffix appears, so a value built with
    ''' DateTimeKind.Unspecified carries no zone information on the wire.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested QueryResult for a child relationship of the feed entry. It stays Nothing unless the
    ''' incoming XML contains a FeedAttachments element or code assigns one. The four QueryResult
    ''' fields after it follow the same rule, each independently of the others.
    ''' </summary>
    Private feedAttachmentsField As QueryResult
    
    Private feedCommentsField As QueryResult
    
    Private feedLikesField As QueryResult
    
    Private feedSignalsField As QueryResult
    
    Private feedTrackedChangesField As QueryResult
    
    ''' <summary>
    ''' Typed as Name, like createdByField, whereas parentField uses Solution. The declared type
    ''' decides which child elements the serializer expects inside InsertedBy, so changing it
    ''' changes what XML this class can read.
    ''' </summary>
    Private insertedByField As Name
    
    ''' <summary>
    ''' Plain String Id paired with insertedByField. No format or length is checked, so any text in
    ''' the message is kept as is.
    ''' </summary>
    Private insertedByIdField As String
    
    ''' <summary>
    ''' Holds Nothing, True or False, alongside the separate isDeletedFieldSpecified flag. Setting
    ''' IsDeleted = False without also setting IsDeletedSpecified = True produces no IsDeleted
    ''' element, so on output an explicit False and an absent value look the same unless the flag is
    ''' raised.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing in this class reads this value. Body is stored and serialized the same way whether
    ''' IsRichText is True, False or Nothing.
    ''' </summary>
    Private isRichTextField As System.Nullable(Of Boolean)
    
    Private isRichTextFieldSpecified As Boolean
    
    ''' <summary>
    ''' The class never stamps this date itself. It changes only when deserialized XML or calling
    ''' code supplies a value through LastModifiedDate.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' A LikeCount element whose text lies outside the Int32 range, for example 3000000000, cannot
    ''' be parsed into this Nullable Integer. XmlSerializer then raises an error for the whole
    ''' message, not just for this member.
    ''' </summary>
    Private likeCountField As System.Nullable(Of Integer)
    
    Private likeCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain String with no URI parsing or validation, so a malformed value passes straight through
    ''' to and from the XML.
    ''' </summary>
    Private linkUrlField As String
    
    Private networkScopeField As String
    
    ''' <summary>
    ''' Full Solution object for the parent record, held next to parentIdField. The two are never
    ''' reconciled, so they can disagree without any error being raised.
    ''' </summary>
    Private parentField As Solution
    
    Private parentIdField As String
    
    Private relatedRecordIdField As String
    
    ''' <summary>
    ''' Same Nullable-plus-Specified arrangement as the other dates. Leaving
    ''' systemModstampFieldSpecified False keeps this date out of outgoing XML even when a value is
    ''' stored.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private titleField As String
    
    ''' <summary>
    ''' Backs the bracketed [Type] property. The brackets are required because Type is a Visual
    ''' Basic keyword; the XML element is still named plain Type, because the serializer takes the
    ''' property's name.
    ''' </summary>
    Private typeField As String
    
    ''' <summary>
    ''' Free text; no set of allowed values is enforced by this class.
    ''' </summary>
    Private visibilityField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommentCount() As System.Nullable(Of Integer)
        Get
            ' Returns the Nullable as stored. Check HasValue before reading Value, because a feed
            ' read without a CommentCount element yields Nothing here.
            Return Me.commentCountField
        End Get
        Set
            ' Leaves CommentCountSpecified untouched. After CommentCount = 4, the caller must also
            ' set CommentCountSpecified = True, or 4 does not appear in the serialized output.
            Me.commentCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CommentCountSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML; it only decides whether CommentCount is
            ' emitted.
            Return Me.commentCountFieldSpecified
        End Get
        Set
            Me.commentCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set
            ' Stores the reference without copying it, so later changes made through the caller's
            ' Name instance are seen here as well.
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedAttachments() As QueryResult
        Get
            ' Filled only when the response includes this relationship or code assigns it, so
            ' callers must test for Nothing before walking into it.
            Return Me.feedAttachmentsField
        End Get
        Set
            Me.feedAttachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedComments() As QueryResult
        Get
            Return Me.feedCommentsField
        End Get
        Set
            Me.feedCommentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedLikes() As QueryResult
        Get
            Return Me.feedLikesField
        End Get
        Set
            Me.feedLikesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSignals() As QueryResult
        Get
            Return Me.feedSignalsField
        End Get
        Set
            Me.feedSignalsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedTrackedChanges() As QueryResult
        Get
            Return Me.feedTrackedChangesField
        End Get
        Set
            ' Keeps the caller's QueryResult instance, so SolutionFeed and the caller share one
            ' object rather than separate copies.
            Me.feedTrackedChangesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedBy() As Name
        Get
            Return Me.insertedByField
        End Get
        Set
            Me.insertedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedById() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set
            Me.insertedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            ' Accepts Nothing. With IsDeletedSpecified True and IsDeleted Nothing, the serializer
            ' writes a nil IsDeleted element; with the flag False, no element appears at all.
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsRichText() As System.Nullable(Of Boolean)
        Get
            Return Me.isRichTextField
        End Get
        Set
            Me.isRichTextField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRichTextSpecified() As Boolean
        Get
            Return Me.isRichTextFieldSpecified
        End Get
        Set
            Me.isRichTextFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LikeCount() As System.Nullable(Of Integer)
        Get
            Return Me.likeCountField
        End Get
        Set
            ' Negative numbers are accepted too; nothing here bounds the count.
            Me.likeCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LikeCountSpecified() As Boolean
        Get
            Return Me.likeCountFieldSpecified
        End Get
        Set
            Me.likeCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LinkUrl() As String
        Get
            Return Me.linkUrlField
        End Get
        Set
            Me.linkUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkScope() As String
        Get
            Return Me.networkScopeField
        End Get
        Set
            Me.networkScopeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Solution
        Get
            Return Me.parentField
        End Get
        Set
            ' Assigning a Solution leaves ParentId unchanged, so set ParentId separately when the
            ' Id string must be sent as well.
            Me.parentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set
            Me.relatedRecordIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Type]() As String
        Get
            ' Visual Basic callers can write feed.Type without brackets, because a keyword used as
            ' a member name after a dot needs no escaping.
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SocialPostShare
    Inherits sObject
    
    ''' <summary>
    ''' Maps a sharing row that points at a SocialPost through Parent and ParentId. It follows the
    ''' same pass-through pattern as SolutionFeed. AccessLevel is stored as free text, with no list
    ''' of allowed levels enforced here.
    ''' </summary>
    Private accessLevelField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as User, while userOrGroupField is typed as Name. The serializer therefore expects a
    ''' User-shaped element under LastModifiedBy and a Name-shaped one under UserOrGroup.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds a whole SocialPost, so serializing a share also serializes every member of that post
    ''' that is set, including its nested QueryResult values and its ReplyTo chain.
    ''' </summary>
    Private parentField As SocialPost
    
    Private parentIdField As String
    
    ''' <summary>
    ''' Free-text reason string, stored and sent unchanged.
    ''' </summary>
    Private rowCauseField As String
    
    Private userOrGroupField As Name
    
    ''' <summary>
    ''' Id string kept apart from userOrGroupField, with no check that it matches that object.
    ''' </summary>
    Private userOrGroupIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessLevel() As String
        Get
            Return Me.accessLevelField
        End Get
        Set
            Me.accessLevelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As SocialPost
        Get
            Return Me.parentField
        End Get
        Set
            ' Links the share to a post object on this side only. SocialPost has no member
            ' pointing back at its shares, and nothing is added to the post here.
            Me.parentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroup() As Name
        Get
            Return Me.userOrGroupField
        End Get
        Set
            ' Stores the Name reference as given; Nothing is allowed and is serialized as a nil
            ' UserOrGroup element.
            Me.userOrGroupField = value
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SocialPost
    Inherits sObject
    
    ''' <summary>
    ''' Maps a social post record with the largest member set of the three classes, including a
    ''' self-referencing ReplyTo. This Nullable Double has no range enforced, so any Double, NaN
    ''' included, is stored and later written as is, provided AnalyzerScoreSpecified is True.
    ''' </summary>
    Private analyzerScoreField As System.Nullable(Of Double)
    
    Private analyzerScoreFieldSpecified As Boolean
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentTypeField As String
    
    Private attachmentUrlField As String
    
    Private attachmentsField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentField As String
    
    ''' <summary>
    ''' The only array member in this file. ContentDocumentIds carries an XmlElement attribute, so
    ''' the serializer writes each entry as its own repeated ContentDocumentIds element with no
    ''' wrapping parent element. Three Ids become three sibling elements, and reading them back
    ''' rebuilds a three-entry array.
    ''' </summary>
    Private contentDocumentIdsField() As String
    
    Private contentDocumentLinksField As QueryResult
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private deletedByField As User
    
    Private deletedByIdField As String
    
    Private externalPostIdField As String
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private handleField As String
    
    Private headlineField As String
    
    ''' <summary>
    ''' One of several User-typed members alongside createdByField, deletedByField and
    ''' lastModifiedByField. Each is independent of its matching Id string.
    ''' </summary>
    Private hiddenByField As User
    
    Private hiddenByIdField As String
    
    Private historiesField As QueryResult
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private languageField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' A single String, unlike the QueryResult relationship members, so it carries one text value
    ''' rather than a nested result.
    ''' </summary>
    Private likedByField As String
    
    Private mediaProviderField As String
    
    Private mediaTypeField As String
    
    Private messageTypeField As String
    
    ''' <summary>
    ''' Plain String for the Name element. It is unrelated to the Name type used by ownerField,
    ''' parentField and whoField, despite the shared word.
    ''' </summary>
    Private nameField As String
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    Private ownerField As Name
    
    Private ownerIdField As String
    
    ''' <summary>
    ''' Typed as Name here, while SolutionFeed uses Solution and SocialPostShare uses SocialPost for
    ''' their parent fields. The XML under Parent must match the type declared in each class.
    ''' </summary>
    Private parentField As Name
    
    Private parentEntitiesField As QueryResult
    
    Private parentIdField As String
    
    ''' <summary>
    ''' Single typed persona object, separate from personasField below. The class keeps no link
    ''' between PersonaId, Persona and the Personas collection.
    ''' </summary>
    Private personaField As SocialPersona
    
    Private personaIdField As String
    
    Private personasField As QueryResult
    
    Private postPriorityField As String
    
    Private postUrlField As String
    
    Private postedField As System.Nullable(Of Date)
    
    Private postedFieldSpecified As Boolean
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private providerField As String
    
    ''' <summary>
    ''' Stored as an opaque String, like the two fields after it; nothing here parses or relates
    ''' these three values.
    ''' </summary>
    Private r6PostIdField As String
    
    Private r6SourceIdField As String
    
    Private r6TopicIdField As String
    
    Private recipientField As String
    
    Private recipientTypeField As String
    
    Private repliesField As QueryResult
    
    ''' <summary>
    ''' Typed as SocialPost, so a post can nest the post it answers, which can nest another, and so
    ''' on. XmlSerializer follows these references without tracking object identity, so a chain that
    ''' loops back, such as a post whose ReplyTo is itself, raises an error during serialization.
    ''' The chain must end in Nothing.
    ''' </summary>
    Private replyToField As SocialPost
    
    Private replyToIdField As String
    
    Private responseContextExternalIdField As String
    
    ''' <summary>
    ''' Kept independently of reviewScoreField. A score of 4 on a scale of 5 is stored as the two
    ''' numbers 4 and 5, and any ratio such as 0.8 must be computed by callers, who should check
    ''' both Specified flags first.
    ''' </summary>
    Private reviewScaleField As System.Nullable(Of Double)
    
    Private reviewScaleFieldSpecified As Boolean
    
    Private reviewScoreField As System.Nullable(Of Double)
    
    Private reviewScoreFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free text; no list of allowed sentiment values is enforced by this class.
    ''' </summary>
    Private sentimentField As String
    
    Private spamRatingField As String
    
    Private statusField As String
    
    Private statusMessageField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private topicTypeField As String
    
    ''' <summary>
    ''' Stored separately from contentField; no code here derives one from the other or shortens
    ''' Content to fill it.
    ''' </summary>
    Private truncatedContentField As String
    
    ''' <summary>
    ''' Typed as UserRecordAccess, the same word as the property that exposes it. It is serialized
    ''' as a nested element like the other typed objects.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    Private whoField As Name
    
    Private whoIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AnalyzerScore() As System.Nullable(Of Double)
        Get
            Return Me.analyzerScoreField
        End Get
        Set
            Me.analyzerScoreField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AnalyzerScoreSpecified() As Boolean
        Get
            Return Me.analyzerScoreFieldSpecified
        End Get
        Set
            Me.analyzerScoreFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentDocuments() As QueryResult
        Get
            Return Me.attachedContentDocumentsField
        End Get
        Set
            Me.attachedContentDocumentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentNotes() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set
            Me.attachedContentNotesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachmentType() As String
        Get
            Return Me.attachmentTypeField
        End Get
        Set
            Me.attachmentTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachmentUrl() As String
        Get
            Return Me.attachmentUrlField
        End Get
        Set
            Me.attachmentUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Attachments() As QueryResult
        Get
            Return Me.attachmentsField
        End Get
        Set
            Me.attachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Content() As String
        Get
            Return Me.contentField
        End Get
        Set
            Me.contentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ContentDocumentIds", IsNullable:=true)>  _
    Public Property ContentDocumentIds() As String()
        Get
            ' Returns the stored array itself, not a copy, so changing an entry through the
            ' returned array also changes this post's data.
            Return Me.contentDocumentIdsField
        End Get
        Set
            ' Keeps the caller's array reference. Nothing is allowed and leaves the post with no
            ' Ids to write.
            Me.contentDocumentIdsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set
            Me.contentDocumentLinksField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeletedBy() As User
        Get
            Return Me.deletedByField
        End Get
        Set
            Me.deletedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeletedById() As String
        Get
            Return Me.deletedByIdField
        End Get
        Set
            Me.deletedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalPostId() As String
        Get
            Return Me.externalPostIdField
        End Get
        Set
            Me.externalPostIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Feeds() As QueryResult
        Get
            Return Me.feedsField
        End Get
        Set
            Me.feedsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Handle() As String
        Get
            Return Me.handleField
        End Get
        Set
            Me.handleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Headline() As String
        Get
            Return Me.headlineField
        End Get
        Set
            Me.headlineField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HiddenBy() As User
        Get
            Return Me.hiddenByField
        End Get
        Set
            Me.hiddenByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HiddenById() As String
        Get
            Return Me.hiddenByIdField
        End Get
        Set
            Me.hiddenByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Histories() As QueryResult
        Get
            ' Nothing unless the response carried this relationship, so callers should test for
            ' Nothing before reading it.
            Return Me.historiesField
        End Get
        Set
            Me.historiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReferencedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastReferencedDateField
        End Get
        Set
            Me.lastReferencedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastReferencedDateSpecified() As Boolean
        Get
            ' Raised by the serializer when a LastReferencedDate element is read. Clear it to keep
            ' the date out of outgoing XML while still holding the value locally.
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set
            Me.lastReferencedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set
            Me.lastViewedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set
            Me.lastViewedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LikedBy() As String
        Get
            Return Me.likedByField
        End Get
        Set
            Me.likedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MediaProvider() As String
        Get
            Return Me.mediaProviderField
        End Get
        Set
            Me.mediaProviderField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MediaType() As String
        Get
            Return Me.mediaTypeField
        End Get
        Set
            Me.mediaTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MessageType() As String
        Get
            Return Me.messageTypeField
        End Get
        Set
            Me.messageTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Notes() As QueryResult
        Get
            Return Me.notesField
        End Get
        Set
            Me.notesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NotesAndAttachments() As QueryResult
        Get
            Return Me.notesAndAttachmentsField
        End Get
        Set
            Me.notesAndAttachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As Name
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set
            Me.ownerIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Name
        Get
            ' Returns a Name object, unlike SolutionFeed.Parent and SocialPostShare.Parent, so
            ' code that handles Parent across these classes must branch on the declared type.
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set
            Me.parentEntitiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Persona() As SocialPersona
        Get
            Return Me.personaField
        End Get
        Set
            ' Assigning a persona leaves PersonaId and Personas unchanged.
            Me.personaField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PersonaId() As String
        Get
            Return Me.personaIdField
        End Get
        Set
            Me.personaIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Personas() As QueryResult
        Get
            Return Me.personasField
        End Get
        Set
            Me.personasField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PostPriority() As String
        Get
            Return Me.postPriorityField
        End Get
        Set
            Me.postPriorityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PostUrl() As String
        Get
            Return Me.postUrlField
        End Get
        Set
            Me.postUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Posted() As System.Nullable(Of Date)
        Get
            Return Me.postedField
        End Get
        Set
            ' Posted follows the same rule as the other dates: the value reaches the XML only when
            ' PostedSpecified is also True.
            Me.postedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PostedSpecified() As Boolean
        Get
            Return Me.postedFieldSpecified
        End Get
        Set
            Me.postedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessInstances() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set
            Me.processInstancesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessSteps() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set
            Me.processStepsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Provider() As String
        Get
            Return Me.providerField
        End Get
        Set
            Me.providerField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property R6PostId() As String
        Get
            Return Me.r6PostIdField
        End Get
        Set
            Me.r6PostIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property R6SourceId() As String
        Get
            Return Me.r6SourceIdField
        End Get
        Set
            Me.r6SourceIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property R6TopicId() As String
        Get
            Return Me.r6TopicIdField
        End Get
        Set
            Me.r6TopicIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Recipient() As String
        Get
            Return Me.recipientField
        End Get
        Set
            Me.recipientField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecipientType() As String
        Get
            Return Me.recipientTypeField
        End Get
        Set
            Me.recipientTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Replies() As QueryResult
        Get
            Return Me.repliesField
        End Get
        Set
            Me.repliesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReplyTo() As SocialPost
        Get
            ' Returns the nested post or Nothing. To walk a reply thread, loop on ReplyTo until it
            ' returns Nothing.
            Return Me.replyToField
        End Get
        Set
            Me.replyToField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReplyToId() As String
        Get
            Return Me.replyToIdField
        End Get
        Set
            ' Id string for the replied-to post, held apart from ReplyTo and not checked against
            ' it.
            Me.replyToIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ResponseContextExternalId() As String
        Get
            Return Me.responseContextExternalIdField
        End Get
        Set
            Me.responseContextExternalIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReviewScale() As System.Nullable(Of Double)
        Get
            Return Me.reviewScaleField
        End Get
        Set
            ' Stores the scale with no check that it is positive or larger than ReviewScore. A
            ' scale of 0 is accepted, which leaves any ratio a caller divides out undefined.
            Me.reviewScaleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReviewScaleSpecified() As Boolean
        Get
            Return Me.reviewScaleFieldSpecified
        End Get
        Set
            Me.reviewScaleFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReviewScore() As System.Nullable(Of Double)
        Get
            Return Me.reviewScoreField
        End Get
        Set
            ' Setting the score leaves ReviewScoreSpecified unchanged, so raise that flag as well
            ' before serializing.
            Me.reviewScoreField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReviewScoreSpecified() As Boolean
        Get
            Return Me.reviewScoreFieldSpecified
        End Get
        Set
            Me.reviewScoreFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sentiment() As String
        Get
            Return Me.sentimentField
        End Get
        Set
            Me.sentimentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SpamRating() As String
        Get
            Return Me.spamRatingField
        End Get
        Set
            Me.spamRatingField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            ' Status is a free-form String, and StatusMessage is stored separately; neither is
            ' checked against the other.
            Me.statusField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StatusMessage() As String
        Get
            Return Me.statusMessageField
        End Get
        Set
            Me.statusMessageField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TopicType() As String
        Get
            Return Me.topicTypeField
        End Get
        Set
            Me.topicTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TruncatedContent() As String
        Get
            Return Me.truncatedContentField
        End Get
        Set
            ' Overwrites the stored text only; Content stays as it was.
            Me.truncatedContentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            ' Stores the reference as given; a Nothing value is later written as a nil
            ' UserRecordAccess element.
            Me.userRecordAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Who() As Name
        Get
            Return Me.whoField
        End Get
        Set
            Me.whoField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WhoId() As String
        Get
            Return Me.whoIdField
        End Get
        Set
            ' Last member of SocialPost. Like every other Id string in the file, it is stored
            ' without format checks and is not tied to its typed Who object.
            Me.whoIdField = value
        End Set
    End Property
End Class

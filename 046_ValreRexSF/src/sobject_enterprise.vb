' Declares XML-serializable record classes derived from sObject for the enterprise sObject SOAP
' namespace: a social persona, a social post feed item, and history entries for social posts,
' social personas and sites. Every public property only stores or returns one private field, and
' XmlSerializer uses each property name as its element name. Value-typed members pair a Nullable
' value with an XML-ignored Boolean Specified flag, and the two together decide whether the
' element is sent. Reference-typed members have no flag, so Nothing is written as an xsi:nil
' element. Typed link properties and string Id properties sit side by side and are never kept in
' step.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Social persona record. The attributes fix the XML type namespace, let the debugger step over the
''' trivial accessors, allow runtime serialization of the private fields (Specified flags included),
''' and keep the designer in code view. No member sets an ElementName, so renaming any property also
''' renames the XML element it is read from and written to.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SocialPersona
    Inherits sObject
    
    ''' <summary>
    ''' Holds the AreWeFollowing value. It is Nothing both when the element was absent and when it
    ''' arrived as xsi:nil, so only AreWeFollowingSpecified tells those two cases apart.
    ''' </summary>
    Private areWeFollowingField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Specified flags such as this one start as False. A newly constructed SocialPersona therefore
    ''' sends none of its value-typed elements until the caller sets each matching flag.
    ''' </summary>
    Private areWeFollowingFieldSpecified As Boolean
    
    Private authorLabelsField As String
    
    ''' <summary>
    ''' CreatedBy holds a nested User object and CreatedById holds a bare string key. Setting one
    ''' never updates the other, so a caller must fill whichever one the request needs.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private externalIdField As String
    
    Private externalPictureURLField As String
    
    ''' <summary>
    ''' Histories and Posts are QueryResult values, not arrays of records, so related rows are
    ''' reached through that object. Each stays Nothing when no element of that name was read or
    ''' assigned.
    ''' </summary>
    Private historiesField As QueryResult
    
    Private influencerScoreField As System.Nullable(Of Integer)
    
    Private influencerScoreFieldSpecified As Boolean
    
    Private isBlacklistedField As System.Nullable(Of Boolean)
    
    Private isBlacklistedFieldSpecified As Boolean
    
    Private isDefaultField As System.Nullable(Of Boolean)
    
    Private isDefaultFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isFollowingUsField As System.Nullable(Of Boolean)
    
    Private isFollowingUsFieldSpecified As Boolean
    
    Private isVerifiedField As System.Nullable(Of Boolean)
    
    Private isVerifiedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Klout is the only floating-point member in these classes. XmlConvert writes it in invariant
    ''' form, for example 42.5 as "42.5", whatever the current culture.
    ''' </summary>
    Private kloutField As System.Nullable(Of Double)
    
    Private kloutFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    Private mediaTypeField As String
    
    Private nameField As String
    
    ''' <summary>
    ''' Parent is typed as Name, not as a specific record class. ParentId carries only the string
    ''' key, and the two are independent.
    ''' </summary>
    Private parentField As Name
    
    Private parentIdField As String
    
    Private postsField As QueryResult
    
    Private profileUrlField As String
    
    Private providerField As String
    
    Private realNameField As String
    
    Private sourceAppField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private topicTypeField As String
    
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' With IsNullable set there are three output cases. If AreWeFollowingSpecified is False, the
    ''' element is omitted whatever the value. If it is True and the value is True or False, that
    ''' value is written. If it is True and the value is Nothing, an empty AreWeFollowing element
    ''' marked xsi:nil=true is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AreWeFollowing() As System.Nullable(Of Boolean)
        Get
            Return Me.areWeFollowingField
        End Get
        Set
            Me.areWeFollowingField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML. XmlSerializer still finds it by name, the property
    ''' name plus Specified, to decide whether AreWeFollowing is written, and sets it to True on
    ''' read when the element is present. The AreWeFollowing setter does not touch it, so assigning
    ''' a value alone sends nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AreWeFollowingSpecified() As Boolean
        Get
            Return Me.areWeFollowingFieldSpecified
        End Get
        Set
            Me.areWeFollowingFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Strings have no Specified flag. Nothing is written as a nil AuthorLabels element rather than
    ''' left out, while an empty string becomes an empty element without the nil marker.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AuthorLabels() As String
        Get
            Return Me.authorLabelsField
        End Get
        Set
            Me.authorLabelsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The nested User is written with its own set members as child elements of CreatedBy.
    ''' Assigning Nothing yields a nil CreatedBy element, as for strings.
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
    
    ''' <summary>
    ''' Nullable Date members are written in xs:dateTime form. The Kind of the assigned Date decides
    ''' whether a Z or an offset suffix is appended, so set Kind deliberately before sending.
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
    ''' This flag must be True alongside CreatedDate for the date to be sent. After deserialization
    ''' it is True exactly when a CreatedDate element was present, including a nil one.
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
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalId() As String
        Get
            Return Me.externalIdField
        End Get
        Set
            Me.externalIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalPictureURL() As String
        Get
            Return Me.externalPictureURLField
        End Get
        Set
            Me.externalPictureURLField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Histories() As QueryResult
        Get
            Return Me.historiesField
        End Get
        Set
            Me.historiesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Worked case: setting InfluencerScore = 7 while InfluencerScoreSpecified stays False sends no
    ''' InfluencerScore element at all. Only after InfluencerScoreSpecified = True is 7 written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InfluencerScore() As System.Nullable(Of Integer)
        Get
            Return Me.influencerScoreField
        End Get
        Set
            Me.influencerScoreField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property InfluencerScoreSpecified() As Boolean
        Get
            Return Me.influencerScoreFieldSpecified
        End Get
        Set
            Me.influencerScoreFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsBlacklisted follows the same nullable-plus-flag rule. A value of False is only sent when
    ''' IsBlacklistedSpecified is True, so False and "not sent" are distinct on the wire.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsBlacklisted() As System.Nullable(Of Boolean)
        Get
            Return Me.isBlacklistedField
        End Get
        Set
            Me.isBlacklistedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsBlacklistedSpecified() As Boolean
        Get
            Return Me.isBlacklistedFieldSpecified
        End Get
        Set
            Me.isBlacklistedFieldSpecified = value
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
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDefaultSpecified() As Boolean
        Get
            Return Me.isDefaultFieldSpecified
        End Get
        Set
            Me.isDefaultFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' After a read, IsDeleted.HasValue being False means the element was either absent or nil.
    ''' Check IsDeletedSpecified to tell these apart before treating the record as not deleted.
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
    Public Property IsFollowingUs() As System.Nullable(Of Boolean)
        Get
            Return Me.isFollowingUsField
        End Get
        Set
            Me.isFollowingUsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsFollowingUsSpecified() As Boolean
        Get
            Return Me.isFollowingUsFieldSpecified
        End Get
        Set
            Me.isFollowingUsFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsVerified() As System.Nullable(Of Boolean)
        Get
            Return Me.isVerifiedField
        End Get
        Set
            Me.isVerifiedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsVerifiedSpecified() As Boolean
        Get
            Return Me.isVerifiedFieldSpecified
        End Get
        Set
            Me.isVerifiedFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The setter checks nothing, so NaN or infinity is stored as given. XmlConvert writes these as
    ''' NaN or INF when KloutSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Klout() As System.Nullable(Of Double)
        Get
            Return Me.kloutField
        End Get
        Set
            Me.kloutField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property KloutSpecified() As Boolean
        Get
            Return Me.kloutFieldSpecified
        End Get
        Set
            Me.kloutFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' LastModifiedBy is the User object and LastModifiedById the string key. Like CreatedBy and
    ''' CreatedById, the pair is not synchronised by this class.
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
    ''' Each of the three date properties that follow, LastModifiedDate, LastReferencedDate and
    ''' LastViewedDate, has its own flag. Setting one flag sends only that date.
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
    Public Property MediaType() As String
        Get
            Return Me.mediaTypeField
        End Get
        Set
            Me.mediaTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This Name property is a String. It is unrelated to the Name type that Parent is declared
    ''' with.
    ''' </summary>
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
    ''' A nested Name object is written as child elements of Parent. Nothing becomes a nil Parent
    ''' element, not an omitted one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Name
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
    ''' Posts is read and written as a single QueryResult element named Posts. Its contents are
    ''' whatever that type carries.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Posts() As QueryResult
        Get
            Return Me.postsField
        End Get
        Set
            Me.postsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProfileUrl() As String
        Get
            Return Me.profileUrlField
        End Get
        Set
            Me.profileUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Provider() As String
        Get
            Return Me.providerField
        End Get
        Set
            Me.providerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RealName() As String
        Get
            Return Me.realNameField
        End Get
        Set
            Me.realNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SourceApp() As String
        Get
            Return Me.sourceAppField
        End Get
        Set
            Me.sourceAppField = value
        End Set
    End Property
    
    ''' <summary>
    ''' SystemModstamp behaves like the other dates. Without SystemModstampSpecified = True the
    ''' value stays local and is never serialized.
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
    Public Property TopicType() As String
        Get
            Return Me.topicTypeField
        End Get
        Set
            Me.topicTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The property shares its name with its type, UserRecordAccess. The element is named
    ''' UserRecordAccess and holds the nested object, or nil when Nothing.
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
''' History entry for a social post. Field is a string, OldValue and NewValue hold untyped values,
''' and SocialPost with SocialPostId link back to the post. Unlike SocialPersona, CreatedBy here is
''' typed as Name, not User.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SocialPostHistory
    Inherits sObject
    
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private fieldField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Object-typed fields accept any value. When writing, XmlSerializer records the runtime type
    ''' in an xsi:type attribute; when reading, it maps known schema types such as xs:string or
    ''' xs:dateTime back to CLR types.
    ''' </summary>
    Private newValueField As Object
    
    Private oldValueField As Object
    
    Private socialPostField As SocialPost
    
    Private socialPostIdField As String
    
    ''' <summary>
    ''' Only CreatedDate and IsDeleted are value types in this class, so they are the only members
    ''' with Specified flags. Every other member is sent as nil when Nothing.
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
    ''' Callers must test the runtime type of NewValue before casting it. A value whose type
    ''' XmlSerializer was not told about fails when the object is serialized, not when it is
    ''' assigned here.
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
    ''' OldValue follows the same rules as NewValue. The two are stored independently, so either can
    ''' be Nothing while the other holds a value.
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
    ''' Assigning a SocialPost serializes that whole nested post, with all of its set members,
    ''' inside this element. SocialPostId is not derived from it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SocialPost() As SocialPost
        Get
            Return Me.socialPostField
        End Get
        Set
            Me.socialPostField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SocialPostId() As String
        Get
            Return Me.socialPostIdField
        End Get
        Set
            Me.socialPostIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Feed item attached to a social post. It carries body text, CommentCount and LikeCount counters
''' with Specified flags, and five QueryResult members for attachments, comments, likes, signals and
''' tracked changes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SocialPostFeed
    Inherits sObject
    
    Private bodyField As String
    
    ''' <summary>
    ''' CommentCount and LikeCount are plain stored integers. Nothing here recomputes them from
    ''' FeedComments or FeedLikes, so the counters and those results can disagree.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)
    
    Private commentCountFieldSpecified As Boolean
    
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Five QueryResult fields follow. Each is Nothing unless it was assigned or read from an
    ''' element of the same name.
    ''' </summary>
    Private feedAttachmentsField As QueryResult
    
    Private feedCommentsField As QueryResult
    
    Private feedLikesField As QueryResult
    
    Private feedSignalsField As QueryResult
    
    Private feedTrackedChangesField As QueryResult
    
    ''' <summary>
    ''' InsertedBy and CreatedBy are both typed as Name, each with its own string Id. The four
    ''' members are set and sent independently.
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
    ''' Parent is typed as SocialPost here, whereas SocialPersona.Parent is typed as Name.
    ''' </summary>
    Private parentField As SocialPost
    
    Private parentIdField As String
    
    Private relatedRecordIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private titleField As String
    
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
    ''' Example: reading a response that contains a CommentCount of 3 yields CommentCount = 3 and
    ''' CommentCountSpecified = True. A response without that element leaves Nothing and False.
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
    ''' To send a comment count, set both CommentCount and this flag. To leave the element out while
    ''' keeping a local value, set only CommentCount.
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
    ''' FeedAttachments and the other feed QueryResults are carried as received or assigned, and the
    ''' class never fills or pages them itself.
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
    ''' IsRichText is stored independently of Body. The class never inspects Body to set or check
    ''' this flag.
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
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRichTextSpecified() As Boolean
        Get
            Return Me.isRichTextFieldSpecified
        End Get
        Set
            Me.isRichTextFieldSpecified = value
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
    ''' LikeCount needs LikeCountSpecified = True to be sent. A count of 0 is a real value and is
    ''' written only when the flag is set.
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
    ''' LinkUrl, NetworkScope and the other strings are stored unvalidated. Any text, including an
    ''' empty string, is written as given.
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
    ''' Assigning Parent does not change ParentId. A request that relies on the key must set
    ''' ParentId explicitly.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As SocialPost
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
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set
            Me.relatedRecordIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The last value-typed member of this class. Like the others, it is omitted from output unless
    ''' its flag is True.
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
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Type, Title and Visibility are free-form strings. No set of allowed values is enforced in
    ''' this class.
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
''' History entry for a social persona, shaped like SocialPostHistory. It holds a string Field,
''' untyped OldValue and NewValue, and a link back through SocialPersona and SocialPersonaId.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SocialPersonaHistory
    Inherits sObject
    
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private fieldField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Object-typed, so the element carries its type in xsi:type. A value read back may arrive as a
    ''' CLR primitive or another object, depending on that attribute.
    ''' </summary>
    Private newValueField As Object
    
    Private oldValueField As Object
    
    Private socialPersonaField As SocialPersona
    
    Private socialPersonaIdField As String
    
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
    ''' On read, IsDeletedSpecified True with IsDeleted Nothing means a nil element arrived. Both
    ''' False and Nothing mean the element was absent.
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
    
    ''' <summary>
    ''' NewValue and OldValue are sent as nil elements when Nothing, since reference-typed members
    ''' have no Specified flag to omit them.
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
    ''' Assigning a SocialPersona nests the whole persona, with all of its set members and flagged
    ''' values, inside this element. SocialPersonaId stays whatever was last assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SocialPersona() As SocialPersona
        Get
            Return Me.socialPersonaField
        End Get
        Set
            Me.socialPersonaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SocialPersonaId() As String
        Get
            Return Me.socialPersonaIdField
        End Get
        Set
            Me.socialPersonaIdField = value
        End Set
    End Property
End Class

''' <summary>
''' History entry for a site, with the same Field, OldValue and NewValue layout as the other history
''' classes, linked through Site and SiteId.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SiteHistory
    Inherits sObject
    
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private fieldField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private newValueField As Object
    
    Private oldValueField As Object
    
    ''' <summary>
    ''' Site is a nested record object. SiteId holds only the string key, and the class never
    ''' derives one from the other.
    ''' </summary>
    Private siteField As Site
    
    Private siteIdField As String
    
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
    
    ''' <summary>
    ''' CreatedDate needs CreatedDateSpecified = True to be written, as in the other history
    ''' classes.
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
    ''' The runtime type of NewValue decides the xsi:type written. For example, a String writes
    ''' xs:string and a Date writes xs:dateTime.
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
    ''' Site is both the property name and its type. The element is named Site and holds the nested
    ''' object, or nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Site() As Site
        Get
            Return Me.siteField
        End Get
        Set
            Me.siteField = value
        End Set
    End Property
    
    ''' <summary>
    ''' SiteId is written as a nil element when Nothing and as an empty element when it is an empty
    ''' string. The two are sent differently.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SiteId() As String
        Get
            Return Me.siteIdField
        End Get
        Set
            Me.siteIdField = value
        End Set
    End Property
End Class

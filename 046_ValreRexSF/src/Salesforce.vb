' Maps records in the sobject enterprise SOAP namespace onto six classes derived from sObject,
' which XmlSerializer reads and writes. Each public property only reads or writes one private
' field. Deserializing fills the fields through the setters, and serializing reads them back
' through the getters. Classes link through Parent properties (UserCustomBadgeLocalization to
' UserCustomBadge, UserAppMenuCustomizationShare to UserAppMenuCustomization) and through User,
' Name, QueryResult and UserRecordAccess for related records. Each Nullable value member is paired
' with a Boolean Specified flag that decides whether its element is written. Option Strict Off
' permits implicit narrowing conversions and late binding here.
Option Strict Off
Option Explicit On


'''<remarks/>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class UserFeed
    Inherits sObject

    ''' <summary>
    ''' UserFeed stores one record's values with no validation or cross-checking. ParentId and
    ''' Parent, CreatedById and CreatedBy, and InsertedById and InsertedBy live in separate fields,
    ''' so setting one of a pair never updates the other, and the two can disagree when the object
    ''' is written.
    ''' </summary>
    Private bodyField As String

    ''' <summary>
    ''' Nullable so that a missing or nil CommentCount element reads back as Nothing rather than 0.
    ''' Whether the element is written at all depends on commentCountFieldSpecified, not on whether
    ''' this holds Nothing.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)

    ''' <summary>
    ''' XmlSerializer reads this through CommentCountSpecified by naming convention. False omits the
    ''' CommentCount element on output, and reading XML that contains the element sets it to True.
    ''' For example, CommentCount = 3 with the flag False writes nothing, and with it True writes 3.
    ''' </summary>
    Private commentCountFieldSpecified As Boolean

    ''' <summary>
    ''' Typed Name, whereas CreatedBy in UserCustomBadgeLocalization, UserCustomBadge and
    ''' UserAppMenuCustomization is typed User, so code that handles creators across these classes
    ''' cannot treat them as one type.
    ''' </summary>
    Private createdByField As Name

    ''' <summary>
    ''' Kept apart from createdByField. Because its property carries IsNullable:=True, Nothing is
    ''' written as an empty element marked xsi:nil rather than being left out.
    ''' </summary>
    Private createdByIdField As String

    ''' <summary>
    ''' Nullable(Of Date) because the element may be absent or nil. A value is written only when
    ''' createdDateFieldSpecified is True, so setting a date alone is not enough to send it.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' This and the four QueryResult fields after it each hold one nested result, which the
    ''' serializer writes as a child element inside the feed element. They have no Specified flag,
    ''' so Nothing is written as a nil element rather than omitted.
    ''' </summary>
    Private feedAttachmentsField As QueryResult

    Private feedCommentsField As QueryResult

    Private feedLikesField As QueryResult

    Private feedSignalsField As QueryResult

    Private feedTrackedChangesField As QueryResult

    ''' <summary>
    ''' InsertedBy and CreatedBy are both Name values but are stored independently. Nothing here
    ''' copies one into the other or checks that they match their Id fields.
    ''' </summary>
    Private insertedByField As Name

    Private insertedByIdField As String

    ''' <summary>
    ''' Nullable Boolean, so Nothing, True and False are three distinct states. The flag below
    ''' decides whether any of them reaches the output.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Stored beside bodyField, but this class never consults it when Body is set or read. Any
    ''' meaning it has for the body text is left to callers.
    ''' </summary>
    Private isRichTextField As System.Nullable(Of Boolean)

    Private isRichTextFieldSpecified As Boolean

    ''' <summary>
    ''' Independent of systemModstampField. Neither date is updated when the other is set, and each
    ''' has its own Specified flag.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Example: LikeCount = Nothing with LikeCountSpecified True writes an element marked xsi:nil.
    ''' With the flag False, no LikeCount element is written, whatever the value.
    ''' </summary>
    Private likeCountField As System.Nullable(Of Integer)

    Private likeCountFieldSpecified As Boolean

    ''' <summary>
    ''' String members such as this have no Specified partner, so the serializer always emits their
    ''' element: the text when set, or a nil-marked element when Nothing.
    ''' </summary>
    Private linkUrlField As String

    Private networkScopeField As String

    ''' <summary>
    ''' Typed User here, while the Parent fields of the other classes use UserCustomBadge, Name or
    ''' UserAppMenuCustomization. Assigning a User nests its whole element tree inside this record
    ''' on output.
    ''' </summary>
    Private parentField As User

    Private parentIdField As String

    Private relatedRecordIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private titleField As String

    ''' <summary>
    ''' Backs the property declared as [Type]. The brackets are needed because Type is a Visual
    ''' Basic keyword, and the XML element is still named Type because the attribute supplies no
    ''' other element name.
    ''' </summary>
    Private typeField As String

    Private visibilityField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Body() As String
        Get
            ' Returns the stored reference unchanged, with no trimming or default, so a Body
            ' element that was absent in the input reads back as Nothing.
            Return Me.bodyField
        End Get
        Set(ByVal value As String)
            Me.bodyField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CommentCount() As System.Nullable(Of Integer)
        Get
            ' Callers must test HasValue or compare with Nothing first, because reading .Value
            ' when the element was absent or nil throws InvalidOperationException.
            Return Me.commentCountField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.commentCountField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CommentCountSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML itself. XmlSerializer still finds it by the
            ' name CommentCount plus Specified, so renaming either property breaks the pairing.
            Return Me.commentCountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            ' Must be set to True alongside CommentCount when building a request, or the count is
            ' dropped from the output without any error.
            Me.commentCountFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As Name)
            Me.createdByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            ' When CreatedDateSpecified is True, the value is written as an xs:dateTime string.
            ' Otherwise no element appears, even if this holds a date.
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedAttachments() As QueryResult
        Get
            ' Holds a single QueryResult rather than a list. Assigning a new one replaces the
            ' previous nested result entirely.
            Return Me.feedAttachmentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedAttachmentsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedComments() As QueryResult
        Get
            Return Me.feedCommentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedCommentsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedLikes() As QueryResult
        Get
            Return Me.feedLikesField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedLikesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedSignals() As QueryResult
        Get
            Return Me.feedSignalsField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedSignalsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedTrackedChanges() As QueryResult
        Get
            Return Me.feedTrackedChangesField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedTrackedChangesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property InsertedBy() As Name
        Get
            Return Me.insertedByField
        End Get
        Set(ByVal value As Name)
            Me.insertedByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property InsertedById() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set(ByVal value As String)
            Me.insertedByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            ' Returns Nothing when the element was absent or nil, which differs from False, so a
            ' plain If on this value needs the Nothing case handled first.
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsRichText() As System.Nullable(Of Boolean)
        Get
            Return Me.isRichTextField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isRichTextField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsRichTextSpecified() As Boolean
        Get
            Return Me.isRichTextFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isRichTextFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LikeCount() As System.Nullable(Of Integer)
        Get
            ' The setter accepts any Int32, including negatives and zero, because nothing here
            ' validates counts before they are stored or written.
            Return Me.likeCountField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.likeCountField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LikeCountSpecified() As Boolean
        Get
            Return Me.likeCountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.likeCountFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LinkUrl() As String
        Get
            Return Me.linkUrlField
        End Get
        Set(ByVal value As String)
            Me.linkUrlField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property NetworkScope() As String
        Get
            Return Me.networkScopeField
        End Get
        Set(ByVal value As String)
            Me.networkScopeField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Parent() As User
        Get
            ' Returns the nested User only when the input carried one. ParentId may still hold an
            ' Id while this is Nothing.
            Return Me.parentField
        End Get
        Set(ByVal value As User)
            Me.parentField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set(ByVal value As String)
            ' Setting the Id leaves Parent untouched. Update or clear Parent as well if the two
            ' are expected to match on output.
            Me.parentIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set(ByVal value As String)
            Me.relatedRecordIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            ' Written only when SystemModstampSpecified is True. Deserialization sets both this
            ' value and that flag when the element is present.
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set(ByVal value As String)
            Me.titleField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property [Type]() As String
        Get
            ' Member access such as feed.Type needs no brackets. Only the declaration requires
            ' them, because Type is a reserved word there.
            Return Me.typeField
        End Get
        Set(ByVal value As String)
            Me.typeField = value
        End Set
    End Property

    '''<remarks/>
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

'''<remarks/>
<System.SerializableAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class UserCustomBadgeLocalization
    Inherits sObject

    ''' <summary>
    ''' UserCustomBadgeLocalization pairs a Language with a Value and ties them to a badge through
    ''' ParentId and a Parent typed UserCustomBadge. Like the other classes here, it stores every
    ''' value as given.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    ''' <summary>
    ''' Paired with the flag below. A date here is written only when that flag is True.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' A plain String. Nothing here checks it against any list of languages, so any text is written
    ''' unchanged.
    ''' </summary>
    Private languageField As String

    ''' <summary>
    ''' LastModifiedBy and CreatedBy are both typed User and kept apart. Setting one never affects
    ''' the other or the matching Id field.
    ''' </summary>
    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private namespacePrefixField As String

    ''' <summary>
    ''' Typed UserCustomBadge, the class declared next. Assigning one nests that badge's full
    ''' element tree inside this record, so the object graph must not loop back on itself, because
    ''' XmlSerializer throws on circular references.
    ''' </summary>
    Private parentField As UserCustomBadge

    Private parentIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' Holds the text that the Value property exposes. With IsNullable:=True, Nothing is written as
    ''' a nil element rather than omitted.
    ''' </summary>
    Private valueField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            ' Returns Nothing when no CreatedDate element was read. CreatedDateSpecified tells
            ' whether the element was present.
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set(ByVal value As String)
            Me.languageField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set(ByVal value As String)
            Me.namespacePrefixField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Parent() As UserCustomBadge
        Get
            ' May be Nothing while ParentId holds an Id, for example when the input sent only the
            ' Id and no nested badge.
            Return Me.parentField
        End Get
        Set(ByVal value As UserCustomBadge)
            Me.parentField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set(ByVal value As String)
            ' Changing ParentId does not change Parent, so both must be set if they are meant to
            ' agree.
            Me.parentIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set(ByVal value As String)
            ' Inside this setter, the name value means the setter's parameter, not the Value
            ' property, so the incoming text is what gets stored in valueField.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class UserCustomBadge
    Inherits sObject

    ''' <summary>
    ''' UserCustomBadge carries a badge type, custom text, audit fields and a Localization
    ''' QueryResult. Its own Parent is typed Name, unlike UserCustomBadgeLocalization, whose Parent
    ''' is this class.
    ''' </summary>
    Private badgeTypeField As String

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private customTextField As String

    ''' <summary>
    ''' Same three-state Nullable pattern as the other IsDeleted fields. isDeletedFieldSpecified
    ''' decides whether it is written.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' The only QueryResult member in this class. It has no Specified flag, so Nothing is written
    ''' as a nil element.
    ''' </summary>
    Private localizationField As QueryResult

    ''' <summary>
    ''' Typed Name, so a badge refers to its parent through a different type than the one
    ''' UserCustomBadgeLocalization uses to refer to a badge.
    ''' </summary>
    Private parentField As Name

    Private parentIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property BadgeType() As String
        Get
            ' Any string is accepted and returned unchanged. No set of allowed badge types is
            ' enforced here.
            Return Me.badgeTypeField
        End Get
        Set(ByVal value As String)
            Me.badgeTypeField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            ' Reports whether CreatedDate will be written. It is not derived from CreatedDate
            ' having a value.
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CustomText() As String
        Get
            Return Me.customTextField
        End Get
        Set(ByVal value As String)
            Me.customTextField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Localization() As QueryResult
        Get
            ' Returns the nested result as read, or Nothing when the element was absent or nil.
            Return Me.localizationField
        End Get
        Set(ByVal value As QueryResult)
            Me.localizationField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Parent() As Name
        Get
            Return Me.parentField
        End Get
        Set(ByVal value As Name)
            Me.parentField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set(ByVal value As String)
            Me.parentIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Storing a date here does not set SystemModstampSpecified. Set that flag too, or the
            ' value is left out of the XML.
            Me.systemModstampField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class UserAppMenuItem
    Inherits sObject

    ''' <summary>
    ''' UserAppMenuItem describes one menu entry: text, several URLs, two visibility flags and two
    ''' sort orders. It has no audit dates, IsDeleted or Parent, so unlike the other classes it has
    ''' no Id and relationship pairs to keep in step.
    ''' </summary>
    Private appMenuItemIdField As String

    Private applicationIdField As String

    Private descriptionField As String

    Private iconUrlField As String

    Private infoUrlField As String

    ''' <summary>
    ''' One of four Nullable members in this class. Each relies on its own Specified flag, so each
    ''' flag must be set separately before sending.
    ''' </summary>
    Private isUsingAdminAuthorizationField As System.Nullable(Of Boolean)

    Private isUsingAdminAuthorizationFieldSpecified As Boolean

    Private isVisibleField As System.Nullable(Of Boolean)

    Private isVisibleFieldSpecified As Boolean

    ''' <summary>
    ''' Label, Description and Name are three separate strings. Nothing here derives one from
    ''' another.
    ''' </summary>
    Private labelField As String

    ''' <summary>
    ''' IconUrl, InfoUrl, LogoUrl, MobileStartUrl and StartUrl are kept as plain strings. Nothing
    ''' here parses them or checks them as URIs.
    ''' </summary>
    Private logoUrlField As String

    Private mobileStartUrlField As String

    Private nameField As String

    ''' <summary>
    ''' SortOrder and UserSortOrder are independent Nullable integers. This class neither derives
    ''' one from the other nor chooses which one applies.
    ''' </summary>
    Private sortOrderField As System.Nullable(Of Integer)

    Private sortOrderFieldSpecified As Boolean

    Private startUrlField As String

    Private typeField As String

    ''' <summary>
    ''' Example: SortOrder = 2 with SortOrderSpecified True and UserSortOrder = Nothing with its
    ''' flag True writes a SortOrder of 2 and a nil UserSortOrder element.
    ''' </summary>
    Private userSortOrderField As System.Nullable(Of Integer)

    Private userSortOrderFieldSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AppMenuItemId() As String
        Get
            ' Returned as stored. It is unrelated to the Id carried by the sObject base class as
            ' far as this class is concerned.
            Return Me.appMenuItemIdField
        End Get
        Set(ByVal value As String)
            Me.appMenuItemIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ApplicationId() As String
        Get
            Return Me.applicationIdField
        End Get
        Set(ByVal value As String)
            Me.applicationIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set(ByVal value As String)
            Me.descriptionField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IconUrl() As String
        Get
            Return Me.iconUrlField
        End Get
        Set(ByVal value As String)
            Me.iconUrlField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property InfoUrl() As String
        Get
            Return Me.infoUrlField
        End Get
        Set(ByVal value As String)
            Me.infoUrlField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsUsingAdminAuthorization() As System.Nullable(Of Boolean)
        Get
            ' Returns Nothing, True or False. Only a present element with content yields True or
            ' False.
            Return Me.isUsingAdminAuthorizationField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isUsingAdminAuthorizationField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsUsingAdminAuthorizationSpecified() As Boolean
        Get
            Return Me.isUsingAdminAuthorizationFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isUsingAdminAuthorizationFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsVisible() As System.Nullable(Of Boolean)
        Get
            Return Me.isVisibleField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isVisibleField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsVisibleSpecified() As Boolean
        Get
            Return Me.isVisibleFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isVisibleFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Label() As String
        Get
            Return Me.labelField
        End Get
        Set(ByVal value As String)
            Me.labelField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LogoUrl() As String
        Get
            Return Me.logoUrlField
        End Get
        Set(ByVal value As String)
            Me.logoUrlField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property MobileStartUrl() As String
        Get
            Return Me.mobileStartUrlField
        End Get
        Set(ByVal value As String)
            Me.mobileStartUrlField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Name() As String
        Get
            ' Within this class, the identifier Name refers to this String property, so the Name
            ' type used by the other classes would need qualifying with its namespace here.
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SortOrder() As System.Nullable(Of Integer)
        Get
            ' Compare with Nothing before using this in arithmetic or sorting. Nothing compares
            ' neither lower nor higher than set values.
            Return Me.sortOrderField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.sortOrderField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SortOrderSpecified() As Boolean
        Get
            Return Me.sortOrderFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.sortOrderFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property StartUrl() As String
        Get
            Return Me.startUrlField
        End Get
        Set(ByVal value As String)
            Me.startUrlField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property [Type]() As String
        Get
            ' Same bracketed keyword form as in UserFeed, written as a Type element.
            Return Me.typeField
        End Get
        Set(ByVal value As String)
            Me.typeField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property UserSortOrder() As System.Nullable(Of Integer)
        Get
            Return Me.userSortOrderField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.userSortOrderField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property UserSortOrderSpecified() As Boolean
        Get
            Return Me.userSortOrderFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            ' Clearing this flag drops UserSortOrder from output even when a value is stored.
            Me.userSortOrderFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class UserAppMenuCustomizationShare
    Inherits sObject

    ''' <summary>
    ''' UserAppMenuCustomizationShare links a UserAppMenuCustomization, through ParentId and Parent,
    ''' to a user or group through UserOrGroupId and UserOrGroup. It has no created or
    ''' SystemModstamp fields, only last-modified ones.
    ''' </summary>
    Private accessLevelField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Typed User and stored apart from lastModifiedByIdField. Neither is updated from the other.
    ''' </summary>
    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Typed UserAppMenuCustomization, the class declared next. That class holds no reference back
    ''' to its shares, so this link runs one way only.
    ''' </summary>
    Private parentField As UserAppMenuCustomization

    Private parentIdField As String

    ''' <summary>
    ''' Plain text with no validation. Any string set here is written unchanged.
    ''' </summary>
    Private rowCauseField As String

    ''' <summary>
    ''' Typed Name, so the user-or-group reference uses the same type as CreatedBy in UserFeed.
    ''' </summary>
    Private userOrGroupField As Name

    Private userOrGroupIdField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AccessLevel() As String
        Get
            ' Returns whatever text was read or set. No set of access levels is checked here.
            Return Me.accessLevelField
        End Get
        Set(ByVal value As String)
            Me.accessLevelField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Parent() As UserAppMenuCustomization
        Get
            ' Nothing unless the input nested a full customization record, even when ParentId is
            ' set.
            Return Me.parentField
        End Get
        Set(ByVal value As UserAppMenuCustomization)
            Me.parentField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set(ByVal value As String)
            ' Changing ParentId does not change Parent. Keep both consistent before serializing.
            Me.parentIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set(ByVal value As String)
            Me.rowCauseField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property UserOrGroup() As Name
        Get
            ' Returned as read. UserOrGroupId may be set while this is Nothing.
            Return Me.userOrGroupField
        End Get
        Set(ByVal value As Name)
            Me.userOrGroupField = value
        End Set
    End Property

    '''<remarks/>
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

'''<remarks/>
<System.SerializableAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class UserAppMenuCustomization
    Inherits sObject

    ''' <summary>
    ''' UserAppMenuCustomization stores an application, an owner, a sort order, audit fields and a
    ''' UserRecordAccess value. UserAppMenuCustomizationShare refers to it through its Parent
    ''' property.
    ''' </summary>
    Private applicationField As Name

    ''' <summary>
    ''' Stored apart from applicationField, which is typed Name. Setting one leaves the other as it
    ''' was.
    ''' </summary>
    Private applicationIdField As String

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Kept as text without checking against any currency list.
    ''' </summary>
    Private currencyIsoCodeField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Typed Name, like applicationField. ownerIdField holds the matching Id separately.
    ''' </summary>
    Private ownerField As Name

    Private ownerIdField As String

    ''' <summary>
    ''' Same Nullable and flag pairing as SortOrder in UserAppMenuItem. The two classes' sort values
    ''' are not connected by any code here.
    ''' </summary>
    Private sortOrderField As System.Nullable(Of Integer)

    Private sortOrderFieldSpecified As Boolean

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' The property exposing this field shares its name with its type, UserRecordAccess. Inside
    ''' this class, a bare UserRecordAccess in an expression binds to the property.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Application() As Name
        Get
            ' Returns the nested Name value, or Nothing when the input had none.
            Return Me.applicationField
        End Get
        Set(ByVal value As Name)
            Me.applicationField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ApplicationId() As String
        Get
            Return Me.applicationIdField
        End Get
        Set(ByVal value As String)
            Me.applicationIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set(ByVal value As String)
            Me.currencyIsoCodeField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Owner() As Name
        Get
            ' May be Nothing while OwnerId is set, when the input carried only the Id.
            Return Me.ownerField
        End Get
        Set(ByVal value As Name)
            Me.ownerField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set(ByVal value As String)
            Me.ownerIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SortOrder() As System.Nullable(Of Integer)
        Get
            ' Returns Nothing when no SortOrder element was read. Check before using .Value.
            Return Me.sortOrderField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.sortOrderField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SortOrderSpecified() As Boolean
        Get
            Return Me.sortOrderFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.sortOrderFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            ' Returns the stored reference as is. When Nothing, it is written as a nil element,
            ' because this member has no Specified flag.
            Return Me.userRecordAccessField
        End Get
        Set(ByVal value As UserRecordAccess)
            Me.userRecordAccessField = value
        End Set
    End Property
End Class

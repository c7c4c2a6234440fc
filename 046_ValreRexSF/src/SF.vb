' Defines six record classes that XmlSerializer maps to and from XML under the
' urn:sobject.enterprise.soap.sforce.com type namespace; each derives from sObject, so an instance
' fits any variable typed as that base. In this file every class is only private backing fields
' plus public properties that read and write them with no checks, and there are no methods. A
' caller fills properties before the object is serialized, or the serializer fills them while
' reading XML. Each Date or Boolean value is Nullable and paired with an XmlIgnore'd ...Specified
' flag. The serializer reads that flag to decide whether the element is written at all, and sets
' it when it reads the element. Every element property carries IsNullable:=true, so Nothing is
' written as an explicit nil element rather than dropped.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class Note
    Inherits sObject

    ''' <summary>
    ''' Note holds one note record: title and body text, its creator, last modifier and owner, the
    ''' record it is attached to, its tags and its timestamps. bodyField backs Body and is kept
    ''' exactly as assigned, with no length or content check here.
    ''' </summary>
    Private bodyField As String

    ''' <summary>
    ''' The creating user as a nested object. It is held apart from createdByIdField, and nothing
    ''' here keeps the two in step, so setting one leaves the other unchanged and both are
    ''' serialized as they stand.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    ''' <summary>
    ''' Nullable so that "no date" can be told apart from a real date; a plain Date could not
    ''' express absence.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' XmlSerializer pairs this flag with CreatedDate by its name (member name plus Specified).
    ''' While it is False, no CreatedDate element is written whatever date is held. When the
    ''' serializer reads a CreatedDate element, it sets the flag to True.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Through IsPrivateSpecified this field gives three outputs: flag False writes nothing, flag
    ''' True with True or False writes that value, and flag True with Nothing writes a nil element.
    ''' </summary>
    Private isPrivateField As System.Nullable(Of Boolean)

    Private isPrivateFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private ownerField As User

    Private ownerIdField As String

    ''' <summary>
    ''' Typed as Name rather than a particular record class. ParentId keeps the parent's key as a
    ''' separate string that is not derived from this object.
    ''' </summary>
    Private parentField As Name

    Private parentIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' Tags come as a nested QueryResult rather than as a list or an array; Nothing means no value
    ''' was assigned or read.
    ''' </summary>
    Private tagsField As QueryResult

    Private titleField As String

    ''' <summary>
    ''' With IsNullable:=true, a Body of Nothing is written as &lt;Body xsi:nil="true"/&gt; instead
    ''' of being left out. A reader of the XML therefore sees an explicit empty value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set(ByVal value As String)
            ' Stores the string as given; nothing is trimmed, copied or validated on the way in.
            Me.bodyField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Written only when CreatedDateSpecified is True. For example, assigning a date while leaving
    ''' the flag False produces no CreatedDate element at all, so the date is lost on the wire.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML; it acts only as a switch for the CreatedDate
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            ' Setting this to True while CreatedDate is still Nothing makes the serializer write a
            ' nil CreatedDate element, not omit it.
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' A nullable Boolean, so a read-back record can hold True, False or Nothing;
    ''' IsDeletedSpecified tells whether the element was present.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    ''' <summary>
    ''' After deserialization, False here means no IsDeleted element arrived, so IsDeleted is
    ''' Nothing only because no value was read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Example: IsPrivate = True with IsPrivateSpecified False writes nothing. Setting
    ''' IsPrivateSpecified to True then writes &lt;IsPrivate&gt;true&lt;/IsPrivate&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsPrivate() As System.Nullable(Of Boolean)
        Get
            Return Me.isPrivateField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isPrivateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPrivateSpecified() As Boolean
        Get
            Return Me.isPrivateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isPrivateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The last modifier as a nested object, separate from LastModifiedById; either one can be
    ''' Nothing while the other is filled.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same Specified rule as CreatedDate, through LastModifiedDateSpecified; changing
    ''' the date does not set the flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set to True by the caller whenever LastModifiedDate is meant to be sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The owning user as an object; OwnerId holds the key separately and is not derived from it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As User
        Get
            Return Me.ownerField
        End Get
        Set(ByVal value As User)
            Me.ownerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set(ByVal value As String)
            Me.ownerIdField = value
        End Set
    End Property

    ''' <summary>
    ''' The property keeps the type Name. The XML element is named Parent after the property, so
    ''' renaming the property changes the element name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Name
        Get
            Return Me.parentField
        End Get
        Set(ByVal value As Name)
            Me.parentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set(ByVal value As String)
            Me.parentIdField = value
        End Set
    End Property

    ''' <summary>
    ''' The fifth and last Date or Boolean member of Note with a Specified companion; the five pairs
    ''' are CreatedDate, IsDeleted, IsPrivate, LastModifiedDate and SystemModstamp.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    ''' <summary>
    ''' Once the serializer sets this while reading, it stays True, so serializing the same object
    ''' again writes SystemModstamp back unless the caller clears the flag.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' A nested result set written as one element. With IsNullable:=true, a Tags of Nothing is
    ''' written as a nil element, not an empty result.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Tags() As QueryResult
        Get
            Return Me.tagsField
        End Get
        Set(ByVal value As QueryResult)
            Me.tagsField = value
        End Set
    End Property

    ''' <summary>
    ''' Plain text with no length check here; Nothing becomes a nil Title element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set(ByVal value As String)
            Me.titleField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class NoteAndAttachment
    Inherits sObject

    ''' <summary>
    ''' NoteAndAttachment has Note's members minus Body and Tags, plus a nullable IsNote flag, which
    ''' gives it six Specified pairs. Like Note, it keeps each related user as an object and as an
    ''' id string, and the two are held independently.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Backs IsNote; it is written only while isNoteFieldSpecified is True, whatever Boolean it
    ''' holds.
    ''' </summary>
    Private isNoteField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' After reading, False here means no IsNote element was present in the XML that was read.
    ''' </summary>
    Private isNoteFieldSpecified As Boolean

    Private isPrivateField As System.Nullable(Of Boolean)

    Private isPrivateFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private ownerField As User

    Private ownerIdField As String

    ''' <summary>
    ''' Typed Name like Note's parent field, with parentIdField holding the key as a separate
    ''' string.
    ''' </summary>
    Private parentField As Name

    Private parentIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private titleField As String

    ''' <summary>
    ''' A Nothing CreatedBy is written as a nil element, so it shows up in the output even when no
    ''' user object is attached.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only together with CreatedDateSpecified = True; otherwise the element is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the XML and kept in step with CreatedDate only by callers and by the serializer
    ''' when it reads; nothing here ties the two together.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Example: with IsNote = False and IsNoteSpecified True, the output holds
    ''' &lt;IsNote&gt;false&lt;/IsNote&gt;. With the flag False, no IsNote element appears, so a
    ''' reader cannot tell False from unset.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsNote() As System.Nullable(Of Boolean)
        Get
            Return Me.isNoteField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isNoteField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set to True alongside IsNote for a value, even False, to reach the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsNoteSpecified() As Boolean
        Get
            Return Me.isNoteFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isNoteFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Same three-way output as IsNote, controlled by IsPrivateSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsPrivate() As System.Nullable(Of Boolean)
        Get
            Return Me.isPrivateField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isPrivateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPrivateSpecified() As Boolean
        Get
            Return Me.isPrivateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isPrivateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The user object and LastModifiedById are serialized as two separate elements, each taken
    ''' from its own field.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Owner and OwnerId are separate elements; setting Owner does not fill OwnerId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As User
        Get
            Return Me.ownerField
        End Get
        Set(ByVal value As User)
            Me.ownerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set(ByVal value As String)
            Me.ownerIdField = value
        End Set
    End Property

    ''' <summary>
    ''' The element name Parent comes from this property, not from its type Name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Name
        Get
            Return Me.parentField
        End Get
        Set(ByVal value As Name)
            Me.parentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set(ByVal value As String)
            Me.parentIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Governed by SystemModstampSpecified; once the serializer sets that flag on read, it stays
    ''' set for later writes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The last property of NoteAndAttachment; it has no Body, so Title is the only text carried
    ''' here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set(ByVal value As String)
            Me.titleField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class NetworkUserHistoryRecent
    Inherits sObject

    ''' <summary>
    ''' NetworkUserHistoryRecent is the widest class here, with related objects for feed comment,
    ''' feed item, network, network user, record and record access, each beside an id or text field.
    ''' Five Date or Boolean members have Specified pairs. accessTimestampField backs
    ''' AccessTimestamp and is sent only while its flag is True.
    ''' </summary>
    Private accessTimestampField As System.Nullable(Of Date)

    ''' <summary>
    ''' Companion flag for AccessTimestamp, set by the serializer when an AccessTimestamp element is
    ''' read.
    ''' </summary>
    Private accessTimestampFieldSpecified As Boolean

    ''' <summary>
    ''' Free text; no fixed set of values is enforced here.
    ''' </summary>
    Private actionTypeField As String

    ''' <summary>
    ''' The doubled Field suffix is only the backing-field name. The XML element name comes from the
    ''' property CombinedIdField, so the property must keep that exact name while this field can be
    ''' renamed freely.
    ''' </summary>
    Private combinedIdFieldField As String

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Stored as a string, not parsed or checked as a code.
    ''' </summary>
    Private currencyIsoCodeField As String

    Private domainNameField As String

    ''' <summary>
    ''' The related feed comment as an object, independent of feedCommentIdField.
    ''' </summary>
    Private feedCommentField As FeedComment

    Private feedCommentIdField As String

    ''' <summary>
    ''' Related feed item, kept separately from feedItemIdField in the same way.
    ''' </summary>
    Private feedItemField As FeedItem

    Private feedItemIdField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' The network as an object; networkIdField holds its key as a separate string.
    ''' </summary>
    Private networkField As Network

    Private networkIdField As String

    ''' <summary>
    ''' A fourth User reference in this class besides the creator and last modifier, with
    ''' networkUserIdField as its separate key.
    ''' </summary>
    Private networkUserField As User

    Private networkUserIdField As String

    ''' <summary>
    ''' Typed Name like the parent fields in Note; recordIdField and recordKeyPrefixField are
    ''' separate strings not derived from it.
    ''' </summary>
    Private recordField As Name

    Private recordIdField As String

    ''' <summary>
    ''' Held as given; nothing here derives it from recordIdField or checks it against that id.
    ''' </summary>
    Private recordKeyPrefixField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' Kept as a plain string; it is not parsed or checked as a URI.
    ''' </summary>
    Private urlField As String

    ''' <summary>
    ''' A nested object with no id companion in this class.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess

    Private userTypeField As String

    ''' <summary>
    ''' Written only when AccessTimestampSpecified is True, in the same way as the other dates.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessTimestamp() As System.Nullable(Of Date)
        Get
            Return Me.accessTimestampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.accessTimestampField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides this switch from the XML. Forgetting to set it is the usual reason a filled
    ''' AccessTimestamp does not appear in output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AccessTimestampSpecified() As Boolean
        Get
            Return Me.accessTimestampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.accessTimestampFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActionType() As String
        Get
            Return Me.actionTypeField
        End Get
        Set(ByVal value As String)
            Me.actionTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' A string, so Nothing is written as a nil CombinedIdField element rather than omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CombinedIdField() As String
        Get
            Return Me.combinedIdFieldField
        End Get
        Set(ByVal value As String)
            Me.combinedIdFieldField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' A Nothing value becomes a nil element, so the element is present in every serialized record
    ''' of this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set(ByVal value As String)
            Me.currencyIsoCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DomainName() As String
        Get
            Return Me.domainNameField
        End Get
        Set(ByVal value As String)
            Me.domainNameField = value
        End Set
    End Property

    ''' <summary>
    ''' The property shares its name with its type FeedComment, which VB allows; the element is
    ''' named after the property.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedComment() As FeedComment
        Get
            Return Me.feedCommentField
        End Get
        Set(ByVal value As FeedComment)
            Me.feedCommentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedCommentId() As String
        Get
            Return Me.feedCommentIdField
        End Get
        Set(ByVal value As String)
            Me.feedCommentIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedItem() As FeedItem
        Get
            Return Me.feedItemField
        End Get
        Set(ByVal value As FeedItem)
            Me.feedItemField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedItemId() As String
        Get
            Return Me.feedItemIdField
        End Get
        Set(ByVal value As String)
            Me.feedItemIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Needs IsDeletedSpecified = True to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Paired with LastModifiedDateSpecified, one of the five Specified pairs in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The Network object and NetworkId are written independently, and either may be nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Network() As Network
        Get
            Return Me.networkField
        End Get
        Set(ByVal value As Network)
            Me.networkField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set(ByVal value As String)
            Me.networkIdField = value
        End Set
    End Property

    ''' <summary>
    ''' NetworkUser and NetworkUserId are filled independently; a reader should not assume that one
    ''' implies the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkUser() As User
        Get
            Return Me.networkUserField
        End Get
        Set(ByVal value As User)
            Me.networkUserField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkUserId() As String
        Get
            Return Me.networkUserIdField
        End Get
        Set(ByVal value As String)
            Me.networkUserIdField = value
        End Set
    End Property

    ''' <summary>
    ''' The Record element carries a Name object; a Nothing value writes a nil Record element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Record() As Name
        Get
            Return Me.recordField
        End Get
        Set(ByVal value As Name)
            Me.recordField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordId() As String
        Get
            Return Me.recordIdField
        End Get
        Set(ByVal value As String)
            Me.recordIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as its own element alongside RecordId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordKeyPrefix() As String
        Get
            Return Me.recordKeyPrefixField
        End Get
        Set(ByVal value As String)
            Me.recordKeyPrefixField = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only when SystemModstampSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing is written as a nil Url element; an empty string is written as an empty element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Url() As String
        Get
            Return Me.urlField
        End Get
        Set(ByVal value As String)
            Me.urlField = value
        End Set
    End Property

    ''' <summary>
    ''' The nested object, serialized as its own element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set(ByVal value As UserRecordAccess)
            Me.userRecordAccessField = value
        End Set
    End Property

    ''' <summary>
    ''' The last member of this class, a plain string with no Specified pair, because only value
    ''' types get one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserType() As String
        Get
            Return Me.userTypeField
        End Get
        Set(ByVal value As String)
            Me.userTypeField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class NetworkSelfRegistration
    Inherits sObject

    ''' <summary>
    ''' NetworkSelfRegistration ties an account to a network, holding both as objects plus id
    ''' strings. It has four Specified pairs: CreatedDate, IsDeleted, LastModifiedDate and
    ''' SystemModstamp. accountField holds the Account object, not linked to accountIdField.
    ''' </summary>
    Private accountField As Account

    Private accountIdField As String

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Plain string like the one in NetworkUserHistoryRecent; no format check here.
    ''' </summary>
    Private currencyIsoCodeField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' The network object, held independently of networkIdField.
    ''' </summary>
    Private networkField As Network

    Private networkIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' A nested object with no id partner, matching the member of the same name in
    ''' NetworkUserHistoryRecent.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess

    ''' <summary>
    ''' A Nothing Account is written as a nil element rather than omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account() As Account
        Get
            Return Me.accountField
        End Get
        Set(ByVal value As Account)
            Me.accountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountId() As String
        Get
            Return Me.accountIdField
        End Get
        Set(ByVal value As String)
            Me.accountIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Stays False on a new instance, so every new NetworkSelfRegistration omits CreatedDate until
    ''' the caller sets this.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set(ByVal value As String)
            Me.currencyIsoCodeField = value
        End Set
    End Property

    ''' <summary>
    ''' Three-way output through IsDeletedSpecified: omitted, True or False, or nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Network and NetworkId are serialized side by side as two separate elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Network() As Network
        Get
            Return Me.networkField
        End Get
        Set(ByVal value As Network)
            Me.networkField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set(ByVal value As String)
            Me.networkIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The last member here and a reference type, so it has no Specified flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set(ByVal value As UserRecordAccess)
            Me.userRecordAccessField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class NetworkPageOverride
    Inherits sObject

    ''' <summary>
    ''' NetworkPageOverride links a network to two text settings, OverrideSetting and OverrideType,
    ''' alongside the usual creator, modifier and timestamp members. Its four Specified pairs match
    ''' those in NetworkSelfRegistration.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private networkField As Network

    Private networkIdField As String

    ''' <summary>
    ''' Free text; nothing here restricts or checks its content.
    ''' </summary>
    Private overrideSettingField As String

    ''' <summary>
    ''' Also free text. The two override strings are independent, and no check here ties one to the
    ''' other.
    ''' </summary>
    Private overrideTypeField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Omitted from output unless CreatedDateSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Network() As Network
        Get
            Return Me.networkField
        End Get
        Set(ByVal value As Network)
            Me.networkField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set(ByVal value As String)
            Me.networkIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing becomes a nil OverrideSetting element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OverrideSetting() As String
        Get
            Return Me.overrideSettingField
        End Get
        Set(ByVal value As String)
            Me.overrideSettingField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as its own element; Nothing is sent as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OverrideType() As String
        Get
            Return Me.overrideTypeField
        End Get
        Set(ByVal value As String)
            Me.overrideTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer sets this flag on read, and it stays set until the caller changes it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class NetworkModeration
    Inherits sObject

    ''' <summary>
    ''' NetworkModeration records a moderation entry against a network. It has no deletion,
    ''' modification or system timestamp members, so CreatedDate is its only value-typed field and
    ''' the only one with a Specified flag.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' A bare id string with no object counterpart, unlike most ids in this file.
    ''' </summary>
    Private entityIdField As String

    ''' <summary>
    ''' Free text; no fixed set of values is enforced here.
    ''' </summary>
    Private moderationTypeField As String

    Private networkField As Network

    Private networkIdField As String

    ''' <summary>
    ''' Backs the string property Note, which has no link to the Note class defined at the top of
    ''' this file.
    ''' </summary>
    Private noteField As String

    ''' <summary>
    ''' Plain string; no allowed values are checked here.
    ''' </summary>
    Private visibilityField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' The one element in this class that can be left out entirely, through CreatedDateSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Example: set CreatedDate and leave this False, and the output has no CreatedDate element.
    ''' Set it True with CreatedDate as Nothing, and a nil element is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EntityId() As String
        Get
            Return Me.entityIdField
        End Get
        Set(ByVal value As String)
            Me.entityIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ModerationType() As String
        Get
            Return Me.moderationTypeField
        End Get
        Set(ByVal value As String)
            Me.moderationTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Network() As Network
        Get
            Return Me.networkField
        End Get
        Set(ByVal value As Network)
            Me.networkField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set(ByVal value As String)
            Me.networkIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Inside NetworkModeration an unqualified Note means this string property. The Note class must
    ''' be written with its qualified name here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Note() As String
        Get
            Return Me.noteField
        End Get
        Set(ByVal value As String)
            Me.noteField = value
        End Set
    End Property

    ''' <summary>
    ''' The last property in this file; Nothing is written as a nil Visibility element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Visibility() As String
        Get
            Return Me.visibilityField
        End Get
        Set(ByVal value As String)
            Me.visibilityField = value
        End Set
    End Property
End Class

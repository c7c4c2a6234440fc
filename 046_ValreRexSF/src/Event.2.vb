' Defines five record classes that XmlSerializer turns into and out of elements in the
' urn:sobject.enterprise.soap.sforce.com namespace, each deriving from sObject so that it can be
' passed wherever that base type is expected. Every public property wraps one private field with
' no checks, so whatever a caller or the serializer stores is returned unchanged. Each value-typed
' property is Nullable and paired with an XmlIgnore'd Specified flag. The serializer writes the
' element only when that flag is True and sets the flag when it reads the element, so a caller
' must set both the value and the flag before a value goes out. Reference-typed properties have no
' flag and are marked IsNullable, so Nothing is written as an element carrying xsi:nil. Related
' records appear as object properties beside their string id properties, and no code here keeps
' the two in step.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Holds the fields of one EventRelation record for XML exchange. XmlType sets the qualified XML
''' type name that the serializer matches. Serializable lets runtime formatters copy every private
''' field, including the Specified flags. DebuggerStepThrough makes the debugger step over these
''' one-line accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class EventRelation
    Inherits sObject
    
    ''' <summary>
    ''' Backing store for Account. Like every field in these classes, it changes only through its
    ''' property, which stores the reference as given, so the object stays shared with whoever
    ''' assigned it.
    ''' </summary>
    Private accountField As Account
    
    ''' <summary>
    ''' Account id kept as a plain string. Nothing ties it to accountField, so setting one leaves
    ''' the other as it was, and a caller can send the id, the object, both or neither.
    ''' </summary>
    Private accountIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable date paired with createdDateFieldSpecified below. The serializer checks the flag,
    ''' not HasValue, when it decides whether to write the element.
    ''' </summary>
    Private createdDateField As Nullable(Of Date)
    
    ''' <summary>
    ''' The flag starts False. For that reason a newly built EventRelation sends no CreatedDate
    ''' element even after CreatedDate is assigned, until CreatedDateSpecified is also set to True.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Event is a Visual Basic keyword, so the type name is bracketed here and in the property;
    ''' without the brackets the declaration would not compile.
    ''' </summary>
    Private eventField As [Event]
    
    Private eventIdField As String
    
    Private isDeletedField As Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isInviteeField As Nullable(Of Boolean)
    
    Private isInviteeFieldSpecified As Boolean
    
    Private isParentField As Nullable(Of Boolean)
    
    Private isParentFieldSpecified As Boolean
    
    Private isWhatField As Nullable(Of Boolean)
    
    Private isWhatFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Relation holds an object of the Name type, while CreatedBy and LastModifiedBy hold User
    ''' objects; this class reads no members of either.
    ''' </summary>
    Private relationField As Name
    
    Private relationIdField As String
    
    Private respondedDateField As Nullable(Of Date)
    
    Private respondedDateFieldSpecified As Boolean
    
    Private responseField As String
    
    Private statusField As String
    
    Private systemModstampField As Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' IsNullable means that assigning Nothing makes the serializer write an Account element marked
    ''' xsi:nil instead of leaving it out, so a receiver sees an explicit null rather than a missing
    ''' field.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account() As Account
        Get
            Return Me.accountField
        End Get
        Set
            Me.accountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountId() As String
        Get
            Return Me.accountIdField
        End Get
        Set
            Me.accountIdField = value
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
    
    ''' <summary>
    ''' Worked case: if CreatedDate holds a date but CreatedDateSpecified is False, no element is
    ''' written. If the flag is True and the value is Nothing, an element marked xsi:nil is written.
    ''' If both are set, the date is written in the serializer's date-and-time form.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer finds it only by the name
    ''' CreatedDate plus Specified, so renaming either property quietly breaks the pairing, and the
    ''' value is then always written.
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
    ''' Holds an Event object alongside the EventId string. In XML the two are separate elements, so
    ''' either can arrive without the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Event]() As [Event]
        Get
            Return Me.eventField
        End Get
        Set
            Me.eventField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EventId() As String
        Get
            Return Me.eventIdField
        End Get
        Set
            Me.eventIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsDeleted has three states: Nothing, True or False. It is sent only when IsDeletedSpecified
    ''' is True, so a False value with the flag clear looks the same in the XML as a value that was
    ''' never set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' When it reads an IsDeleted element, the serializer sets this flag to True, which lets a
    ''' caller tell an absent element from one that carried a value.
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
    ''' IsInvitee, IsParent and IsWhat below follow the same value-and-flag pattern as IsDeleted.
    ''' Each pair stands alone, so setting one flag has no effect on the other booleans.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsInvitee() As Nullable(Of Boolean)
        Get
            Return Me.isInviteeField
        End Get
        Set
            Me.isInviteeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This flag governs only IsInvitee; clearing it after a read makes a later write leave that
    ''' element out even though the value is still held.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsInviteeSpecified() As Boolean
        Get
            Return Me.isInviteeFieldSpecified
        End Get
        Set
            Me.isInviteeFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as IsInvitee; the value and its flag below must be set together for the element
    ''' to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsParent() As Nullable(Of Boolean)
        Get
            Return Me.isParentField
        End Get
        Set
            Me.isParentField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsParentSpecified() As Boolean
        Get
            Return Me.isParentFieldSpecified
        End Get
        Set
            Me.isParentFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last of the boolean pairs in this class; its flag below starts False, like every Specified
    ''' flag here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsWhat() As Nullable(Of Boolean)
        Get
            Return Me.isWhatField
        End Get
        Set
            Me.isWhatField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsWhatSpecified() As Boolean
        Get
            Return Me.isWhatFieldSpecified
        End Get
        Set
            Me.isWhatFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' LastModifiedBy and LastModifiedById mirror the CreatedBy pair. Both are ordinary read-write
    ''' properties, so nothing in this class stops a caller from filling them before sending.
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
    ''' Same date-and-flag pattern as CreatedDate; a value without its flag is kept in memory but
    ''' not written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As Nullable(Of Date)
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
    ''' Relation and RelationId are filled independently; reading XML that carries only RelationId
    ''' leaves Relation as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Relation() As Name
        Get
            Return Me.relationField
        End Get
        Set
            Me.relationField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelationId() As String
        Get
            Return Me.relationIdField
        End Get
        Set
            Me.relationIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' RespondedDate uses the value-and-flag pattern. Response and Status below are plain strings
    ''' with no flag, so for them Nothing is the only way to mean unset, and it is written as
    ''' xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RespondedDate() As Nullable(Of Date)
        Get
            Return Me.respondedDateField
        End Get
        Set
            Me.respondedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RespondedDateSpecified() As Boolean
        Get
            Return Me.respondedDateFieldSpecified
        End Get
        Set
            Me.respondedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored exactly as given; this class neither trims nor checks the text, and the serializer
    ''' escapes characters that XML reserves when it writes it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Response() As String
        Get
            Return Me.responseField
        End Get
        Set
            Me.responseField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same plain-string handling as Response; an empty string is written as an empty element,
    ''' while Nothing is written as an element marked xsi:nil.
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
    ''' Properties appear in alphabetical order. XmlSerializer emits elements in the order it
    ''' reflects the members, which in practice follows declaration order, so placing a new property
    ''' elsewhere changes the element sequence that goes out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last flag of the class; its default of False keeps SystemModstamp out of any XML this object
    ''' writes until the flag is set.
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
''' Record class for EventRecurrenceException with the same attribute set as EventRelation. It holds
''' no object reference to an event, only the EventId and RecurrenceEventId strings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class EventRecurrenceException
    Inherits sObject
    
    ''' <summary>
    ''' Neither ActivityDateOriginal nor ActivityDateTimeOriginal sets a DataType on its element, so
    ''' the serializer writes both in its full date-and-time form; the class does not derive one
    ''' value from the other.
    ''' </summary>
    Private activityDateOriginalField As Nullable(Of Date)
    
    Private activityDateOriginalFieldSpecified As Boolean
    
    Private activityDateTimeOriginalField As Nullable(Of Date)
    
    Private activityDateTimeOriginalFieldSpecified As Boolean
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private eventIdField As String
    
    Private isAllDayEventOriginalField As Nullable(Of Boolean)
    
    Private isAllDayEventOriginalFieldSpecified As Boolean
    
    Private isDeletionField As Nullable(Of Boolean)
    
    Private isDeletionFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private recurrenceEventIdField As String
    
    Private systemModstampField As Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Same date-and-flag pattern as the other classes; set ActivityDateOriginalSpecified to True
    ''' as well, or the date is not written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivityDateOriginal() As Nullable(Of Date)
        Get
            Return Me.activityDateOriginalField
        End Get
        Set
            Me.activityDateOriginalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ActivityDateOriginalSpecified() As Boolean
        Get
            Return Me.activityDateOriginalFieldSpecified
        End Get
        Set
            Me.activityDateOriginalFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Held separately from ActivityDateOriginal; setting one pair leaves the other pair as it was.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivityDateTimeOriginal() As Nullable(Of Date)
        Get
            Return Me.activityDateTimeOriginalField
        End Get
        Set
            Me.activityDateTimeOriginalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ActivityDateTimeOriginalSpecified() As Boolean
        Get
            Return Me.activityDateTimeOriginalFieldSpecified
        End Get
        Set
            Me.activityDateTimeOriginalFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' CreatedBy and CreatedById are independent, as in EventRelation; assigning a User object does
    ''' not fill in the id string.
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
    Public Property CreatedDate() As Nullable(Of Date)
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
    ''' EventId and RecurrenceEventId are separate strings, and no link between them is enforced
    ''' here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EventId() As String
        Get
            Return Me.eventIdField
        End Get
        Set
            Me.eventIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable boolean with a Specified partner; False with its flag set goes out as an explicit
    ''' false, while a cleared flag leaves the element out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsAllDayEventOriginal() As Nullable(Of Boolean)
        Get
            Return Me.isAllDayEventOriginalField
        End Get
        Set
            Me.isAllDayEventOriginalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsAllDayEventOriginalSpecified() As Boolean
        Get
            Return Me.isAllDayEventOriginalFieldSpecified
        End Get
        Set
            Me.isAllDayEventOriginalFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This class exposes IsDeletion and has no IsDeleted property, so code that handles several
    ''' record classes by property name must treat it separately.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeletion() As Nullable(Of Boolean)
        Get
            Return Me.isDeletionField
        End Get
        Set
            Me.isDeletionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletionSpecified() As Boolean
        Get
            Return Me.isDeletionFieldSpecified
        End Get
        Set
            Me.isDeletionFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The LastModified properties below match the other classes' shape, but each class keeps its
    ''' own copy of these fields.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As Nullable(Of Date)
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
    ''' Plain string with no Specified flag; when it is Nothing it is still written, as an element
    ''' marked xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecurrenceEventId() As String
        Get
            Return Me.recurrenceEventIdField
        End Get
        Set
            Me.recurrenceEventIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' SystemModstamp and its flag below end this class; as with every flag here, a deserialized
    ''' object carries the flag as True only if the element was present.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As Nullable(Of Date)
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
''' Record class whose content is held as a byte array, with descriptive metadata stored in fields
''' beside it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class EventLogFile
    Inherits sObject
    
    ''' <summary>
    ''' ApiVersion is a Nullable Double, so the serializer writes and reads it as a floating-point
    ''' number; a value that does not parse as a double makes deserialization throw.
    ''' </summary>
    Private apiVersionField As Nullable(Of Double)
    
    Private apiVersionFieldSpecified As Boolean
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private eventTypeField As String
    
    Private isDeletedField As Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' LogDate follows the date-and-flag pattern, and it is independent of CreatedDate and
    ''' SystemModstamp.
    ''' </summary>
    Private logDateField As Nullable(Of Date)
    
    Private logDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' The getter returns this array reference as it is, so a caller that changes the bytes it got
    ''' back changes this object's content as well.
    ''' </summary>
    Private logFileField() As Byte
    
    Private logFileContentTypeField As String
    
    Private logFileFieldNamesField As String
    
    Private logFileFieldTypesField As String
    
    Private logFileLengthField As Nullable(Of Double)
    
    Private logFileLengthFieldSpecified As Boolean
    
    Private systemModstampField As Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApiVersion() As Nullable(Of Double)
        Get
            Return Me.apiVersionField
        End Get
        Set
            Me.apiVersionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ApiVersionSpecified() As Boolean
        Get
            Return Me.apiVersionFieldSpecified
        End Get
        Set
            Me.apiVersionFieldSpecified = value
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
    Public Property CreatedDate() As Nullable(Of Date)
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
    Public Property EventType() As String
        Get
            Return Me.eventTypeField
        End Get
        Set
            Me.eventTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As Nullable(Of Boolean)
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
    Public Property LastModifiedDate() As Nullable(Of Date)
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
    Public Property LogDate() As Nullable(Of Date)
        Get
            Return Me.logDateField
        End Get
        Set
            Me.logDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LogDateSpecified() As Boolean
        Get
            Return Me.logDateFieldSpecified
        End Get
        Set
            Me.logDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType base64Binary makes the serializer write the bytes as base64 text and decode them on
    ''' read. Every three bytes become four characters, so a 3000-byte log goes out as 4000
    ''' characters of text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", IsNullable:=true)>  _
    Public Property LogFile() As Byte()
        Get
            Return Me.logFileField
        End Get
        Set
            Me.logFileField = value
        End Set
    End Property
    
    ''' <summary>
    ''' LogFileContentType, LogFileFieldNames and LogFileFieldTypes are kept as plain strings; this
    ''' class does not parse them or check them against the bytes in LogFile.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LogFileContentType() As String
        Get
            Return Me.logFileContentTypeField
        End Get
        Set
            Me.logFileContentTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LogFileFieldNames() As String
        Get
            Return Me.logFileFieldNamesField
        End Get
        Set
            Me.logFileFieldNamesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LogFileFieldTypes() As String
        Get
            Return Me.logFileFieldTypesField
        End Get
        Set
            Me.logFileFieldTypesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' LogFileLength is stored as a Nullable Double and is never compared with LogFile.Length, so
    ''' the two can disagree if they are set separately.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LogFileLength() As Nullable(Of Double)
        Get
            Return Me.logFileLengthField
        End Get
        Set
            Me.logFileLengthField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LogFileLengthSpecified() As Boolean
        Get
            Return Me.logFileLengthFieldSpecified
        End Get
        Set
            Me.logFileLengthFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Without this flag set, SystemModstamp stays out of the XML even when it holds a value.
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
''' Record class holding counts, text and five QueryResult properties that carry nested result sets.
''' Here CreatedBy and InsertedBy are of the Name type rather than User.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class EventFeed
    Inherits sObject
    
    Private bodyField As String
    
    ''' <summary>
    ''' Counts are Nullable Integer, so zero is a real value distinct from Nothing. With
    ''' CommentCountSpecified False, even a count of zero is not written.
    ''' </summary>
    Private commentCountField As Nullable(Of Integer)
    
    Private commentCountFieldSpecified As Boolean
    
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Each QueryResult field is a separate reference. Nothing is written as an element marked
    ''' xsi:nil, which differs from an empty result object that still produces its own element.
    ''' </summary>
    Private feedAttachmentsField As QueryResult
    
    Private feedCommentsField As QueryResult
    
    Private feedLikesField As QueryResult
    
    Private feedSignalsField As QueryResult
    
    Private feedTrackedChangesField As QueryResult
    
    Private insertedByField As Name
    
    Private insertedByIdField As String
    
    Private isDeletedField As Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isRichTextField As Nullable(Of Boolean)
    
    Private isRichTextFieldSpecified As Boolean
    
    Private lastModifiedDateField As Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private likeCountField As Nullable(Of Integer)
    
    Private likeCountFieldSpecified As Boolean
    
    Private linkUrlField As String
    
    Private networkScopeField As String
    
    ''' <summary>
    ''' Parent reuses the bracketed Event type, while ParentId is kept as a separate string.
    ''' </summary>
    Private parentField As [Event]
    
    Private parentIdField As String
    
    Private relatedRecordIdField As String
    
    Private systemModstampField As Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private titleField As String
    
    Private typeField As String
    
    Private visibilityField As String
    
    ''' <summary>
    ''' Body stays a raw string. This class neither escapes nor inspects it; the serializer handles
    ''' XML escaping of characters such as less-than signs when it writes.
    ''' </summary>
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
    ''' CommentCount and LikeCount each need their own Specified flag set before the count is
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommentCount() As Nullable(Of Integer)
        Get
            Return Me.commentCountField
        End Get
        Set
            Me.commentCountField = value
        End Set
    End Property
    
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
    ''' Typed Name, unlike the User-typed CreatedBy of the classes above, so code copying creator
    ''' objects between these classes cannot assign one to the other directly.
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
    Public Property CreatedDate() As Nullable(Of Date)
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
    ''' FeedAttachments, FeedComments, FeedLikes, FeedSignals and FeedTrackedChanges are filled only
    ''' by whatever deserializes or assigns them; no property here loads them.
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
    
    ''' <summary>
    ''' InsertedBy and InsertedById stand apart from the CreatedBy pair, so setting one pair leaves
    ''' the other untouched.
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
    Public Property IsDeleted() As Nullable(Of Boolean)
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
    ''' IsRichText is a separate Nullable boolean; nothing here changes how Body is stored or
    ''' written based on it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsRichText() As Nullable(Of Boolean)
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
    Public Property LastModifiedDate() As Nullable(Of Date)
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
    ''' The like count is held as given; it is never compared with the contents of FeedLikes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LikeCount() As Nullable(Of Integer)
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
    ''' LinkUrl is kept as an unchecked string; any text, including an empty one, is stored and
    ''' written as it is.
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
    ''' Parent and ParentId below may disagree, since neither setter touches the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As [Event]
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As Nullable(Of Date)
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
    ''' Title, Type and Visibility are plain strings with no Specified flags, so Nothing in any of
    ''' them is written as an element marked xsi:nil.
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
''' Smallest record class here, with no created or modified fields; like the others, it inherits
''' sObject and uses the same XML attributes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class EventBusSubscriber
    Inherits sObject
    
    ''' <summary>
    ''' Plain string with no format check; a malformed code is stored and written unchanged.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    Private externalIdField As String
    
    Private nameField As String
    
    ''' <summary>
    ''' Position and Tip are Nullable Integer with Specified flags. When the serializer reads an
    ''' element whose text does not parse as an integer, it throws rather than leaving the value as
    ''' Nothing.
    ''' </summary>
    Private positionField As Nullable(Of Integer)
    
    Private positionFieldSpecified As Boolean
    
    Private statusField As String
    
    Private tipField As Nullable(Of Integer)
    
    Private tipFieldSpecified As Boolean
    
    Private topicField As String
    
    Private typeField As String
    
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
    
    ''' <summary>
    ''' Unlike EventRelation.Relation and EventFeed's CreatedBy, which are of a type called Name,
    ''' this Name is just a string property.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Position() As Nullable(Of Integer)
        Get
            Return Me.positionField
        End Get
        Set
            Me.positionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This flag must be set to True for Position to be written; after a read it shows whether a
    ''' Position element was present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PositionSpecified() As Boolean
        Get
            Return Me.positionFieldSpecified
        End Get
        Set
            Me.positionFieldSpecified = value
        End Set
    End Property
    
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
    ''' Tip follows the same integer-and-flag pattern as Position; the two pairs are independent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Tip() As Nullable(Of Integer)
        Get
            Return Me.tipField
        End Get
        Set
            Me.tipField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TipSpecified() As Boolean
        Get
            Return Me.tipFieldSpecified
        End Get
        Set
            Me.tipFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Topic, Status and Type are plain strings, so Nothing is the only unset state they have, and
    ''' it is written as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Topic() As String
        Get
            Return Me.topicField
        End Get
        Set
            Me.topicField = value
        End Set
    End Property
    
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

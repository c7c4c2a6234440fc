' Defines five data classes for records carried in SOAP messages: stamp assignments, solutions,
' solution tags, solution statuses and solution field history. XmlSerializer maps each class to
' and from XML in the enterprise sObject namespace. Each class inherits sObject and adds only
' private backing fields behind pass-through properties, so there is no validation, computation or
' shared state beyond each instance's own fields. Every value-typed member is a Nullable paired
' with an XmlIgnore'd Specified flag that decides whether it is written. Reference-typed members
' carry IsNullable, so Nothing is sent as an explicit nil element. Links to other records appear
' both as an Id string and as a nested object, stored independently.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Holds an assignment between a Stamp and a User held as Subject, plus creation and modification
''' audit data. The XmlType namespace qualifies the XML type name. SerializableAttribute also
''' permits runtime serialization, DebuggerStepThrough makes the debugger step over the accessors,
''' and DesignerCategory("code") keeps designers from opening the class. Every member is a plain
''' get/set with no side effects, so the only rules are the serializer conventions noted on the
''' members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class StampAssignment
    Inherits sObject

    ''' <summary>
    ''' Nested creator object, filled only when the XML contains a CreatedBy element and otherwise
    ''' left as Nothing. It is stored apart from createdByIdField, so assigning one never changes
    ''' the other, and the two can disagree if a caller sets them separately.
    ''' </summary>
    Private createdByField As User

    ''' <summary>
    ''' String key for the creator; no format check is made on it here.
    ''' </summary>
    Private createdByIdField As String

    ''' <summary>
    ''' Nullable so that a record read without this element keeps Nothing instead of a default Date.
    ''' Whether the value is written out is decided by createdDateFieldSpecified, not by HasValue.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' The serializer pairs this flag with CreatedDate by name. When the flag is False, the
    ''' CreatedDate element is left out entirely. When reading, the serializer sets it True if the
    ''' element was present. Assigning CreatedDate does not touch this flag, so callers must set
    ''' both. For example, CreatedDate set to a date with this still False sends nothing, while True
    ''' with CreatedDate = Nothing sends an element marked xsi:nil.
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
    ''' False on a new instance, so no CreatedDate element is written until a caller opts in.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Three states: True, False, or Nothing when no value arrived.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Gates IsDeleted the same way CreatedDateSpecified gates CreatedDate. False omits the
    ''' element. True writes either the value or xsi:nil when IsDeleted is Nothing, so "not sent"
    ''' and "sent as nil" stay distinct on the wire.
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
    ''' Starts False, so a False IsDeleted is not transmitted unless this is set as well.
    ''' </summary>
    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Nested modifier object. Like createdByField, it is independent of its Id counterpart.
    ''' </summary>
    Private lastModifiedByField As User

    ''' <summary>
    ''' String key for the last modifier, stored without checks.
    ''' </summary>
    Private lastModifiedByIdField As String

    ''' <summary>
    ''' Nothing until assigned or read from XML; written only when lastModifiedDateFieldSpecified is
    ''' True.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Must be set True alongside LastModifiedDate for that value to be sent. After a read it
    ''' reports whether the element was present.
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
    ''' Defaults to False on construction.
    ''' </summary>
    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Nested Stamp record. A reply may fill this, StampId, both or neither, so code should not
    ''' assume one implies the other.
    ''' </summary>
    Private stampField As Stamp

    ''' <summary>
    ''' Key of the assigned Stamp as a string.
    ''' </summary>
    Private stampIdField As String

    ''' <summary>
    ''' The User side of the assignment as a nested object, kept separately from subjectIdField.
    ''' </summary>
    Private subjectField As User

    ''' <summary>
    ''' Key of the assigned User; nothing here checks that it matches subjectField.
    ''' </summary>
    Private subjectIdField As String

    ''' <summary>
    ''' Nullable timestamp, gated for output by systemModstampFieldSpecified.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)

    ''' <summary>
    ''' Same Specified convention: False drops SystemModstamp from the XML, True sends its value or
    ''' nil.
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

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' IsNullable:=True makes a Nothing value go out as an empty element with xsi:nil="true"
    ''' instead of being skipped. Reference-typed members like this have no Specified flag to
    ''' suppress them.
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

    ''' <summary>
    ''' Returns whatever string was last stored. An empty string and Nothing are both passed
    ''' through; Nothing serializes as nil.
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
    ''' Reads and writes only the Nullable value. Output also depends on CreatedDateSpecified, so
    ''' changing this alone does not change the XML sent.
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
    ''' Setting this to False while IsDeletedSpecified stays False sends no element at all.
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
    ''' Nested object for the last modifier; a Nothing value is written as a nil element.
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
    ''' Pair with LastModifiedDateSpecified when sending; reading sets both together.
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

    ''' <summary>
    ''' Property named after its type. It returns the stored nested Stamp without loading anything.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Stamp() As Stamp
        Get
            Return Me.stampField
        End Get
        Set
            Me.stampField = value
        End Set
    End Property

    ''' <summary>
    ''' Plain string; a Nothing value is sent as nil because of IsNullable.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StampId() As String
        Get
            Return Me.stampIdField
        End Get
        Set
            Me.stampIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the nested User set for this assignment, or Nothing if none was read or assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Subject() As User
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SubjectId() As String
        Get
            Return Me.subjectIdField
        End Get
        Set
            Me.subjectIdField = value
        End Set
    End Property

    ''' <summary>
    ''' SystemModstamp value only; the SystemModstampSpecified flag controls whether it appears in
    ''' the XML.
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
End Class

''' <summary>
''' Joins a Solution (Item) to a TagDefinition, with the tag text in Name and a Type string. Like
''' the other classes, it is pure storage. Both links exist as nested objects and as Id strings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SolutionTag
    Inherits sObject

    ''' <summary>
    ''' Creation time; Nothing unless assigned or present in the XML.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Controls whether CreatedDate is written. It must be set True explicitly after assigning the
    ''' date.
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

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Nullable deletion marker, gated by IsDeletedSpecified.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' When False, IsDeleted is omitted even if it holds True or False.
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

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Nested tagged Solution. It is stored independently of itemIdField.
    ''' </summary>
    Private itemField As Solution

    ''' <summary>
    ''' String key of the tagged Solution.
    ''' </summary>
    Private itemIdField As String

    ''' <summary>
    ''' Tag text, stored as given with no length or content checks.
    ''' </summary>
    Private nameField As String

    ''' <summary>
    ''' Nullable timestamp written only when its Specified flag is True.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)

    ''' <summary>
    ''' Example: SystemModstamp holds a value but this is False, so the outgoing XML has no
    ''' SystemModstamp element at all.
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

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' Nested TagDefinition object, independent of tagDefinitionIdField.
    ''' </summary>
    Private tagDefinitionField As TagDefinition

    ''' <summary>
    ''' String key of the TagDefinition.
    ''' </summary>
    Private tagDefinitionIdField As String

    ''' <summary>
    ''' Free-form string; nothing here restricts its values.
    ''' </summary>
    Private typeField As String

    ''' <summary>
    ''' Nothing means the value was absent; whether it is sent depends on CreatedDateSpecified.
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
    ''' Property named Item but typed Solution. A Nothing value serializes as a nil Item element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Solution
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

    ''' <summary>
    ''' Returns the tag text as stored; Nothing goes out as nil.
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
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the nested TagDefinition; no loading happens here.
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
    ''' Type string; an empty string and Nothing serialize differently, the first as an empty
    ''' element and the second as nil.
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

''' <summary>
''' Holds a Solution record: its text fields, publication and review flags, audit dates and many
''' nested query results for related records. Each related set is a QueryResult that is Nothing
''' unless it was assigned or present in the XML, so readers must test for Nothing first. There is
''' no cross-field logic; for instance, Status is a plain string not tied to SolutionStatus.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Solution
    Inherits sObject

    ''' <summary>
    ''' First of the QueryResult fields. Each holds one nested result for a related set of records.
    ''' Each stays Nothing when the XML omits its element, and is sent as a nil element when
    ''' Nothing, because no Specified flag exists for it.
    ''' </summary>
    Private activityHistoriesField As QueryResult

    Private attachedContentDocumentsField As QueryResult

    Private attachedContentNotesField As QueryResult

    Private attachmentsField As QueryResult

    ''' <summary>
    ''' Nested result for case links; independent of the other QueryResult fields.
    ''' </summary>
    Private caseSolutionsField As QueryResult

    Private combinedAttachmentsField As QueryResult

    Private contentDocumentLinksField As QueryResult

    ''' <summary>
    ''' Nested creator object, separate from createdByIdField.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    ''' <summary>
    ''' Nullable; output gated by createdDateFieldSpecified.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Same convention as elsewhere: False omits CreatedDate, True writes it or nil, and a read
    ''' sets it True when the element appeared.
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

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Plain string code, stored without validation.
    ''' </summary>
    Private currencyIsoCodeField As String

    Private emailsField As QueryResult

    Private eventRelationsField As QueryResult

    Private eventsField As QueryResult

    Private feedSubscriptionsForEntityField As QueryResult

    Private feedsField As QueryResult

    Private historiesField As QueryResult

    ''' <summary>
    ''' Three-state deletion marker.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Nullable Boolean. Nothing means no value was supplied, which differs from False.
    ''' </summary>
    Private isHtmlField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Must be True for IsHtml to be written. Assigning IsHtml alone leaves this False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsHtmlSpecified() As Boolean
        Get
            Return Me.isHtmlFieldSpecified
        End Get
        Set
            Me.isHtmlFieldSpecified = value
        End Set
    End Property

    Private isHtmlFieldSpecified As Boolean

    ''' <summary>
    ''' Nullable publication flag, gated by IsPublishedSpecified.
    ''' </summary>
    Private isPublishedField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Example: IsPublished = False with this flag False sends no element, so the receiver never
    ''' sees the False.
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

    Private isPublishedFieldSpecified As Boolean

    ''' <summary>
    ''' Nullable flag, gated like the other Booleans.
    ''' </summary>
    Private isPublishedInPublicKbField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Gates IsPublishedInPublicKb; False leaves the element out.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPublishedInPublicKbSpecified() As Boolean
        Get
            Return Me.isPublishedInPublicKbFieldSpecified
        End Get
        Set
            Me.isPublishedInPublicKbFieldSpecified = value
        End Set
    End Property

    Private isPublishedInPublicKbFieldSpecified As Boolean

    ''' <summary>
    ''' Nullable review flag.
    ''' </summary>
    Private isReviewedField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Controls output of IsReviewed; set by the serializer on read when the element exists.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsReviewedSpecified() As Boolean
        Get
            Return Me.isReviewedFieldSpecified
        End Get
        Set
            Me.isReviewedFieldSpecified = value
        End Set
    End Property

    Private isReviewedFieldSpecified As Boolean

    ''' <summary>
    ''' Nested modifier object, independent of lastModifiedByIdField.
    ''' </summary>
    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    ''' <summary>
    ''' Nullable modification time.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Must accompany LastModifiedDate for it to be sent.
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

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Nullable date; Nothing when absent from the XML.
    ''' </summary>
    Private lastReferencedDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Gates LastReferencedDate in the same way.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastReferencedDateSpecified() As Boolean
        Get
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set
            Me.lastReferencedDateFieldSpecified = value
        End Set
    End Property

    Private lastReferencedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Nullable date; Nothing when absent from the XML.
    ''' </summary>
    Private lastViewedDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Gates LastViewedDate; defaults to False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set
            Me.lastViewedDateFieldSpecified = value
        End Set
    End Property

    Private lastViewedDateFieldSpecified As Boolean

    Private lookedUpFromActivitiesField As QueryResult

    Private openActivitiesField As QueryResult

    ''' <summary>
    ''' Nested owner object; ownerIdField holds the key separately.
    ''' </summary>
    Private ownerField As User

    ''' <summary>
    ''' Owner key string, not checked against ownerField.
    ''' </summary>
    Private ownerIdField As String

    Private parentEntitiesField As QueryResult

    Private processInstancesField As QueryResult

    Private processStepsField As QueryResult

    ''' <summary>
    ''' Stored verbatim; no trimming or length limit is applied here.
    ''' </summary>
    Private solutionNameField As String

    ''' <summary>
    ''' Body text, stored and returned unchanged.
    ''' </summary>
    Private solutionNoteField As String

    ''' <summary>
    ''' Kept as a string, so any formatting or leading zeros survive the round trip.
    ''' </summary>
    Private solutionNumberField As String

    ''' <summary>
    ''' Free string; nothing here checks it against SolutionStatus records.
    ''' </summary>
    Private statusField As String

    ''' <summary>
    ''' Nullable timestamp gated by systemModstampFieldSpecified.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    Private systemModstampFieldSpecified As Boolean

    Private tagsField As QueryResult

    Private taskRelationsField As QueryResult

    Private tasksField As QueryResult

    ''' <summary>
    ''' Nullable count. Nothing means the count was absent, which is different from zero.
    ''' </summary>
    Private timesUsedField As System.Nullable(Of Integer)

    ''' <summary>
    ''' Example: TimesUsed = 0 with this False sends no element, so the receiver never learns the
    ''' zero; set this True to send it. After a read, True means the element was present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TimesUsedSpecified() As Boolean
        Get
            Return Me.timesUsedFieldSpecified
        End Get
        Set
            Me.timesUsedFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' False by default, like every Specified backing flag in these classes.
    ''' </summary>
    Private timesUsedFieldSpecified As Boolean

    Private topicAssignmentsField As QueryResult

    ''' <summary>
    ''' A single nested object rather than a QueryResult.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess

    Private votesField As QueryResult

    ''' <summary>
    ''' Returns the stored nested result without querying anything; a Nothing value is written as
    ''' nil.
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CaseSolutions() As QueryResult
        Get
            Return Me.caseSolutionsField
        End Get
        Set
            Me.caseSolutionsField = value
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
    ''' Nested creator; may be Nothing even when CreatedById holds a key.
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
    ''' Value only; CreatedDateSpecified decides whether it reaches the XML.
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
    ''' Returns the stored code string unchanged.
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Feeds() As QueryResult
        Get
            Return Me.feedsField
        End Get
        Set
            Me.feedsField = value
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
    ''' Setting this does not set IsHtmlSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsHtml() As System.Nullable(Of Boolean)
        Get
            Return Me.isHtmlField
        End Get
        Set
            Me.isHtmlField = value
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsPublishedInPublicKb() As System.Nullable(Of Boolean)
        Get
            Return Me.isPublishedInPublicKbField
        End Get
        Set
            Me.isPublishedInPublicKbField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsReviewed() As System.Nullable(Of Boolean)
        Get
            Return Me.isReviewedField
        End Get
        Set
            Me.isReviewedField = value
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReferencedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastReferencedDateField
        End Get
        Set
            Me.lastReferencedDateField = value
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
    Public Property OpenActivities() As QueryResult
        Get
            Return Me.openActivitiesField
        End Get
        Set
            Me.openActivitiesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As User
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property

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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SolutionName() As String
        Get
            Return Me.solutionNameField
        End Get
        Set
            Me.solutionNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SolutionNote() As String
        Get
            Return Me.solutionNoteField
        End Get
        Set
            Me.solutionNoteField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SolutionNumber() As String
        Get
            Return Me.solutionNumberField
        End Get
        Set
            Me.solutionNumberField = value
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Tags() As QueryResult
        Get
            Return Me.tagsField
        End Get
        Set
            Me.tagsField = value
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
    ''' Nullable Integer property; output depends on TimesUsedSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TimesUsed() As System.Nullable(Of Integer)
        Get
            Return Me.timesUsedField
        End Get
        Set
            Me.timesUsedField = value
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
    ''' Property named after its type, holding one nested object; Nothing is sent as nil.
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

    ''' <summary>
    ''' Last QueryResult property; like the rest, it is Nothing unless populated.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Votes() As QueryResult
        Get
            Return Me.votesField
        End Get
        Set
            Me.votesField = value
        End Set
    End Property
End Class

''' <summary>
''' Describes one allowed status value: its API name, display label, sort position and default or
''' reviewed flags, plus audit data. All members are independent storage with no rule tying
''' IsDefault across instances.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SolutionStatus
    Inherits sObject

    ''' <summary>
    ''' Identifier string, stored as given.
    ''' </summary>
    Private apiNameField As String

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Nullable; nothing here prevents several statuses from all holding True.
    ''' </summary>
    Private isDefaultField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Gates IsDefault: False omits it, True writes the value or nil.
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

    Private isDefaultFieldSpecified As Boolean

    ''' <summary>
    ''' Nullable review flag for this status.
    ''' </summary>
    Private isReviewedField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Must be set True for IsReviewed to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsReviewedSpecified() As Boolean
        Get
            Return Me.isReviewedFieldSpecified
        End Get
        Set
            Me.isReviewedFieldSpecified = value
        End Set
    End Property

    Private isReviewedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Display label text, with no checks.
    ''' </summary>
    Private masterLabelField As String

    ''' <summary>
    ''' Nullable position. Negative, zero or duplicate values are accepted without checks.
    ''' </summary>
    Private sortOrderField As System.Nullable(Of Integer)

    ''' <summary>
    ''' Example: SortOrder = 3 with this False sends no SortOrder element; set it True to send the
    ''' 3.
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

    Private sortOrderFieldSpecified As Boolean

    ''' <summary>
    ''' Nullable timestamp gated by its Specified flag.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' A Nothing value goes out as a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApiName() As String
        Get
            Return Me.apiNameField
        End Get
        Set
            Me.apiNameField = value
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDefault() As System.Nullable(Of Boolean)
        Get
            Return Me.isDefaultField
        End Get
        Set
            Me.isDefaultField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsReviewed() As System.Nullable(Of Boolean)
        Get
            Return Me.isReviewedField
        End Get
        Set
            Me.isReviewedField = value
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
    ''' Returns the label string as stored.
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

    ''' <summary>
    ''' Nothing means no position was given.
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
    ''' Value only; SystemModstampSpecified controls output.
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
End Class

''' <summary>
''' Holds one recorded change to a Solution. Field names the changed field, OldValue and NewValue
''' hold the before and after values, and Solution or SolutionId point to the parent. Unlike the
''' other classes, the creator is typed Name rather than User, and the values are untyped Object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SolutionHistory
    Inherits sObject

    ''' <summary>
    ''' Typed Name, not User as in the other classes here, so shared code cannot assume a User.
    ''' </summary>
    Private createdByField As Name

    Private createdByIdField As String

    ''' <summary>
    ''' Nullable creation time, gated by createdDateFieldSpecified.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Same convention: assign CreatedDate and set this True for the date to be sent.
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

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Name of the changed field as a plain string.
    ''' </summary>
    Private fieldField As String

    ''' <summary>
    ''' Nullable deletion marker.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Gates IsDeleted; False omits it.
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

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Declared Object so the element can carry any xsi:type. The serializer chooses the runtime
    ''' type from the XML, so callers must test the type before casting. Writing a value whose type
    ''' the serializer was not told about fails during serialization.
    ''' </summary>
    Private newValueField As Object

    ''' <summary>
    ''' Same untyped handling as newValueField. Nothing here requires both values to share a type.
    ''' </summary>
    Private oldValueField As Object

    ''' <summary>
    ''' Nested parent Solution, independent of solutionIdField.
    ''' </summary>
    Private solutionField As Solution

    ''' <summary>
    ''' String key of the parent Solution.
    ''' </summary>
    Private solutionIdField As String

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
    ''' Nothing is written as a nil element rather than dropped, because IsNullable is set.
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
    ''' Returns whatever object was read or assigned, possibly Nothing; callers must check the type
    ''' before using it.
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
    ''' Property named after its type; returns the stored nested Solution.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Solution() As Solution
        Get
            Return Me.solutionField
        End Get
        Set
            Me.solutionField = value
        End Set
    End Property

    ''' <summary>
    ''' Key string for the parent; nothing checks it against the Solution property.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SolutionId() As String
        Get
            Return Me.solutionIdField
        End Get
        Set
            Me.solutionIdField = value
        End Set
    End Property
End Class

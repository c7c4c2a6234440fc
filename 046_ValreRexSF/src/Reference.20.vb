' Task and TaskTag are data carriers that the XmlSerializer maps to and from elements in the
' urn:sobject.enterprise.soap.sforce.com namespace, with both classes deriving from sObject. Every
' property stores to or returns its private backing field with no checks, so the serialization
' attributes alone decide what is written. Each Nullable member is paired with an XmlIgnore'd
' ...Specified Boolean. The serializer writes that element only when the flag is True, and sets
' the flag when the element arrives. Reference-typed members go out as xsi:nil elements when
' Nothing. TaskTag.Item links a tag back to a whole Task.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' XmlType places Task in the sobject namespace, so the type and its element names must match that
''' schema exactly. Serializable also allows runtime serialization. DebuggerStepThrough makes the
''' debugger step over these trivial accessors instead of stopping in each one.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.Serializable()>  _
Public Class Task
    Inherits sObject

    ''' <summary>
    ''' The related Account object and the AccountId string are independent fields. Nothing here
    ''' keeps them consistent, so setting one leaves the other unchanged and both are serialized as
    ''' given. The same holds for CreatedBy/CreatedById, LastModifiedBy/LastModifiedById,
    ''' Owner/OwnerId, RecordType/RecordTypeId, What/WhatId and Who/WhoId.
    ''' </summary>
    Private accountField As Account

    Private accountIdField As String

    ''' <summary>
    ''' The value can hold a date while activityDateFieldSpecified is still False. On output, the
    ''' flag, not whether a value is present, decides whether ActivityDate is written.
    ''' </summary>
    Private activityDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Starts False, the Boolean default, so a freshly constructed Task sends no ActivityDate
    ''' element until this flag is set to True, even when a date has been assigned.
    ''' </summary>
    Private activityDateFieldSpecified As Boolean

    Private activityDate_Editable__cField As System.Nullable(Of Date)

    Private activityDate_Editable__cFieldSpecified As Boolean

    ''' <summary>
    ''' Stored as a Double, so the element is written in XML double format rather than as a
    ''' fixed-point decimal.
    ''' </summary>
    Private amount__cField As System.Nullable(Of Double)

    Private amount__cFieldSpecified As Boolean

    ''' <summary>
    ''' The QueryResult members are plain object references serialized like any other nested
    ''' element. They stay Nothing unless set in code or filled in from a deserialized response.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult

    Private attachedContentNotesField As QueryResult

    Private attachmentsField As QueryResult

    Private calendar_Week__cField As System.Nullable(Of Double)

    Private calendar_Week__cFieldSpecified As Boolean

    Private callDispositionField As String

    ''' <summary>
    ''' Holds a whole number of seconds as a Nullable Integer, with the usual Specified flag gating
    ''' its output.
    ''' </summary>
    Private callDurationInSecondsField As System.Nullable(Of Integer)

    Private callDurationInSecondsFieldSpecified As Boolean

    Private callObjectField As String

    Private callTypeField As String

    Private combinedAttachmentsField As QueryResult

    Private comment_Short__cField As String

    Private contentDocumentLinksField As QueryResult

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private currencyIsoCodeField As String

    Private dB_Activity_Type__cField As String

    Private descriptionField As String

    Private feedSubscriptionsForEntityField As QueryResult

    Private feedsField As QueryResult

    Private isArchivedField As System.Nullable(Of Boolean)

    Private isArchivedFieldSpecified As Boolean

    Private isClosedField As System.Nullable(Of Boolean)

    Private isClosedFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private isHighPriorityField As System.Nullable(Of Boolean)

    Private isHighPriorityFieldSpecified As Boolean

    ''' <summary>
    ''' Typed as a Nullable Double rather than a Boolean, so callers assign numbers here, unlike the
    ''' Is... flags above and below it.
    ''' </summary>
    Private isOwner__cField As System.Nullable(Of Double)

    Private isOwner__cFieldSpecified As Boolean

    Private isRecurrenceField As System.Nullable(Of Boolean)

    Private isRecurrenceFieldSpecified As Boolean

    Private isReminderSetField As System.Nullable(Of Boolean)

    Private isReminderSetFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private listEmailActivitiesField As QueryResult

    Private ownerField As Name

    Private ownerIdField As String

    Private parentEntitiesField As QueryResult

    Private priorityField As String

    Private recordTypeField As RecordType

    Private recordTypeIdField As String

    Private recurrenceActivityIdField As String

    Private recurrenceDayOfMonthField As System.Nullable(Of Integer)

    Private recurrenceDayOfMonthFieldSpecified As Boolean

    ''' <summary>
    ''' Holds a plain Integer. Nothing in this class checks which values are accepted, so any range
    ''' rules are left to the receiving service.
    ''' </summary>
    Private recurrenceDayOfWeekMaskField As System.Nullable(Of Integer)

    Private recurrenceDayOfWeekMaskFieldSpecified As Boolean

    Private recurrenceEndDateOnlyField As System.Nullable(Of Date)

    Private recurrenceEndDateOnlyFieldSpecified As Boolean

    Private recurrenceInstanceField As String

    Private recurrenceIntervalField As System.Nullable(Of Integer)

    Private recurrenceIntervalFieldSpecified As Boolean

    Private recurrenceMonthOfYearField As String

    Private recurrenceRegeneratedTypeField As String

    Private recurrenceStartDateOnlyField As System.Nullable(Of Date)

    Private recurrenceStartDateOnlyFieldSpecified As Boolean

    Private recurrenceTimeZoneSidKeyField As String

    Private recurrenceTypeField As String

    Private recurringTasksField As QueryResult

    Private reminderDateTimeField As System.Nullable(Of Date)

    Private reminderDateTimeFieldSpecified As Boolean

    Private statusField As String

    Private subjectField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private tagsField As QueryResult

    Private taskRelationsField As QueryResult

    Private taskSubtypeField As String

    ''' <summary>
    ''' Array of strings serialized as repeated elements. The setter keeps the caller's array
    ''' reference rather than a copy.
    ''' </summary>
    Private taskWhoIdsField() As String

    Private taskWhoRelationsField As QueryResult

    Private topicAssignmentsField As QueryResult

    Private typeField As String

    Private whatField As Name

    Private whatCountField As System.Nullable(Of Integer)

    Private whatCountFieldSpecified As Boolean

    Private whatIdField As String

    Private whoField As Name

    Private whoCountField As System.Nullable(Of Integer)

    Private whoCountFieldSpecified As Boolean

    Private whoIdField As String

    ''' <summary>
    ''' The custom fields from here on are plain strings with no Specified partner. Each one is
    ''' written as a value, or as a nil element when Nothing.
    ''' </summary>
    Private extern_Id__cField As String

    Private offer_number__cField As String

    Private order_number__cField As String

    Private testupdatefeld__cField As String

    Private zip_city_street__cField As String

    ''' <summary>
    ''' With no element name given, the element is named after the property, Account. Renaming the
    ''' property therefore changes the wire name. IsNullable makes a Nothing value go out as an
    ''' empty element marked xsi:nil instead of being left out.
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

    ''' <summary>
    ''' A string with no Specified partner. Because IsNullable is set, Nothing is still written as a
    ''' nil element, so this element appears in serialized output whether or not it was assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountId() As String
        Get
            Return Me.accountIdField
        End Get
        Set
            Me.accountIdField = value
        End Set
    End Property

    ''' <summary>
    ''' DataType "date" maps this member to xs:date, so only the calendar day is written and any
    ''' time of day is dropped. For example, a value carrying 14:30 goes out as its day alone.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property ActivityDate() As System.Nullable(Of Date)
        Get
            Return Me.activityDateField
        End Get
        Set
            Me.activityDateField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag off the wire. The serializer finds it by the PropertyName+Specified
    ''' naming rule. If ActivityDate is set and this is False, nothing is written. If this is True
    ''' and ActivityDate is Nothing, a nil ActivityDate element is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ActivityDateSpecified() As Boolean
        Get
            Return Me.activityDateFieldSpecified
        End Get
        Set
            Me.activityDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Also mapped to xs:date, so it keeps only the day part, like ActivityDate.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property ActivityDate_Editable__c() As System.Nullable(Of Date)
        Get
            Return Me.activityDate_Editable__cField
        End Get
        Set
            Me.activityDate_Editable__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ActivityDate_Editable__cSpecified() As Boolean
        Get
            Return Me.activityDate_Editable__cFieldSpecified
        End Get
        Set
            Me.activityDate_Editable__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Amount__c is serialized only when Amount__cSpecified is True. Assigning a number here alone
    ''' leaves the element out of the request.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Amount__c() As System.Nullable(Of Double)
        Get
            Return Me.amount__cField
        End Get
        Set
            Me.amount__cField = value
        End Set
    End Property

    ''' <summary>
    ''' After deserialization this flag is True when an Amount__c element was present in the
    ''' incoming XML. It lets a caller tell an absent field from one that was sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Amount__cSpecified() As Boolean
        Get
            Return Me.amount__cFieldSpecified
        End Get
        Set
            Me.amount__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nested QueryResult element. When it is set, the whole nested object is written inside the
    ''' Task element.
    ''' </summary>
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
    ''' A Nullable Double rather than an Integer, so a fractional value passes through unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Calendar_Week__c() As System.Nullable(Of Double)
        Get
            Return Me.calendar_Week__cField
        End Get
        Set
            Me.calendar_Week__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Calendar_Week__cSpecified() As Boolean
        Get
            Return Me.calendar_Week__cFieldSpecified
        End Get
        Set
            Me.calendar_Week__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CallDisposition() As String
        Get
            Return Me.callDispositionField
        End Get
        Set
            Me.callDispositionField = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable Integer gated by CallDurationInSecondsSpecified. A value like 90 reaches the wire
    ''' only if that flag is also True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CallDurationInSeconds() As System.Nullable(Of Integer)
        Get
            Return Me.callDurationInSecondsField
        End Get
        Set
            Me.callDurationInSecondsField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set alongside CallDurationInSeconds when sending. It is set by the serializer when
    ''' reading.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CallDurationInSecondsSpecified() As Boolean
        Get
            Return Me.callDurationInSecondsFieldSpecified
        End Get
        Set
            Me.callDurationInSecondsFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CallObject() As String
        Get
            Return Me.callObjectField
        End Get
        Set
            Me.callObjectField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CallType() As String
        Get
            Return Me.callTypeField
        End Get
        Set
            Me.callTypeField = value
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
    Public Property Comment_Short__c() As String
        Get
            Return Me.comment_Short__cField
        End Get
        Set
            Me.comment_Short__cField = value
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
    ''' Nested User element, written in full when assigned. It is separate from CreatedById.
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
    ''' Has no DataType, so it is written as a full xs:dateTime with the time kept, unlike the
    ''' date-only members.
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
    ''' Like the other Specified flags, this is what tells the serializer to emit CreatedDate.
    ''' Leaving it False keeps the element out regardless of the stored date.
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
    Public Property DB_Activity_Type__c() As String
        Get
            Return Me.dB_Activity_Type__cField
        End Get
        Set
            Me.dB_Activity_Type__cField = value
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

    ''' <summary>
    ''' The Nullable Boolean gives three in-memory states: True, False and Nothing. Only a True
    ''' IsArchivedSpecified lets any of them reach the output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsArchived() As System.Nullable(Of Boolean)
        Get
            Return Me.isArchivedField
        End Get
        Set
            Me.isArchivedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsArchivedSpecified() As Boolean
        Get
            Return Me.isArchivedFieldSpecified
        End Get
        Set
            Me.isArchivedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsClosed() As System.Nullable(Of Boolean)
        Get
            Return Me.isClosedField
        End Get
        Set
            Me.isClosedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsClosedSpecified() As Boolean
        Get
            Return Me.isClosedFieldSpecified
        End Get
        Set
            Me.isClosedFieldSpecified = value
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
    Public Property IsHighPriority() As System.Nullable(Of Boolean)
        Get
            Return Me.isHighPriorityField
        End Get
        Set
            Me.isHighPriorityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsHighPrioritySpecified() As Boolean
        Get
            Return Me.isHighPriorityFieldSpecified
        End Get
        Set
            Me.isHighPriorityFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' A Double member paired with IsOwner__cSpecified. A number such as 1 or 0 is written in XML
    ''' double form only when that flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsOwner__c() As System.Nullable(Of Double)
        Get
            Return Me.isOwner__cField
        End Get
        Set
            Me.isOwner__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsOwner__cSpecified() As Boolean
        Get
            Return Me.isOwner__cFieldSpecified
        End Get
        Set
            Me.isOwner__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsRecurrence() As System.Nullable(Of Boolean)
        Get
            Return Me.isRecurrenceField
        End Get
        Set
            Me.isRecurrenceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRecurrenceSpecified() As Boolean
        Get
            Return Me.isRecurrenceFieldSpecified
        End Get
        Set
            Me.isRecurrenceFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsReminderSet() As System.Nullable(Of Boolean)
        Get
            Return Me.isReminderSetField
        End Get
        Set
            Me.isReminderSetField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsReminderSetSpecified() As Boolean
        Get
            Return Me.isReminderSetFieldSpecified
        End Get
        Set
            Me.isReminderSetFieldSpecified = value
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
    Public Property ListEmailActivities() As QueryResult
        Get
            Return Me.listEmailActivitiesField
        End Get
        Set
            Me.listEmailActivitiesField = value
        End Set
    End Property

    ''' <summary>
    ''' Typed as Name rather than as a specific record class. It is independent of OwnerId and
    ''' written in full when set.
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
    Public Property Priority() As String
        Get
            Return Me.priorityField
        End Get
        Set
            Me.priorityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordType() As RecordType
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordTypeId() As String
        Get
            Return Me.recordTypeIdField
        End Get
        Set
            Me.recordTypeIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecurrenceActivityId() As String
        Get
            Return Me.recurrenceActivityIdField
        End Get
        Set
            Me.recurrenceActivityIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecurrenceDayOfMonth() As System.Nullable(Of Integer)
        Get
            Return Me.recurrenceDayOfMonthField
        End Get
        Set
            Me.recurrenceDayOfMonthField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RecurrenceDayOfMonthSpecified() As Boolean
        Get
            Return Me.recurrenceDayOfMonthFieldSpecified
        End Get
        Set
            Me.recurrenceDayOfMonthFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Integer with its own Specified flag. No range or bit checks happen in the setter.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecurrenceDayOfWeekMask() As System.Nullable(Of Integer)
        Get
            Return Me.recurrenceDayOfWeekMaskField
        End Get
        Set
            Me.recurrenceDayOfWeekMaskField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RecurrenceDayOfWeekMaskSpecified() As Boolean
        Get
            Return Me.recurrenceDayOfWeekMaskFieldSpecified
        End Get
        Set
            Me.recurrenceDayOfWeekMaskFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Mapped to xs:date, so any time part of the stored value is discarded on output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property RecurrenceEndDateOnly() As System.Nullable(Of Date)
        Get
            Return Me.recurrenceEndDateOnlyField
        End Get
        Set
            Me.recurrenceEndDateOnlyField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RecurrenceEndDateOnlySpecified() As Boolean
        Get
            Return Me.recurrenceEndDateOnlyFieldSpecified
        End Get
        Set
            Me.recurrenceEndDateOnlyFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecurrenceInstance() As String
        Get
            Return Me.recurrenceInstanceField
        End Get
        Set
            Me.recurrenceInstanceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecurrenceInterval() As System.Nullable(Of Integer)
        Get
            Return Me.recurrenceIntervalField
        End Get
        Set
            Me.recurrenceIntervalField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RecurrenceIntervalSpecified() As Boolean
        Get
            Return Me.recurrenceIntervalFieldSpecified
        End Get
        Set
            Me.recurrenceIntervalFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecurrenceMonthOfYear() As String
        Get
            Return Me.recurrenceMonthOfYearField
        End Get
        Set
            Me.recurrenceMonthOfYearField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecurrenceRegeneratedType() As String
        Get
            Return Me.recurrenceRegeneratedTypeField
        End Get
        Set
            Me.recurrenceRegeneratedTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' Mapped to xs:date like RecurrenceEndDateOnly. The two are not compared here, so a start
    ''' after the end is not rejected by this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property RecurrenceStartDateOnly() As System.Nullable(Of Date)
        Get
            Return Me.recurrenceStartDateOnlyField
        End Get
        Set
            Me.recurrenceStartDateOnlyField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RecurrenceStartDateOnlySpecified() As Boolean
        Get
            Return Me.recurrenceStartDateOnlyFieldSpecified
        End Get
        Set
            Me.recurrenceStartDateOnlyFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecurrenceTimeZoneSidKey() As String
        Get
            Return Me.recurrenceTimeZoneSidKeyField
        End Get
        Set
            Me.recurrenceTimeZoneSidKeyField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecurrenceType() As String
        Get
            Return Me.recurrenceTypeField
        End Get
        Set
            Me.recurrenceTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecurringTasks() As QueryResult
        Get
            Return Me.recurringTasksField
        End Get
        Set
            Me.recurringTasksField = value
        End Set
    End Property

    ''' <summary>
    ''' No DataType is given, so unlike the ...DateOnly members it keeps the time of day and goes
    ''' out as xs:dateTime.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReminderDateTime() As System.Nullable(Of Date)
        Get
            Return Me.reminderDateTimeField
        End Get
        Set
            Me.reminderDateTimeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReminderDateTimeSpecified() As Boolean
        Get
            Return Me.reminderDateTimeFieldSpecified
        End Get
        Set
            Me.reminderDateTimeFieldSpecified = value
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
    Public Property Subject() As String
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
        End Set
    End Property

    ''' <summary>
    ''' Full xs:dateTime member gated by SystemModstampSpecified. It is filled in only if the XML
    ''' contained the element.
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
    Public Property TaskSubtype() As String
        Get
            Return Me.taskSubtypeField
        End Get
        Set
            Me.taskSubtypeField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlElement on an array, rather than XmlArray, writes each entry as its own sibling
    ''' TaskWhoIds element with no wrapper. For example, three ids produce three TaskWhoIds elements
    ''' in a row. With IsNullable, an entry that is Nothing is written as a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("TaskWhoIds", IsNullable:=true)>  _
    Public Property TaskWhoIds() As String()
        Get
            Return Me.taskWhoIdsField
        End Get
        Set
            Me.taskWhoIdsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TaskWhoRelations() As QueryResult
        Get
            Return Me.taskWhoRelationsField
        End Get
        Set
            Me.taskWhoRelationsField = value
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
    ''' The brackets escape the VB keyword Type. The element name is still Type.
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
    ''' Nested Name element, kept apart from WhatId with no link enforced between them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property What() As Name
        Get
            Return Me.whatField
        End Get
        Set
            Me.whatField = value
        End Set
    End Property

    ''' <summary>
    ''' Integer count gated by WhatCountSpecified. Setting it without the flag leaves it out of
    ''' serialized output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WhatCount() As System.Nullable(Of Integer)
        Get
            Return Me.whatCountField
        End Get
        Set
            Me.whatCountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property WhatCountSpecified() As Boolean
        Get
            Return Me.whatCountFieldSpecified
        End Get
        Set
            Me.whatCountFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WhatId() As String
        Get
            Return Me.whatIdField
        End Get
        Set
            Me.whatIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Who() As Name
        Get
            Return Me.whoField
        End Get
        Set
            Me.whoField = value
        End Set
    End Property

    ''' <summary>
    ''' Integer count gated by WhoCountSpecified, mirroring WhatCount.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WhoCount() As System.Nullable(Of Integer)
        Get
            Return Me.whoCountField
        End Get
        Set
            Me.whoCountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property WhoCountSpecified() As Boolean
        Get
            Return Me.whoCountFieldSpecified
        End Get
        Set
            Me.whoCountFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WhoId() As String
        Get
            Return Me.whoIdField
        End Get
        Set
            Me.whoIdField = value
        End Set
    End Property

    ''' <summary>
    ''' The property name keeps its lower-case first letter, and the element name is taken verbatim
    ''' from it. Changing its case or spelling changes the element the service receives.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property extern_Id__c() As String
        Get
            Return Me.extern_Id__cField
        End Get
        Set
            Me.extern_Id__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property offer_number__c() As String
        Get
            Return Me.offer_number__cField
        End Get
        Set
            Me.offer_number__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property order_number__c() As String
        Get
            Return Me.order_number__cField
        End Get
        Set
            Me.order_number__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Plain string custom field. Like the others it is written as nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property testupdatefeld__c() As String
        Get
            Return Me.testupdatefeld__cField
        End Get
        Set
            Me.testupdatefeld__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property zip_city_street__c() As String
        Get
            Return Me.zip_city_street__cField
        End Get
        Set
            Me.zip_city_street__cField = value
        End Set
    End Property
End Class

''' <summary>
''' Uses the same namespace and attributes as Task, so a TaskTag nested in a response is read into
''' this class by matching element names.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.Serializable()>  _
Public Class TaskTag
    Inherits sObject

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Holds the tagged Task as a full object. It is independent of itemIdField, which carries only
    ''' the id string.
    ''' </summary>
    Private itemField As Task

    Private itemIdField As String

    ''' <summary>
    ''' A String here, unrelated to the Name type used by Task.Owner, What and Who.
    ''' </summary>
    Private nameField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private tagDefinitionField As TagDefinition

    Private tagDefinitionIdField As String

    Private typeField As String

    ''' <summary>
    ''' Full xs:dateTime member. It reaches the output only when CreatedDateSpecified is True.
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
    ''' False by default, so a new TaskTag omits CreatedDate until this is set.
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
    ''' Nullable Boolean gated by IsDeletedSpecified, following the same three-state pattern as in
    ''' Task.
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
    ''' Serializing a tag with Item set writes the whole nested Task, including each of its own
    ''' elements that are set or nillable, inside the Item element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Task
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property

    ''' <summary>
    ''' String id kept apart from Item. Nothing aligns the two when either changes.
    ''' </summary>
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
    ''' Written as an element named Name, or as nil when Nothing.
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
    ''' Full dateTime gated by SystemModstampSpecified.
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

    ''' <summary>
    ''' Nested TagDefinition object, independent of TagDefinitionId.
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
    ''' The bracketed name escapes the VB keyword, and it serializes as a Type element, as in Task.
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
End Class

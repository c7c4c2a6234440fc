' Holds one event record as a data object that XmlSerializer writes to and reads from the XML of
' the enterprise sObject namespace, on top of the members inherited from sObject. Each public
' property wraps one private field with a plain get and set and has no logic of its own. The
' attributes therefore define the whole contract: element names, date-only versus date-time form,
' and whether an empty reference value goes out as a nil element. Value-type members are
' Nullable(Of T) and each has a paired Boolean ...Specified property. The serializer checks that
' flag before writing the element and sets it when the element is read, so callers must set both.
' Option Strict Off lets code in this file use implicit narrowing conversions and late binding.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The class name is bracketed because Event is a Visual Basic keyword; the brackets do not appear
''' in the XML, where the type name is Event. XmlType puts every element of this type in the
''' enterprise sObject namespace, so elements that arrive under another namespace are not matched to
''' these properties. Serializable allows runtime serialization of instances. DebuggerStepThrough
''' makes the debugger step over these accessors. The serializer writes inherited sObject members
''' before the ones declared here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class [Event]
    Inherits sObject
    
    ''' <summary>
    ''' Backing store for AcceptedEventInviteeIds. The getter and setter hand over the array
    ''' reference itself with no copy, so changing an item through one reference changes what this
    ''' object will serialize.
    ''' </summary>
    Private acceptedEventInviteeIdsField() As String
    
    ''' <summary>
    ''' The QueryResult fields in this class start as Nothing and change only when a caller assigns
    ''' them or the incoming XML carries the matching element.
    ''' </summary>
    Private acceptedEventRelationsField As QueryResult
    
    ''' <summary>
    ''' The related Account object is kept apart from the AccountId string below. Setting one never
    ''' updates the other, and each is serialized from its own field.
    ''' </summary>
    Private accountField As Account
    
    Private accountIdField As String
    
    ''' <summary>
    ''' Each Nullable field and the Boolean flag that follows it are independent. A value of Nothing
    ''' with the flag True still yields an element, written as nil, while any value with the flag
    ''' False yields none.
    ''' </summary>
    Private activityDateField As System.Nullable(Of Date)
    
    Private activityDateFieldSpecified As Boolean
    
    Private activityDateTimeField As System.Nullable(Of Date)
    
    Private activityDateTimeFieldSpecified As Boolean
    
    Private activityDate_Editable__cField As System.Nullable(Of Date)
    
    Private activityDate_Editable__cFieldSpecified As Boolean
    
    Private amount__cField As System.Nullable(Of Double)
    
    Private amount__cFieldSpecified As Boolean
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    Private calendar_Week__cField As System.Nullable(Of Double)
    
    Private calendar_Week__cFieldSpecified As Boolean
    
    Private clientGuidField As String
    
    Private combinedAttachmentsField As QueryResult
    
    Private comment_Short__cField As String
    
    Private contentDocumentLinksField As QueryResult
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private dB_Activity_Type__cField As String
    
    Private declinedEventInviteeIdsField() As String
    
    Private declinedEventRelationsField As QueryResult
    
    Private descriptionField As String
    
    ''' <summary>
    ''' Integer? rather than Integer, so an unset duration (Nothing) can be told apart from a real
    ''' duration of 0 minutes.
    ''' </summary>
    Private durationInMinutesField As System.Nullable(Of Integer)
    
    Private durationInMinutesFieldSpecified As Boolean
    
    Private endDateTimeField As System.Nullable(Of Date)
    
    Private endDateTimeFieldSpecified As Boolean
    
    Private eventRelationsField As QueryResult
    
    Private eventSubtypeField As String
    
    Private eventWhoIdsField() As String
    
    Private eventWhoRelationsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private groupEventTypeField As String
    
    Private isAllDayEventField As System.Nullable(Of Boolean)
    
    Private isAllDayEventFieldSpecified As Boolean
    
    Private isArchivedField As System.Nullable(Of Boolean)
    
    Private isArchivedFieldSpecified As Boolean
    
    Private isChildField As System.Nullable(Of Boolean)
    
    Private isChildFieldSpecified As Boolean
    
    Private isClientManagedField As System.Nullable(Of Boolean)
    
    Private isClientManagedFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isExceptionField As System.Nullable(Of Boolean)
    
    Private isExceptionFieldSpecified As Boolean
    
    Private isGroupEventField As System.Nullable(Of Boolean)
    
    Private isGroupEventFieldSpecified As Boolean
    
    Private isOwner__cField As System.Nullable(Of Double)
    
    Private isOwner__cFieldSpecified As Boolean
    
    Private isPrivateField As System.Nullable(Of Boolean)
    
    Private isPrivateFieldSpecified As Boolean
    
    Private isRecurrenceField As System.Nullable(Of Boolean)
    
    Private isRecurrenceFieldSpecified As Boolean
    
    Private isReminderSetField As System.Nullable(Of Boolean)
    
    Private isReminderSetFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private locationField As String
    
    Private originalInstanceDateTimeField As System.Nullable(Of Date)
    
    Private originalInstanceDateTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' The Owner, What and Who objects are all typed as Name. Their matching ...Id string fields
    ''' are separate, so filling the object leaves the Id Nothing until it is set too.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private recurrenceActivityIdField As String
    
    Private recurrenceDayOfMonthField As System.Nullable(Of Integer)
    
    Private recurrenceDayOfMonthFieldSpecified As Boolean
    
    ''' <summary>
    ''' This is a plain Integer with no bit handling anywhere in this class, so any reading of its
    ''' bits is left to calling code.
    ''' </summary>
    Private recurrenceDayOfWeekMaskField As System.Nullable(Of Integer)
    
    Private recurrenceDayOfWeekMaskFieldSpecified As Boolean
    
    Private recurrenceEndDateOnlyField As System.Nullable(Of Date)
    
    Private recurrenceEndDateOnlyFieldSpecified As Boolean
    
    Private recurrenceInstanceField As String
    
    Private recurrenceIntervalField As System.Nullable(Of Integer)
    
    Private recurrenceIntervalFieldSpecified As Boolean
    
    ''' <summary>
    ''' Held as text, unlike RecurrenceDayOfMonth, which is an Integer. No numeric check applies to
    ''' it here.
    ''' </summary>
    Private recurrenceMonthOfYearField As String
    
    Private recurrenceStartDateTimeField As System.Nullable(Of Date)
    
    Private recurrenceStartDateTimeFieldSpecified As Boolean
    
    Private recurrenceTimeZoneSidKeyField As String
    
    Private recurrenceTypeField As String
    
    Private recurringEventsField As QueryResult
    
    Private reminderDateTimeField As System.Nullable(Of Date)
    
    Private reminderDateTimeFieldSpecified As Boolean
    
    Private showAsField As String
    
    Private startDateTimeField As System.Nullable(Of Date)
    
    Private startDateTimeFieldSpecified As Boolean
    
    Private subjectField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private topicAssignmentsField As QueryResult
    
    Private typeField As String
    
    Private undecidedEventInviteeIdsField() As String
    
    Private undecidedEventRelationsField As QueryResult
    
    Private whatField As Name
    
    Private whatCountField As System.Nullable(Of Integer)
    
    Private whatCountFieldSpecified As Boolean
    
    Private whatIdField As String
    
    Private whoField As Name
    
    Private whoCountField As System.Nullable(Of Integer)
    
    Private whoCountFieldSpecified As Boolean
    
    Private whoIdField As String
    
    ''' <summary>
    ''' The custom fields from here on keep a lower-case first letter. Their element names follow
    ''' that case exactly, because XML names are case-sensitive.
    ''' </summary>
    Private extern_Id__cField As String
    
    Private offer_number__cField As String
    
    Private order_number__cField As String
    
    Private testupdatefeld__cField As String
    
    Private zip_city_street__cField As String
    
    ''' <summary>
    ''' Naming the element makes each array item a separate AcceptedEventInviteeIds element directly
    ''' inside the event, with no wrapper. For example, an array of three ids is written as three
    ''' sibling elements, and three such elements are read back as a three-item array.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("AcceptedEventInviteeIds", IsNullable:=true)>  _
    Public Property AcceptedEventInviteeIds() As String()
        Get
            Return Me.acceptedEventInviteeIdsField
        End Get
        Set
            Me.acceptedEventInviteeIdsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' With IsNullable true, a Nothing value is sent as an element marked xsi:nil rather than being
    ''' left out. When a reader meets such an element it sets this property back to Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AcceptedEventRelations() As QueryResult
        Get
            Return Me.acceptedEventRelationsField
        End Get
        Set
            Me.acceptedEventRelationsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The property and its type share the name Account. XmlElement gives no explicit name, so the
    ''' property name becomes the element name, and renaming the property would rename the element
    ''' on the wire.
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
    
    ''' <summary>
    ''' DataType date makes the serializer write only the calendar day, as xs:date. A value holding
    ''' a time of day such as 14:30 loses that part on output, and a value read back in has its time
    ''' at midnight.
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
    ''' XmlIgnore keeps this flag out of the XML. The serializer finds it by the name ActivityDate
    ''' plus Specified, writes ActivityDate only while the flag is True, and sets the flag True when
    ''' that element is read. Assigning ActivityDate alone therefore sends nothing.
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
    ''' No DataType is given here, so the full date and time is written as xs:dateTime, unlike
    ''' ActivityDate. The Kind of the assigned Date decides whether an offset, a Z suffix or no zone
    ''' marker appears.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivityDateTime() As System.Nullable(Of Date)
        Get
            Return Me.activityDateTimeField
        End Get
        Set
            Me.activityDateTimeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ActivityDateTimeSpecified() As Boolean
        Get
            Return Me.activityDateTimeFieldSpecified
        End Get
        Set
            Me.activityDateTimeFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Also date-only, so the same day-only rule as ActivityDate applies. The double underscore and
    ''' the __c suffix are part of the element name and must stay exactly as written.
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
    ''' Stored as a Double, so fractional amounts are kept in binary floating point; a decimal value
    ''' such as 0.1 is not held exactly and can show rounding after arithmetic.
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
    ''' For example, Amount__c = 250.5 with this flag False produces no Amount__c element at all.
    ''' Setting the flag True writes 250.5. Setting it True while Amount__c is Nothing writes a nil
    ''' element instead.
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
    ''' A Double, not an Integer, so a week value of 12 comes back as 12.0. Under Option Strict Off,
    ''' assigning it to an Integer converts implicitly and rounds any fraction.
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
    
    ''' <summary>
    ''' Typed as String, so no GUID format check happens here; any text assigned is sent unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ClientGuid() As String
        Get
            Return Me.clientGuidField
        End Get
        Set
            Me.clientGuidField = value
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
    
    ''' <summary>
    ''' This class enforces no length limit, so text of any length passes through to the XML
    ''' unchanged.
    ''' </summary>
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
    ''' The related User object and the CreatedById string come from two fields and produce two
    ''' elements. Filling one leaves the other Nothing.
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
    ''' After a record is read, this flag shows whether a CreatedDate element was present. Callers
    ''' can check it to tell a missing element apart from one that was read.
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
    ''' A plain string with no check on its form, so any text is serialized as it stands.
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
    Public Property DB_Activity_Type__c() As String
        Get
            Return Me.dB_Activity_Type__cField
        End Get
        Set
            Me.dB_Activity_Type__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Uses the same unwrapped, repeated-element form as AcceptedEventInviteeIds. An empty array
    ''' writes no item elements, and the item order in the array is the order the elements are
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DeclinedEventInviteeIds", IsNullable:=true)>  _
    Public Property DeclinedEventInviteeIds() As String()
        Get
            Return Me.declinedEventInviteeIdsField
        End Get
        Set
            Me.declinedEventInviteeIdsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeclinedEventRelations() As QueryResult
        Get
            Return Me.declinedEventRelationsField
        End Get
        Set
            Me.declinedEventRelationsField = value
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
    
    ''' <summary>
    ''' The flag alone decides whether the element is sent. For example, a value of 0 with
    ''' DurationInMinutesSpecified True writes 0, while 90 with the flag False writes nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DurationInMinutes() As System.Nullable(Of Integer)
        Get
            Return Me.durationInMinutesField
        End Get
        Set
            Me.durationInMinutesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DurationInMinutesSpecified() As Boolean
        Get
            Return Me.durationInMinutesFieldSpecified
        End Get
        Set
            Me.durationInMinutesFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored independently of StartDateTime and DurationInMinutes, and nothing here keeps the
    ''' three consistent. Moving StartDateTime from 09:00 to 10:00 leaves EndDateTime unchanged
    ''' unless the caller updates it as well.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EndDateTime() As System.Nullable(Of Date)
        Get
            Return Me.endDateTimeField
        End Get
        Set
            Me.endDateTimeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EndDateTimeSpecified() As Boolean
        Get
            Return Me.endDateTimeFieldSpecified
        End Get
        Set
            Me.endDateTimeFieldSpecified = value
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
    Public Property EventSubtype() As String
        Get
            Return Me.eventSubtypeField
        End Get
        Set
            Me.eventSubtypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each string in the array becomes its own EventWhoIds element. The array and the
    ''' EventWhoRelations QueryResult below are separate fields, so filling one does not fill the
    ''' other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("EventWhoIds", IsNullable:=true)>  _
    Public Property EventWhoIds() As String()
        Get
            Return Me.eventWhoIdsField
        End Get
        Set
            Me.eventWhoIdsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EventWhoRelations() As QueryResult
        Get
            Return Me.eventWhoRelationsField
        End Get
        Set
            Me.eventWhoRelationsField = value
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
    Public Property GroupEventType() As String
        Get
            Return Me.groupEventTypeField
        End Get
        Set
            Me.groupEventTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Boolean? allows three states: Nothing, True and False. To send False, the caller must set
    ''' both the value and IsAllDayEventSpecified. Leaving the flag False sends no element, whatever
    ''' the value is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsAllDayEvent() As System.Nullable(Of Boolean)
        Get
            Return Me.isAllDayEventField
        End Get
        Set
            Me.isAllDayEventField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsAllDayEventSpecified() As Boolean
        Get
            Return Me.isAllDayEventFieldSpecified
        End Get
        Set
            Me.isAllDayEventFieldSpecified = value
        End Set
    End Property
    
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
    Public Property IsChild() As System.Nullable(Of Boolean)
        Get
            Return Me.isChildField
        End Get
        Set
            Me.isChildField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsChildSpecified() As Boolean
        Get
            Return Me.isChildFieldSpecified
        End Get
        Set
            Me.isChildFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsClientManaged() As System.Nullable(Of Boolean)
        Get
            Return Me.isClientManagedField
        End Get
        Set
            Me.isClientManagedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsClientManagedSpecified() As Boolean
        Get
            Return Me.isClientManagedFieldSpecified
        End Get
        Set
            Me.isClientManagedFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' When a record is read without an IsDeleted element, this stays Nothing and
    ''' IsDeletedSpecified stays False. Callers that treat Nothing as False must do so themselves.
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
    Public Property IsException() As System.Nullable(Of Boolean)
        Get
            Return Me.isExceptionField
        End Get
        Set
            Me.isExceptionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsExceptionSpecified() As Boolean
        Get
            Return Me.isExceptionFieldSpecified
        End Get
        Set
            Me.isExceptionFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsGroupEvent() As System.Nullable(Of Boolean)
        Get
            Return Me.isGroupEventField
        End Get
        Set
            Me.isGroupEventField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsGroupEventSpecified() As Boolean
        Get
            Return Me.isGroupEventFieldSpecified
        End Get
        Set
            Me.isGroupEventFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Declared as Double rather than Boolean despite its name, so code reading it gets a number
    ''' and must handle it as one.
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
    Public Property IsPrivate() As System.Nullable(Of Boolean)
        Get
            Return Me.isPrivateField
        End Get
        Set
            Me.isPrivateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPrivateSpecified() As Boolean
        Get
            Return Me.isPrivateFieldSpecified
        End Get
        Set
            Me.isPrivateFieldSpecified = value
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
    
    ''' <summary>
    ''' Same split as CreatedBy: the User object and the LastModifiedById string are separate fields
    ''' and stay independent.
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
    Public Property Location() As String
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A full date-time, with the usual Specified pairing. It is written only when
    ''' OriginalInstanceDateTimeSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OriginalInstanceDateTime() As System.Nullable(Of Date)
        Get
            Return Me.originalInstanceDateTimeField
        End Get
        Set
            Me.originalInstanceDateTimeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OriginalInstanceDateTimeSpecified() As Boolean
        Get
            Return Me.originalInstanceDateTimeFieldSpecified
        End Get
        Set
            Me.originalInstanceDateTimeFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name is Owner, and the value is whatever Name object is assigned. OwnerId is not
    ''' derived from it.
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
    Public Property RecurrenceActivityId() As String
        Get
            Return Me.recurrenceActivityIdField
        End Get
        Set
            Me.recurrenceActivityIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' No range check is made here, so any Integer, such as 0 or 40, is stored and sent as given.
    ''' </summary>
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
    ''' Serialized as a plain integer element. Whatever value is assigned, for example 6, is written
    ''' exactly as that number.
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
    ''' A third date-only member: only the day is written, and time of day is dropped in the same
    ''' way as for ActivityDate.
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
    
    ''' <summary>
    ''' Nullable with a Specified flag, like the other integers. A value with the flag left False is
    ''' never written.
    ''' </summary>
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
    
    ''' <summary>
    ''' Text rather than a number, so a value such as "3" is sent as the string "3" with no parsing.
    ''' </summary>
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
    Public Property RecurrenceStartDateTime() As System.Nullable(Of Date)
        Get
            Return Me.recurrenceStartDateTimeField
        End Get
        Set
            Me.recurrenceStartDateTimeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RecurrenceStartDateTimeSpecified() As Boolean
        Get
            Return Me.recurrenceStartDateTimeFieldSpecified
        End Get
        Set
            Me.recurrenceStartDateTimeFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A string key with no lookup or validation in this class; the text is passed through
    ''' unchanged.
    ''' </summary>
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
    Public Property RecurringEvents() As QueryResult
        Get
            Return Me.recurringEventsField
        End Get
        Set
            Me.recurringEventsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of IsReminderSet: setting a reminder time does not set that flag, and each needs
    ''' its own Specified flag set to True before it is written.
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
    
    ''' <summary>
    ''' Plain text with no check against a fixed set of values here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShowAs() As String
        Get
            Return Me.showAsField
        End Get
        Set
            Me.showAsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StartDateTime() As System.Nullable(Of Date)
        Get
            Return Me.startDateTimeField
        End Get
        Set
            Me.startDateTimeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StartDateTimeSpecified() As Boolean
        Get
            Return Me.startDateTimeFieldSpecified
        End Get
        Set
            Me.startDateTimeFieldSpecified = value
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
    ''' Read and written as a full date-time. After a read, SystemModstampSpecified shows whether
    ''' the element was present.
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
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set
            Me.topicAssignmentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Bracketed because Type is a reserved word in Visual Basic. The brackets do not reach the
    ''' XML, where the element is named Type.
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
    ''' Repeated sibling elements with no wrapper, like the accepted and declined id lists. The
    ''' three id arrays are separate fields and are not checked for overlap.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("UndecidedEventInviteeIds", IsNullable:=true)>  _
    Public Property UndecidedEventInviteeIds() As String()
        Get
            Return Me.undecidedEventInviteeIdsField
        End Get
        Set
            Me.undecidedEventInviteeIdsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UndecidedEventRelations() As QueryResult
        Get
            Return Me.undecidedEventRelationsField
        End Get
        Set
            Me.undecidedEventRelationsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Name object for the related record, kept separate from the WhatId string; the two are not
    ''' linked in code.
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
    ''' Integer? with a Specified flag. After a read, a missing element leaves it Nothing, which is
    ''' not the same as a count of 0.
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
    ''' Handled the same way as WhatCount: Nothing means the element was absent, and only
    ''' WhoCountSpecified True sends a value.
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
    ''' The element name keeps the lower-case first letter. Changing the property's case to match
    ''' the other properties would rename the element too.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property testupdatefeld__c() As String
        Get
            Return Me.testupdatefeld__cField
        End Get
        Set
            Me.testupdatefeld__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A single string. No splitting into postal code, city or street happens here, so the whole
    ''' text is sent as one element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property zip_city_street__c() As String
        Get
            Return Me.zip_city_street__cField
        End Get
        Set
            ' Plain assignment, as in every setter in this class: no validation, trimming or
            ' change notification, so the exact string assigned is what gets serialized.
            Me.zip_city_street__cField = value
        End Set
    End Property
End Class

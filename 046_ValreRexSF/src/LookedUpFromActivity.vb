' Holds one activity record as a flat data object that XmlSerializer maps to and from the
' urn:sobject.enterprise.soap.sforce.com SOAP namespace. Each property passes straight through to
' a private field with no validation, so values can contradict one another; for example,
' StartDateTime can fall after EndDateTime. Each Date?, Double?, Integer? and Boolean? member has
' an XmlIgnore'd Specified flag that must be True for its value to be written. String and object
' members have no flag and are written as xsi:nil when Nothing. Linked records appear as a nested
' object plus a separate Id string, and the two are stored independently.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The XmlType namespace must match the incoming messages for elements to bind to this type.
''' DebuggerStepThrough makes the debugger skip these accessors when stepping.
''' </summary>
<System.Xml.Serialization.XmlType(Namespace:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LookedUpFromActivity
    Inherits sObject
    
    ''' <summary>
    ''' The nested Account and accountIdField are independent, so nothing copies the Id out of the
    ''' object or the other way round.
    ''' </summary>
    Private accountField As Account
    
    Private accountIdField As String
    
    ''' <summary>
    ''' Backs ActivityDate, which is serialized as xs:date. Only the date part is written, and a
    ''' value read back has a time of day of midnight.
    ''' </summary>
    Private activityDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Must be True for ActivityDate to be written. The deserializer sets it when the element is
    ''' present, so a caller can use it to tell an absent element from one that was read.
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
    
    Private activityDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' A second date value with the same xs:date mapping and its own flag. Nothing here copies
    ''' ActivityDate into it or compares the two.
    ''' </summary>
    Private activityDate_Editable__cField As System.Nullable(Of Date)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ActivityDate_Editable__cSpecified() As Boolean
        Get
            Return Me.activityDate_Editable__cFieldSpecified
        End Get
        Set
            Me.activityDate_Editable__cFieldSpecified = value
        End Set
    End Property
    
    Private activityDate_Editable__cFieldSpecified As Boolean
    
    Private activitySubtypeField As String
    
    Private activityTypeField As String
    
    ''' <summary>
    ''' Held as Double? and gated by Amount__cSpecified. The CurrencyIsoCode string is a separate
    ''' member that the serializer writes independently of this amount.
    ''' </summary>
    Private amount__cField As System.Nullable(Of Double)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Amount__cSpecified() As Boolean
        Get
            Return Me.amount__cFieldSpecified
        End Get
        Set
            Me.amount__cFieldSpecified = value
        End Set
    End Property
    
    Private amount__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Held as Double? rather than Integer. Code that expects a whole week number must convert it,
    ''' and with Option Strict Off that narrowing happens implicitly, rounding any fraction.
    ''' </summary>
    Private calendar_Week__cField As System.Nullable(Of Double)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Calendar_Week__cSpecified() As Boolean
        Get
            Return Me.calendar_Week__cFieldSpecified
        End Get
        Set
            Me.calendar_Week__cFieldSpecified = value
        End Set
    End Property
    
    Private calendar_Week__cFieldSpecified As Boolean
    
    Private callDispositionField As String
    
    ''' <summary>
    ''' Whole seconds as Integer?. Nothing relates this value to durationInMinutesField, so the two
    ''' can disagree.
    ''' </summary>
    Private callDurationInSecondsField As System.Nullable(Of Integer)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CallDurationInSecondsSpecified() As Boolean
        Get
            Return Me.callDurationInSecondsFieldSpecified
        End Get
        Set
            Me.callDurationInSecondsFieldSpecified = value
        End Set
    End Property
    
    Private callDurationInSecondsFieldSpecified As Boolean
    
    Private callObjectField As String
    
    Private callTypeField As String
    
    Private comment_Short__cField As String
    
    ''' <summary>
    ''' This nested User object pairs with createdByIdField, and the two are set separately.
    ''' </summary>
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
    
    Private currencyIsoCodeField As String
    
    Private dB_Activity_Type__cField As String
    
    Private descriptionField As String
    
    ''' <summary>
    ''' DurationInMinutes, StartDateTime and EndDateTime are independent fields. For example, a
    ''' start, an end 30 minutes later and DurationInMinutes = 45 are all stored exactly as given.
    ''' </summary>
    Private durationInMinutesField As System.Nullable(Of Integer)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DurationInMinutesSpecified() As Boolean
        Get
            Return Me.durationInMinutesFieldSpecified
        End Get
        Set
            Me.durationInMinutesFieldSpecified = value
        End Set
    End Property
    
    Private durationInMinutesFieldSpecified As Boolean
    
    Private endDateTimeField As System.Nullable(Of Date)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EndDateTimeSpecified() As Boolean
        Get
            Return Me.endDateTimeFieldSpecified
        End Get
        Set
            Me.endDateTimeFieldSpecified = value
        End Set
    End Property
    
    Private endDateTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' As with every Boolean? here, Nothing and False are distinct. With IsAllDayEventSpecified
    ''' True, Nothing writes xsi:nil and False writes false. With the flag False, neither is
    ''' written.
    ''' </summary>
    Private isAllDayEventField As System.Nullable(Of Boolean)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsAllDayEventSpecified() As Boolean
        Get
            Return Me.isAllDayEventFieldSpecified
        End Get
        Set
            Me.isAllDayEventFieldSpecified = value
        End Set
    End Property
    
    Private isAllDayEventFieldSpecified As Boolean
    
    Private isClosedField As System.Nullable(Of Boolean)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsClosedSpecified() As Boolean
        Get
            Return Me.isClosedFieldSpecified
        End Get
        Set
            Me.isClosedFieldSpecified = value
        End Set
    End Property
    
    Private isClosedFieldSpecified As Boolean
    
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
    
    Private isHighPriorityField As System.Nullable(Of Boolean)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsHighPrioritySpecified() As Boolean
        Get
            Return Me.isHighPriorityFieldSpecified
        End Get
        Set
            Me.isHighPriorityFieldSpecified = value
        End Set
    End Property
    
    Private isHighPriorityFieldSpecified As Boolean
    
    ''' <summary>
    ''' This field is a Double?, not a Boolean, despite its name. It holds a number, is serialized
    ''' as a number, and must not be tested as a Boolean.
    ''' </summary>
    Private isOwner__cField As System.Nullable(Of Double)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsOwner__cSpecified() As Boolean
        Get
            Return Me.isOwner__cFieldSpecified
        End Get
        Set
            Me.isOwner__cFieldSpecified = value
        End Set
    End Property
    
    Private isOwner__cFieldSpecified As Boolean
    
    Private isReminderSetField As System.Nullable(Of Boolean)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsReminderSetSpecified() As Boolean
        Get
            Return Me.isReminderSetFieldSpecified
        End Get
        Set
            Me.isReminderSetFieldSpecified = value
        End Set
    End Property
    
    Private isReminderSetFieldSpecified As Boolean
    
    ''' <summary>
    ''' IsTask is its own Boolean? member, and nothing here derives it from ActivityType or
    ''' CallType.
    ''' </summary>
    Private isTaskField As System.Nullable(Of Boolean)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsTaskSpecified() As Boolean
        Get
            Return Me.isTaskFieldSpecified
        End Get
        Set
            Me.isTaskFieldSpecified = value
        End Set
    End Property
    
    Private isTaskFieldSpecified As Boolean
    
    Private isVisibleInSelfServiceField As System.Nullable(Of Boolean)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsVisibleInSelfServiceSpecified() As Boolean
        Get
            Return Me.isVisibleInSelfServiceFieldSpecified
        End Get
        Set
            Me.isVisibleInSelfServiceFieldSpecified = value
        End Set
    End Property
    
    Private isVisibleInSelfServiceFieldSpecified As Boolean
    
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
    
    Private locationField As String
    
    ''' <summary>
    ''' ownerField and the other Name-typed fields (primaryWhoField, whatField, whoField) each pair
    ''' with an Id string that is set independently.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private primaryAccountField As Account
    
    Private primaryAccountIdField As String
    
    Private primaryWhoField As Name
    
    Private primaryWhoIdField As String
    
    Private priorityField As String
    
    ''' <summary>
    ''' ReminderDateTime is kept even when IsReminderSet is False or Nothing, because the class does
    ''' not tie the two together.
    ''' </summary>
    Private reminderDateTimeField As System.Nullable(Of Date)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReminderDateTimeSpecified() As Boolean
        Get
            Return Me.reminderDateTimeFieldSpecified
        End Get
        Set
            Me.reminderDateTimeFieldSpecified = value
        End Set
    End Property
    
    Private reminderDateTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Start and end map to xs:dateTime, so unlike ActivityDate their time of day is written.
    ''' </summary>
    Private startDateTimeField As System.Nullable(Of Date)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StartDateTimeSpecified() As Boolean
        Get
            Return Me.startDateTimeFieldSpecified
        End Get
        Set
            Me.startDateTimeFieldSpecified = value
        End Set
    End Property
    
    Private startDateTimeFieldSpecified As Boolean
    
    Private statusField As String
    
    Private subjectField As String
    
    ''' <summary>
    ''' Like CreatedDate and LastModifiedDate, this is a plain settable Date? that is written only
    ''' when its own flag is True.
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
    
    Private whatField As Name
    
    Private whatIdField As String
    
    Private whoField As Name
    
    Private whoIdField As String
    
    ''' <summary>
    ''' These custom string fields have no Specified flags, so Nothing is written as an xsi:nil
    ''' element rather than omitted.
    ''' </summary>
    Private extern_Id__cField As String
    
    Private offer_number__cField As String
    
    Private order_number__cField As String
    
    Private testupdatefeld__cField As String
    
    Private zip_city_street__cField As String
    
    ''' <summary>
    ''' Serialized as a nested Account element, and the serializer writes that object's own members
    ''' recursively.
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
    ''' Because DataType is date, the serializer formats only year, month and day. Assigning a value
    ''' with a time of 14:30 sends the date alone, and the time is lost on the round trip.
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
    ''' Same xs:date mapping as ActivityDate, so any time of day assigned here is also dropped on
    ''' serialization.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivitySubtype() As String
        Get
            Return Me.activitySubtypeField
        End Get
        Set
            Me.activitySubtypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivityType() As String
        Get
            Return Me.activityTypeField
        End Get
        Set
            Me.activityTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when Amount__cSpecified is True. For example, Amount__c = 250.5 with the flag
    ''' set writes &lt;Amount__c&gt;250.5&lt;/Amount__c&gt;, and with the flag clear writes nothing.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Calendar_Week__c() As System.Nullable(Of Double)
        Get
            Return Me.calendar_Week__cField
        End Get
        Set
            Me.calendar_Week__cField = value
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
    ''' Integer? maps to xs:int, so an incoming value outside the Int32 range makes deserialization
    ''' throw instead of storing a value.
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
    Public Property Comment_Short__c() As String
        Get
            Return Me.comment_Short__cField
        End Get
        Set
            Me.comment_Short__cField = value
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
    ''' Mapped to xs:dateTime and gated by CreatedDateSpecified. Setting it alone, without the flag,
    ''' changes nothing in the outgoing XML.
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
    Public Property DurationInMinutes() As System.Nullable(Of Integer)
        Get
            Return Me.durationInMinutesField
        End Get
        Set
            Me.durationInMinutesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EndDateTime() As System.Nullable(Of Date)
        Get
            Return Me.endDateTimeField
        End Get
        Set
            Me.endDateTimeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsAllDayEvent() As System.Nullable(Of Boolean)
        Get
            Return Me.isAllDayEventField
        End Get
        Set
            Me.isAllDayEventField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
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
    
    ''' <summary>
    ''' Exposes the Double? field as is, so a caller comparing it must use numbers, not True or
    ''' False.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsReminderSet() As System.Nullable(Of Boolean)
        Get
            Return Me.isReminderSetField
        End Get
        Set
            Me.isReminderSetField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsTask() As System.Nullable(Of Boolean)
        Get
            Return Me.isTaskField
        End Get
        Set
            Me.isTaskField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsVisibleInSelfService() As System.Nullable(Of Boolean)
        Get
            Return Me.isVisibleInSelfServiceField
        End Get
        Set
            Me.isVisibleInSelfServiceField = value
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
    Public Property Location() As String
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A nested Name-typed object. Assigning it leaves OwnerId unchanged, so code that switches
    ''' owners must update both members.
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
    Public Property PrimaryAccount() As Account
        Get
            Return Me.primaryAccountField
        End Get
        Set
            Me.primaryAccountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrimaryAccountId() As String
        Get
            Return Me.primaryAccountIdField
        End Get
        Set
            Me.primaryAccountIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrimaryWho() As Name
        Get
            Return Me.primaryWhoField
        End Get
        Set
            Me.primaryWhoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrimaryWhoId() As String
        Get
            Return Me.primaryWhoIdField
        End Get
        Set
            Me.primaryWhoIdField = value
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
    
    ''' <summary>
    ''' Written only when ReminderDateTimeSpecified is True, whatever IsReminderSet holds.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StartDateTime() As System.Nullable(Of Date)
        Get
            Return Me.startDateTimeField
        End Get
        Set
            Me.startDateTimeField = value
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
    Public Property What() As Name
        Get
            Return Me.whatField
        End Get
        Set
            Me.whatField = value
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
    ''' The XML element name comes from the property name as it stands, so renaming a property such
    ''' as this one changes the element and stops incoming data from binding to it.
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
    ''' Stores and returns the string unchanged, so any combined text in it is neither split nor
    ''' checked here.
    ''' </summary>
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

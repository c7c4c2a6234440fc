
''' <summary>
''' Defines two data classes that XmlSerializer maps to and from elements in the
''' urn:sobject.enterprise.soap.sforce.com namespace. Each class inherits sObject, so either can be
''' passed wherever that base type is expected. Every property is a plain get/set over a private
''' backing field, with no validation, conversion or link between properties. Because of
''' IsNullable:=true, a reference-typed property that is Nothing is written as an element carrying
''' xsi:nil. Each Nullable value property is paired with an XmlIgnore'd ...Specified flag that
''' decides whether its element appears at all, so callers must set value and flag together and
''' readers should check the flag first.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ActivityHistory
    Inherits sObject
    
    ''' <summary>
    ''' Holds the related Account object. It is stored independently of accountIdField, so assigning
    ''' one never updates the other, and both can be sent together with values that disagree.
    ''' </summary>
    Private accountField As Account
    
    ''' <summary>
    ''' Account Id as a plain string. When Nothing, IsNullable:=true makes XmlSerializer write an
    ''' element with xsi:nil="true" instead of leaving the element out.
    ''' </summary>
    Private accountIdField As String
    
    ''' <summary>
    ''' Nullable date whose presence in the XML is decided by activityDateFieldSpecified further
    ''' down, not by whether this field holds a value.
    ''' </summary>
    Private activityDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Paired with ActivityDateSpecified, this gives three output states. If the flag is False, no
    ''' element is written. If the flag is True and the value is Nothing, an xsi:nil element is
    ''' written. If the flag is True and a value is set, that value is written.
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
    ''' DataType "date" maps the value to xs:date, so only the calendar part is written and read.
    ''' Any time of day in the assigned Date is not sent, unlike CreatedDate, which keeps the time.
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
    ''' XmlSerializer recognises the pattern of a member name followed by Specified. On write it
    ''' reads this flag to decide whether ActivityDate is emitted, and on read it sets the flag to
    ''' True when the element is present. XmlIgnore keeps the flag itself out of the XML.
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
    ''' A Boolean field starts as False. On a new object, assigning ActivityDate alone therefore
    ''' still sends nothing for it until this flag is set to True.
    ''' </summary>
    Private activityDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Second date-only value with its own flag. It has no tie to activityDateField, so changing
    ''' either leaves the other as it was.
    ''' </summary>
    Private activityDate_Editable__cField As System.Nullable(Of Date)
    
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
    ''' Controls only ActivityDate_Editable__c. Setting ActivityDateSpecified has no effect here, so
    ''' each date needs its own flag set before serialization.
    ''' </summary>
    Private activityDate_Editable__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free-form string. Nothing in this class restricts it to a fixed set of values, and the same
    ''' holds for ActivityType below.
    ''' </summary>
    Private activitySubtypeField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivitySubtype() As String
        Get
            Return Me.activitySubtypeField
        End Get
        Set
            Me.activitySubtypeField = value
        End Set
    End Property
    
    Private activityTypeField As String
    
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
    ''' Related EmailMessage object, written as a nested child element of its own type. Like the
    ''' other object/Id pairs, it is kept separate from alternateDetailIdField.
    ''' </summary>
    Private alternateDetailField As EmailMessage
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AlternateDetail() As EmailMessage
        Get
            Return Me.alternateDetailField
        End Get
        Set
            Me.alternateDetailField = value
        End Set
    End Property
    
    Private alternateDetailIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AlternateDetailId() As String
        Get
            Return Me.alternateDetailIdField
        End Get
        Set
            Me.alternateDetailIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Double? paired with Amount__cSpecified. For example, setting Amount__c to 12.5 while the
    ''' flag stays False sends no amount at all. Reading XML that contains the element fills both
    ''' the value and the flag.
    ''' </summary>
    Private amount__cField As System.Nullable(Of Double)
    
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
    ''' Must be True for Amount__c to be written. Clearing it on an object that was read from XML
    ''' suppresses the amount on the next write without touching the stored number.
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
    
    Private amount__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as Double rather than Integer, so a fractional value assigned here is kept and written
    ''' as-is; no rounding happens in this class.
    ''' </summary>
    Private calendar_Week__cField As System.Nullable(Of Double)
    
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
    
    Private calendar_Week__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' String passed through unchanged. This class adds no relation to CallDurationInSeconds or
    ''' CallType.
    ''' </summary>
    Private callDispositionField As String
    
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
    ''' Integer? paired with its own flag. If an incoming element's text cannot be parsed as an
    ''' integer, XmlSerializer throws during deserialization instead of leaving this field Nothing.
    ''' </summary>
    Private callDurationInSecondsField As System.Nullable(Of Integer)
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CallDurationInSeconds() As System.Nullable(Of Integer)
        Get
            Return Me.callDurationInSecondsField
        End Get
        Set
            Me.callDurationInSecondsField = value
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' Plain string with no format rules applied here.
    ''' </summary>
    Private callObjectField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CallObject() As String
        Get
            Return Me.callObjectField
        End Get
        Set
            Me.callObjectField = value
        End Set
    End Property
    
    Private callTypeField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CallType() As String
        Get
            Return Me.callTypeField
        End Get
        Set
            Me.callTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' String carried as-is; no length limit is enforced by this property.
    ''' </summary>
    Private comment_Short__cField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Comment_Short__c() As String
        Get
            Return Me.comment_Short__cField
        End Get
        Set
            Me.comment_Short__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' User object for the creator, held apart from createdByIdField. A reader may receive either
    ''' one, both or neither, depending on what the XML contained.
    ''' </summary>
    Private createdByField As User
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    Private createdByIdField As String
    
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
    ''' Uses the default xs:dateTime mapping, so the time of day is kept, in contrast to the
    ''' date-only ActivityDate.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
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
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Currency code held as an uninterpreted string; no list of valid codes is checked.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string. Its element name in the XML is the property name exactly as spelled, including
    ''' underscores and letter case.
    ''' </summary>
    Private dB_Activity_Type__cField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DB_Activity_Type__c() As String
        Get
            Return Me.dB_Activity_Type__cField
        End Get
        Set
            Me.dB_Activity_Type__cField = value
        End Set
    End Property
    
    Private descriptionField As String
    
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
    ''' Integer? whose element is emitted only when DurationInMinutesSpecified is True. Nothing here
    ''' keeps it consistent with StartDateTime and EndDateTime.
    ''' </summary>
    Private durationInMinutesField As System.Nullable(Of Integer)
    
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
    
    Private durationInMinutesFieldSpecified As Boolean
    
    ''' <summary>
    ''' Timestamp with the time kept. No check keeps it later than startDateTimeField; any ordering
    ''' between the two is left to the caller.
    ''' </summary>
    Private endDateTimeField As System.Nullable(Of Date)
    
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
    
    Private endDateTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable Boolean with a flag. With the flag False the element is omitted. With the flag True
    ''' and the value Nothing, xsi:nil is written. With the flag True and the value False, an
    ''' element containing false is written.
    ''' </summary>
    Private isAllDayEventField As System.Nullable(Of Boolean)
    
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
    
    Private isAllDayEventFieldSpecified As Boolean
    
    ''' <summary>
    ''' Same three-state rule as isAllDayEventField. Its companion flag is isClosedFieldSpecified.
    ''' </summary>
    Private isClosedField As System.Nullable(Of Boolean)
    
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
    
    Private isClosedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Read back from XML like the other flags. A False value here differs from an absent element
    ''' only through IsDeletedSpecified.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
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
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable Boolean with a separate flag. Nothing ties it to the Priority string below.
    ''' </summary>
    Private isHighPriorityField As System.Nullable(Of Boolean)
    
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
    
    Private isHighPriorityFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as Double?, so values travel as numbers. Nothing here converts it to or from Boolean.
    ''' </summary>
    Private isOwner__cField As System.Nullable(Of Double)
    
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
    
    Private isOwner__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Independent of reminderDateTimeField. Setting one does not set or clear the other or its
    ''' flag.
    ''' </summary>
    Private isReminderSetField As System.Nullable(Of Boolean)
    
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
    
    Private isReminderSetFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable Boolean with its own flag. This class does not use it to switch how any other
    ''' property is written.
    ''' </summary>
    Private isTaskField As System.Nullable(Of Boolean)
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsTask() As System.Nullable(Of Boolean)
        Get
            Return Me.isTaskField
        End Get
        Set
            Me.isTaskField = value
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' User object for the last editor, kept apart from lastModifiedByIdField in the same way as
    ''' createdByField.
    ''' </summary>
    Private lastModifiedByField As User
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    Private lastModifiedByIdField As String
    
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
    ''' Full dateTime value. Its element is written only when lastModifiedDateFieldSpecified is
    ''' True.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)
    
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
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private locationField As String
    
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
    ''' Owner is typed Name and paired with ownerIdField; the two are stored and serialized
    ''' independently.
    ''' </summary>
    Private ownerField As Name
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As Name
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property
    
    Private ownerIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set
            Me.ownerIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Second Account reference next to accountField. The two are not linked and may hold different
    ''' objects.
    ''' </summary>
    Private primaryAccountField As Account
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrimaryAccount() As Account
        Get
            Return Me.primaryAccountField
        End Get
        Set
            Me.primaryAccountField = value
        End Set
    End Property
    
    Private primaryAccountIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrimaryAccountId() As String
        Get
            Return Me.primaryAccountIdField
        End Get
        Set
            Me.primaryAccountIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Name-typed object paired with primaryWhoIdField. Who and WhoId further down are a separate
    ''' pair with the same shape.
    ''' </summary>
    Private primaryWhoField As Name
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrimaryWho() As Name
        Get
            Return Me.primaryWhoField
        End Get
        Set
            Me.primaryWhoField = value
        End Set
    End Property
    
    Private primaryWhoIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrimaryWhoId() As String
        Get
            Return Me.primaryWhoIdField
        End Get
        Set
            Me.primaryWhoIdField = value
        End Set
    End Property
    
    Private priorityField As String
    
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
    ''' Full dateTime paired with reminderDateTimeFieldSpecified. The value is written only when
    ''' that flag is True, whatever isReminderSetField holds.
    ''' </summary>
    Private reminderDateTimeField As System.Nullable(Of Date)
    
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
    
    Private reminderDateTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Full dateTime. Like endDateTimeField it needs its own flag, and no relation to
    ''' DurationInMinutes is computed here.
    ''' </summary>
    Private startDateTimeField As System.Nullable(Of Date)
    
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
    
    Private startDateTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string. This class does not derive it from isClosedField or keep the two in step.
    ''' </summary>
    Private statusField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    Private subjectField As String
    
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
    ''' Full dateTime. Like the other audit timestamps, it is sent only when its Specified flag is
    ''' True.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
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
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Name-typed object paired with whatIdField; the object and the Id string are set and read
    ''' separately.
    ''' </summary>
    Private whatField As Name
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property What() As Name
        Get
            Return Me.whatField
        End Get
        Set
            Me.whatField = value
        End Set
    End Property
    
    Private whatIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WhatId() As String
        Get
            Return Me.whatIdField
        End Get
        Set
            Me.whatIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Name-typed object paired with whoIdField. It is separate from primaryWhoField, so the two
    ''' can differ.
    ''' </summary>
    Private whoField As Name
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Who() As Name
        Get
            Return Me.whoField
        End Get
        Set
            Me.whoField = value
        End Set
    End Property
    
    Private whoIdField As String
    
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
    ''' From here on the property names start in lower case. With no ElementName given,
    ''' XmlSerializer uses the property name as the element name, and matching is case-sensitive, so
    ''' renaming a property changes the XML it reads and writes.
    ''' </summary>
    Private extern_Id__cField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property extern_Id__c() As String
        Get
            Return Me.extern_Id__cField
        End Get
        Set
            Me.extern_Id__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free-form string; no numeric format is checked despite the value being a number in name.
    ''' </summary>
    Private offer_number__cField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property offer_number__c() As String
        Get
            Return Me.offer_number__cField
        End Get
        Set
            Me.offer_number__cField = value
        End Set
    End Property
    
    Private order_number__cField As String
    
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
    ''' Same reference-type rule as the other strings: Nothing is written as an xsi:nil element,
    ''' never omitted.
    ''' </summary>
    Private testupdatefeld__cField As String
    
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
    ''' Single string holding whatever text it is given. Nothing here splits or joins its parts.
    ''' </summary>
    Private zip_city_street__cField As String
    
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
''' Uses the same mapping as ActivityHistory but declares all backing fields first. XmlSerializer
''' writes only public properties, so the order of private fields does not affect the XML. The
''' Serializable attribute lets field-based formatters copy every private field, including the
''' Specified flags, and DebuggerStepThrough makes the debugger skip over these accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ActionLinkTemplate
    Inherits sObject
    
    ''' <summary>
    ''' Related template object, stored apart from actionLinkGroupTemplateIdField.
    ''' </summary>
    Private actionLinkGroupTemplateField As ActionLinkGroupTemplate
    
    Private actionLinkGroupTemplateIdField As String
    
    ''' <summary>
    ''' URL kept as a plain string. No format or scheme check is made before it is serialized.
    ''' </summary>
    Private actionUrlField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Headers text is passed through unchanged; any internal layout is the caller's to build and
    ''' parse. requestBodyField below is treated the same way.
    ''' </summary>
    Private headersField As String
    
    ''' <summary>
    ''' Nullable Boolean whose flag field is declared further down, next to its property, not in
    ''' this block.
    ''' </summary>
    Private isConfirmationRequiredField As System.Nullable(Of Boolean)
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isGroupDefaultField As System.Nullable(Of Boolean)
    
    Private labelField As String
    
    Private labelKeyField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private linkTypeField As String
    
    ''' <summary>
    ''' Method string carried as-is. No set of allowed values is enforced here.
    ''' </summary>
    Private methodField As String
    
    ''' <summary>
    ''' Integer? whose element is controlled by positionFieldSpecified, which is declared near the
    ''' Position property.
    ''' </summary>
    Private positionField As System.Nullable(Of Integer)
    
    Private requestBodyField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private userAliasField As String
    
    Private userVisibilityField As String
    
    ''' <summary>
    ''' The first property maps the nested template object; with IsNullable:=true, Nothing produces
    ''' an xsi:nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActionLinkGroupTemplate() As ActionLinkGroupTemplate
        Get
            Return Me.actionLinkGroupTemplateField
        End Get
        Set
            Me.actionLinkGroupTemplateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActionLinkGroupTemplateId() As String
        Get
            Return Me.actionLinkGroupTemplateIdField
        End Get
        Set
            Me.actionLinkGroupTemplateIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActionUrl() As String
        Get
            Return Me.actionUrlField
        End Get
        Set
            Me.actionUrlField = value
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
    ''' Full dateTime with no DataType override, so the time of day is kept. It is written only when
    ''' CreatedDateSpecified is True.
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
    ''' Set to True by XmlSerializer when a CreatedDate element is read. It must be set by hand
    ''' before writing, or the date is dropped.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Headers() As String
        Get
            Return Me.headersField
        End Get
        Set
            Me.headersField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Three-state Boolean. The element is omitted while IsConfirmationRequiredSpecified is False,
    ''' even if a value has been assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsConfirmationRequired() As System.Nullable(Of Boolean)
        Get
            Return Me.isConfirmationRequiredField
        End Get
        Set
            Me.isConfirmationRequiredField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsConfirmationRequiredSpecified() As Boolean
        Get
            Return Me.isConfirmationRequiredFieldSpecified
        End Get
        Set
            Me.isConfirmationRequiredFieldSpecified = value
        End Set
    End Property
    
    Private isConfirmationRequiredFieldSpecified As Boolean
    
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
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Same pattern as IsConfirmationRequired, with its own independent flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsGroupDefault() As System.Nullable(Of Boolean)
        Get
            Return Me.isGroupDefaultField
        End Get
        Set
            Me.isGroupDefaultField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsGroupDefaultSpecified() As Boolean
        Get
            Return Me.isGroupDefaultFieldSpecified
        End Get
        Set
            Me.isGroupDefaultFieldSpecified = value
        End Set
    End Property
    
    Private isGroupDefaultFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Label() As String
        Get
            Return Me.labelField
        End Get
        Set
            Me.labelField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string, unrelated in this class to Label. Setting one leaves the other unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LabelKey() As String
        Get
            Return Me.labelKeyField
        End Get
        Set
            Me.labelKeyField = value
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
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Link type kept as an uninterpreted string. No mapping to Method or ActionUrl is done here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LinkType() As String
        Get
            Return Me.linkTypeField
        End Get
        Set
            Me.linkTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Method() As String
        Get
            Return Me.methodField
        End Get
        Set
            Me.methodField = value
        End Set
    End Property
    
    ''' <summary>
    ''' For example, setting Position to 2 while PositionSpecified stays False writes no Position
    ''' element. Setting the flag to True writes 2.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Position() As System.Nullable(Of Integer)
        Get
            Return Me.positionField
        End Get
        Set
            Me.positionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Part of the Specified pattern XmlSerializer uses for Position. XmlIgnore keeps the flag out
    ''' of the XML.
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
    
    Private positionFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RequestBody() As String
        Get
            Return Me.requestBodyField
        End Get
        Set
            Me.requestBodyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Full dateTime sent only when SystemModstampSpecified is True.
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
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string. Like every reference-typed property here, Nothing becomes an xsi:nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserAlias() As String
        Get
            Return Me.userAliasField
        End Get
        Set
            Me.userAliasField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last mapped property. Its value is a free-form string that is not checked against any list
    ''' of allowed settings.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserVisibility() As String
        Get
            Return Me.userVisibilityField
        End Get
        Set
            Me.userVisibilityField = value
        End Set
    End Property
End Class

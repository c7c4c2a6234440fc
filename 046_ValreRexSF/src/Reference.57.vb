' Defines two data classes that carry records between this program and a SOAP web service through
' XmlSerializer. Both map into the urn:sobject.enterprise.soap.sforce.com XML namespace and derive
' from sObject. Each private field is exposed one-to-one by a Public property with no logic, so
' whatever is assigned is exactly what gets serialized. Every nullable value-typed property is
' paired with an XmlIgnore Boolean ...Specified property: XmlSerializer writes the value element
' only when that flag is True, and it sets the flag to True when it reads the element back. String
' and object-typed properties have no flag, and because they are marked IsNullable:=true, a
' Nothing value is written as an element carrying xsi:nil rather than left out.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AgentWork
    Inherits sObject
    
    ''' <summary>
    ''' Backing store for AcceptDateTime. It stays Nothing until it is assigned or read from XML,
    ''' and it reaches the output only while acceptDateTimeFieldSpecified is True.
    ''' </summary>
    Private acceptDateTimeField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Serialization switch for acceptDateTimeField. As a Boolean field it starts False, so a
    ''' freshly built object sends no AcceptDateTime element at all.
    ''' </summary>
    Private acceptDateTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Integer held as Nullable so that an element carrying xsi:nil round-trips as Nothing instead
    ''' of collapsing to 0.
    ''' </summary>
    Private activeTimeField As System.Nullable(Of Integer)
    
    Private activeTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable Double paired with the flag on the next field. Both must be set for the value to
    ''' reach the wire.
    ''' </summary>
    Private agentCapacityWhenDeclinedField As System.Nullable(Of Double)
    
    Private agentCapacityWhenDeclinedFieldSpecified As Boolean
    
    Private assignedDateTimeField As System.Nullable(Of Date)
    
    Private assignedDateTimeFieldSpecified As Boolean
    
    Private cancelDateTimeField As System.Nullable(Of Date)
    
    Private cancelDateTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' No range check exists here; any assigned Double, such as 150.0 or -1.0, is serialized
    ''' exactly as given.
    ''' </summary>
    Private capacityPercentageField As System.Nullable(Of Double)
    
    Private capacityPercentageFieldSpecified As Boolean
    
    Private capacityWeightField As System.Nullable(Of Double)
    
    Private capacityWeightFieldSpecified As Boolean
    
    Private closeDateTimeField As System.Nullable(Of Date)
    
    Private closeDateTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Linked User object with no Specified partner. Leaving it Nothing still produces a CreatedBy
    ''' element marked nil on output.
    ''' </summary>
    Private createdByField As User
    
    ''' <summary>
    ''' Identifier string kept apart from createdByField. Nothing in this class keeps the two in
    ''' step, so changing one leaves the other untouched.
    ''' </summary>
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain String with no Specified flag; Nothing goes out as a nil element.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    Private declineDateTimeField As System.Nullable(Of Date)
    
    Private declineDateTimeFieldSpecified As Boolean
    
    Private declineReasonField As String
    
    Private handleTimeField As System.Nullable(Of Integer)
    
    Private handleTimeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable Boolean, so three states survive a round trip: True, False and nil. Which of them
    ''' is written depends on isDeletedFieldSpecified below.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    Private originalQueueField As Group
    
    Private originalQueueIdField As String
    
    ''' <summary>
    ''' Reference of type Name, which is separate from the String nameField above despite sharing
    ''' the word.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private pendingServiceRoutingField As PendingServiceRouting
    
    Private pendingServiceRoutingIdField As String
    
    ''' <summary>
    ''' pushTimeoutField and pushTimeoutDateTimeField are stored separately; nothing here derives
    ''' one from the other.
    ''' </summary>
    Private pushTimeoutField As System.Nullable(Of Integer)
    
    Private pushTimeoutFieldSpecified As Boolean
    
    Private pushTimeoutDateTimeField As System.Nullable(Of Date)
    
    Private pushTimeoutDateTimeFieldSpecified As Boolean
    
    Private requestDateTimeField As System.Nullable(Of Date)
    
    Private requestDateTimeFieldSpecified As Boolean
    
    Private routingModelField As String
    
    ''' <summary>
    ''' Zero is a real priority value, distinct from Nothing. Only routingPriorityFieldSpecified
    ''' decides whether either one reaches the XML.
    ''' </summary>
    Private routingPriorityField As System.Nullable(Of Integer)
    
    Private routingPriorityFieldSpecified As Boolean
    
    Private routingTypeField As String
    
    Private serviceChannelField As ServiceChannel
    
    Private serviceChannelIdField As String
    
    ''' <summary>
    ''' Assigning False here without setting the Specified partner sends nothing, which differs from
    ''' sending false.
    ''' </summary>
    Private shouldSkipCapacityCheckField As System.Nullable(Of Boolean)
    
    Private shouldSkipCapacityCheckFieldSpecified As Boolean
    
    Private speedToAnswerField As System.Nullable(Of Integer)
    
    Private speedToAnswerFieldSpecified As Boolean
    
    Private statusField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private userField As User
    
    Private userIdField As String
    
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' Case is a Visual Basic keyword, so the type name is escaped in brackets.
    ''' </summary>
    Private workItemField As [Case]
    
    Private workItemIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AcceptDateTime() As System.Nullable(Of Date)
        Get
            ' Returns the stored Nullable as is, including Nothing. It does not consult
            ' AcceptDateTimeSpecified, so code reading a response should check that flag first.
            Return Me.acceptDateTimeField
        End Get
        Set
            ' Assigning here does not change AcceptDateTimeSpecified. For example, setting a date
            ' and leaving the flag False sends no AcceptDateTime element.
            Me.acceptDateTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AcceptDateTimeSpecified() As Boolean
        Get
            ' XmlSerializer finds this property by naming convention (member name plus Specified)
            ' and uses it to decide whether to write AcceptDateTime.
            Return Me.acceptDateTimeFieldSpecified
        End Get
        Set
            ' XmlSerializer sets this to True when it finds an AcceptDateTime element during
            ' deserialization, including a nil one. Code building outgoing data must set it by
            ' hand.
            Me.acceptDateTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActiveTime() As System.Nullable(Of Integer)
        Get
            Return Me.activeTimeField
        End Get
        Set
            Me.activeTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ActiveTimeSpecified() As Boolean
        Get
            Return Me.activeTimeFieldSpecified
        End Get
        Set
            ' Worked case: ActiveTime = Nothing with ActiveTimeSpecified = True yields an
            ' ActiveTime element with xsi:nil="true". With ActiveTimeSpecified = False, the
            ' element is omitted whatever ActiveTime holds.
            Me.activeTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AgentCapacityWhenDeclined() As System.Nullable(Of Double)
        Get
            Return Me.agentCapacityWhenDeclinedField
        End Get
        Set
            ' The Double is stored without rounding. XmlSerializer writes it in culture-invariant
            ' form, so 0.5 goes out as 0.5 whatever the thread culture is.
            Me.agentCapacityWhenDeclinedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AgentCapacityWhenDeclinedSpecified() As Boolean
        Get
            Return Me.agentCapacityWhenDeclinedFieldSpecified
        End Get
        Set
            ' Setting this back to False drops AgentCapacityWhenDeclined from output without
            ' discarding the stored number.
            Me.agentCapacityWhenDeclinedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AssignedDateTime() As System.Nullable(Of Date)
        Get
            Return Me.assignedDateTimeField
        End Get
        Set
            ' The Date is stored as given. XmlSerializer formats it as xsd:dateTime according to
            ' its Kind, so Local and Utc values with the same clock time serialize differently.
            Me.assignedDateTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AssignedDateTimeSpecified() As Boolean
        Get
            Return Me.assignedDateTimeFieldSpecified
        End Get
        Set
            ' Must be True alongside a non-Nothing AssignedDateTime for that date to be sent.
            Me.assignedDateTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CancelDateTime() As System.Nullable(Of Date)
        Get
            Return Me.cancelDateTimeField
        End Get
        Set
            Me.cancelDateTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CancelDateTimeSpecified() As Boolean
        Get
            Return Me.cancelDateTimeFieldSpecified
        End Get
        Set
            ' Same pairing rule as the other flags: True with CancelDateTime Nothing sends a nil
            ' element, and False sends none.
            Me.cancelDateTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CapacityPercentage() As System.Nullable(Of Double)
        Get
            Return Me.capacityPercentageField
        End Get
        Set
            Me.capacityPercentageField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CapacityPercentageSpecified() As Boolean
        Get
            Return Me.capacityPercentageFieldSpecified
        End Get
        Set
            Me.capacityPercentageFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CapacityWeight() As System.Nullable(Of Double)
        Get
            Return Me.capacityWeightField
        End Get
        Set
            ' Worked case: CapacityWeight = 2.5 with CapacityWeightSpecified True writes a
            ' CapacityWeight element of 2.5. The same value with the flag False stays in memory
            ' only.
            Me.capacityWeightField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CapacityWeightSpecified() As Boolean
        Get
            Return Me.capacityWeightFieldSpecified
        End Get
        Set
            Me.capacityWeightFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CloseDateTime() As System.Nullable(Of Date)
        Get
            Return Me.closeDateTimeField
        End Get
        Set
            Me.closeDateTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CloseDateTimeSpecified() As Boolean
        Get
            Return Me.closeDateTimeFieldSpecified
        End Get
        Set
            ' Read this before CloseDateTime on a response. False means the element was absent, so
            ' the Nothing value carries no meaning from the service.
            Me.closeDateTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            ' Accepts any User or Nothing. With no Specified switch, the CreatedBy element is
            ' always written, as nil when Nothing.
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
            ' No format check is made on the identifier; whatever string is assigned is sent, and
            ' Nothing becomes a nil element.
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
            ' Paired switch for CreatedDate. It has to be set to True explicitly before a created
            ' date is serialized.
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
            ' Free text with no check against any list of currency codes.
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeclineDateTime() As System.Nullable(Of Date)
        Get
            Return Me.declineDateTimeField
        End Get
        Set
            Me.declineDateTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DeclineDateTimeSpecified() As Boolean
        Get
            Return Me.declineDateTimeFieldSpecified
        End Get
        Set
            ' Assigning DeclineDateTime alone is not enough; this flag must also be True for the
            ' date to go out.
            Me.declineDateTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeclineReason() As String
        Get
            Return Me.declineReasonField
        End Get
        Set
            ' DeclineReason has no length or value limit here and is passed through unchanged.
            Me.declineReasonField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HandleTime() As System.Nullable(Of Integer)
        Get
            Return Me.handleTimeField
        End Get
        Set
            ' Nullable Integer setter; Nothing and 0 serialize differently when
            ' HandleTimeSpecified is True (a nil element versus 0).
            Me.handleTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HandleTimeSpecified() As Boolean
        Get
            Return Me.handleTimeFieldSpecified
        End Get
        Set
            ' HandleTime is written only when this flag is True, and a response sets it only when
            ' the element was present.
            Me.handleTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            ' Worked case: IsDeleted = False with IsDeletedSpecified = True writes false, while
            ' IsDeleted = Nothing with the flag True writes a nil element.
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
            ' Object link stored independently of LastModifiedById; the two may disagree if only
            ' one is assigned.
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
            ' Controls whether LastModifiedDate is emitted; it defaults to False on a new
            ' instance.
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' The String Name is unrelated to the Name type used by the Owner property.
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OriginalQueue() As Group
        Get
            Return Me.originalQueueField
        End Get
        Set
            Me.originalQueueField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OriginalQueueId() As String
        Get
            Return Me.originalQueueIdField
        End Get
        Set
            Me.originalQueueIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As Name
        Get
            Return Me.ownerField
        End Get
        Set
            ' Owner and OwnerId are separate members; nothing here derives one from the other, so
            ' callers keep them in step.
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
    Public Property PendingServiceRouting() As PendingServiceRouting
        Get
            Return Me.pendingServiceRoutingField
        End Get
        Set
            ' The PendingServiceRouting object and PendingServiceRoutingId are set independently;
            ' assigning the object leaves the Id as it was.
            Me.pendingServiceRoutingField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PendingServiceRoutingId() As String
        Get
            Return Me.pendingServiceRoutingIdField
        End Get
        Set
            Me.pendingServiceRoutingIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PushTimeout() As System.Nullable(Of Integer)
        Get
            Return Me.pushTimeoutField
        End Get
        Set
            ' PushTimeout is written only when PushTimeoutSpecified is also True.
            Me.pushTimeoutField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PushTimeoutSpecified() As Boolean
        Get
            Return Me.pushTimeoutFieldSpecified
        End Get
        Set
            Me.pushTimeoutFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PushTimeoutDateTime() As System.Nullable(Of Date)
        Get
            Return Me.pushTimeoutDateTimeField
        End Get
        Set
            ' This date is stored apart from PushTimeout and is not computed from it here.
            Me.pushTimeoutDateTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PushTimeoutDateTimeSpecified() As Boolean
        Get
            Return Me.pushTimeoutDateTimeFieldSpecified
        End Get
        Set
            Me.pushTimeoutDateTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RequestDateTime() As System.Nullable(Of Date)
        Get
            Return Me.requestDateTimeField
        End Get
        Set
            ' RequestDateTime follows the same rule: it is sent only with RequestDateTimeSpecified
            ' True.
            Me.requestDateTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RequestDateTimeSpecified() As Boolean
        Get
            Return Me.requestDateTimeFieldSpecified
        End Get
        Set
            Me.requestDateTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RoutingModel() As String
        Get
            Return Me.routingModelField
        End Get
        Set
            ' RoutingModel is an unchecked String, written as nil when Nothing.
            Me.routingModelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RoutingPriority() As System.Nullable(Of Integer)
        Get
            Return Me.routingPriorityField
        End Get
        Set
            ' Negative or large Integers are accepted as is; no bounds are applied before
            ' serialization.
            Me.routingPriorityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RoutingPrioritySpecified() As Boolean
        Get
            Return Me.routingPriorityFieldSpecified
        End Get
        Set
            ' Worked case: RoutingPriority = 0 with this flag True writes 0, and with the flag
            ' False writes nothing.
            Me.routingPriorityFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RoutingType() As String
        Get
            Return Me.routingTypeField
        End Get
        Set
            Me.routingTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ServiceChannel() As ServiceChannel
        Get
            Return Me.serviceChannelField
        End Get
        Set
            ' A ServiceChannel reference with no Specified switch, so it is always present in
            ' output, as nil when Nothing.
            Me.serviceChannelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ServiceChannelId() As String
        Get
            Return Me.serviceChannelIdField
        End Get
        Set
            Me.serviceChannelIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShouldSkipCapacityCheck() As System.Nullable(Of Boolean)
        Get
            Return Me.shouldSkipCapacityCheckField
        End Get
        Set
            ' Stores the three-state value; whether it is sent depends on
            ' ShouldSkipCapacityCheckSpecified below.
            Me.shouldSkipCapacityCheckField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ShouldSkipCapacityCheckSpecified() As Boolean
        Get
            Return Me.shouldSkipCapacityCheckFieldSpecified
        End Get
        Set
            Me.shouldSkipCapacityCheckFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SpeedToAnswer() As System.Nullable(Of Integer)
        Get
            Return Me.speedToAnswerField
        End Get
        Set
            ' SpeedToAnswer is stored unvalidated; any Integer, or Nothing, is kept.
            Me.speedToAnswerField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SpeedToAnswerSpecified() As Boolean
        Get
            Return Me.speedToAnswerFieldSpecified
        End Get
        Set
            ' Must accompany SpeedToAnswer for the value to appear in the XML.
            Me.speedToAnswerFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            ' Status is any String; no set of allowed values is enforced in this class.
            Me.statusField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            ' SystemModstamp is a nullable Date whose output is gated by SystemModstampSpecified.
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
    Public Property User() As User
        Get
            Return Me.userField
        End Get
        Set
            ' The User property holds an object whose type shares its name; the property and the
            ' type are distinct.
            Me.userField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserId() As String
        Get
            Return Me.userIdField
        End Get
        Set
            Me.userIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            ' UserRecordAccess has no Id partner field in this class and no Specified switch.
            Me.userRecordAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WorkItem() As [Case]
        Get
            Return Me.workItemField
        End Get
        Set
            ' WorkItem is typed as [Case], so only that type, or Nothing, can be assigned.
            Me.workItemField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WorkItemId() As String
        Get
            Return Me.workItemIdField
        End Get
        Set
            ' WorkItemId is kept separately from WorkItem and is not derived from it.
            Me.workItemIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AdditionalNumber
    Inherits sObject
    
    ''' <summary>
    ''' Call center identifier kept as a String, with no matching object field in this class, unlike
    ''' the CreatedBy and CreatedById pair.
    ''' </summary>
    Private callCenterIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Follows the same Nullable-plus-flag pattern as in AgentWork; it is sent only when
    ''' createdDateFieldSpecified is True.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private descriptionField As String
    
    ''' <summary>
    ''' Three-state deletion marker whose presence in output is governed by the Boolean field below.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' Phone is stored as raw text with no format check, so any string is passed through.
    ''' </summary>
    Private phoneField As String
    
    ''' <summary>
    ''' Timestamp gated by systemModstampFieldSpecified, which defaults to False.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CallCenterId() As String
        Get
            Return Me.callCenterIdField
        End Get
        Set
            ' Setter stores CallCenterId directly; Nothing is later written as a nil element.
            Me.callCenterIdField = value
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
            ' Setting CreatedDate does not set CreatedDateSpecified; both are needed for the date
            ' to be sent.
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
            ' XmlSerializer sets this to True when a CreatedDate element arrives in a response.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            ' Description has no length limit in this class.
            Me.descriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            ' IsDeleted = True with IsDeletedSpecified False sends no IsDeleted element, so the
            ' service never sees the True.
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
            ' Paired with LastModifiedDate; False omits the element whatever date is stored.
            Me.lastModifiedDateFieldSpecified = value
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
    Public Property Phone() As String
        Get
            Return Me.phoneField
        End Get
        Set
            ' The assigned phone text goes out unchanged; Nothing becomes a nil Phone element.
            Me.phoneField = value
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
            ' Worked case: SystemModstamp holding a date with this flag True writes a
            ' SystemModstamp element, and the flag False omits it.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

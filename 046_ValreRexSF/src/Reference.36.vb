' Holds four record shapes that XmlSerializer reads from and writes to SOAP messages under the
' sObject namespace: a budget record, its change-history rows, its feed entries, and the share
' rows of a fund request. Every property only reads or writes its private field, with no
' validation, so whatever a caller assigns is exactly what gets serialized. Each Nullable value
' property has a companion Specified flag, marked XmlIgnore, that the serializer checks to decide
' whether the element is written at all, so callers must set the value and the flag together.
' Reference-typed properties are marked IsNullable, so Nothing is written as an explicit nil
' element instead of being skipped. The classes link to one another through typed navigation
' properties and parallel Id strings, and nothing here keeps each pair in step. Option Strict Off
' lets code convert values such as the Object-typed history values implicitly, with failures
' showing up only at run time.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The attributes put this class's elements in the sObject namespace for XmlSerializer and allow
''' runtime serialization of its private fields. DebuggerStepThrough makes the debugger step over
''' the many trivial accessors. Related lists are held as QueryResult values. Single lookups appear
''' twice, once as a typed object and once as an Id string, and neither form is derived from the
''' other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PartnerMarketingBudget
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' Each backing field holds exactly what was last assigned or deserialized. A QueryResult left
    ''' as Nothing is still written, as a nil element, because its property is declared IsNullable.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    ''' <summary>
    ''' Nothing and "not sent" are separate states here. If this field is Nothing and
    ''' amountFieldSpecified is True, the output is an Amount element marked xsi:nil. If the flag is
    ''' False, no Amount element is written, whatever this field holds.
    ''' </summary>
    Private amountField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' The serializer reads this flag through AmountSpecified. It starts False, so a freshly
    ''' constructed instance sends no Amount until a caller raises it.
    ''' </summary>
    Private amountFieldSpecified As Boolean
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    ''' <summary>
    ''' createdByField and createdByIdField are independent. Assigning one never updates the other,
    ''' so code that changes the creator has to set whichever form the receiver relies on, or set
    ''' both consistently.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' This keeps the full timestamp with its time of day. The EndDate and StartDate fields below
    ''' differ because their properties are declared with the date data type.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private descriptionField As String
    
    Private emailsField As QueryResult
    
    ''' <summary>
    ''' Only the day portion of this value survives a trip through XML, because the EndDate property
    ''' declares DataType date. A value of 14:30 on some day comes back as midnight of that same
    ''' day.
    ''' </summary>
    Private endDateField As System.Nullable(Of Date)
    
    Private endDateFieldSpecified As Boolean
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private historiesField As QueryResult
    
    ''' <summary>
    ''' This field has three meaningful states: True, False, and Nothing. Nothing arises when the
    ''' element was absent or when it was nil, and isDeletedFieldSpecified tells those two cases
    ''' apart after a read.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    Private lookedUpFromActivitiesField As QueryResult
    
    Private openActivitiesField As QueryResult
    
    ''' <summary>
    ''' Owner is typed Name, while CreatedBy and LastModifiedBy in this class are typed User. Code
    ''' that handles these lookups cannot treat the three as interchangeable.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    ''' <summary>
    ''' The fund allocation, claim, and request lists are QueryResult containers, not typed
    ''' collections. Reading their records therefore depends on QueryResult's own members rather
    ''' than on anything declared here.
    ''' </summary>
    Private partnerFundAllocationsField As QueryResult
    
    Private partnerFundClaimsField As QueryResult
    
    Private partnerFundRequestsField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    ''' <summary>
    ''' Start and end dates are never compared in this class, so nothing stops StartDate from being
    ''' later than EndDate. Any ordering rule must be enforced by the code that fills them.
    ''' </summary>
    Private startDateField As System.Nullable(Of Date)
    
    Private startDateFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private titleField As String
    
    Private topicAssignmentsField As QueryResult
    
    ''' <summary>
    ''' The total amounts follow the same rule as Amount. For example, a value of 1200.5 with its
    ''' flag True is written as 1200.5; with the flag False the element is absent; with the value
    ''' Nothing and the flag True the element is nil.
    ''' </summary>
    Private totalAllocatedAmountField As System.Nullable(Of Double)
    
    Private totalAllocatedAmountFieldSpecified As Boolean
    
    Private totalApprovedFcsField As System.Nullable(Of Double)
    
    Private totalApprovedFcsFieldSpecified As Boolean
    
    Private totalApprovedFrsField As System.Nullable(Of Double)
    
    Private totalApprovedFrsFieldSpecified As Boolean
    
    Private totalReimbursedFcsField As System.Nullable(Of Double)
    
    Private totalReimbursedFcsFieldSpecified As Boolean
    
    ''' <summary>
    ''' This is a free string that is never checked against a set of allowed values. Any text
    ''' assigned here is sent unchanged.
    ''' </summary>
    Private typeField As String
    
    ''' <summary>
    ''' This is serialized like the other references: left as Nothing, it produces a nil
    ''' UserRecordAccess element.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivityHistories() As QueryResult
        Get
            ' This returns Nothing both when the response had no ActivityHistories element and
            ' when that element was nil. The class has no flag that distinguishes the two cases
            ' for reference types.
            Return Me.activityHistoriesField
        End Get
        Set
            ' Any QueryResult can be assigned here. Nothing checks that its records actually
            ' relate to this budget.
            Me.activityHistoriesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Amount() As System.Nullable(Of Double)
        Get
            ' This returns Nothing when no value was received. Test HasValue before reading Value,
            ' because reading Value on an empty Nullable throws InvalidOperationException.
            Return Me.amountField
        End Get
        Set
            ' Assigning a number here does not raise AmountSpecified. For example, setting Amount
            ' to 250.5 alone produces no Amount element, and adding AmountSpecified = True makes
            ' the element carry 250.5.
            Me.amountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AmountSpecified() As Boolean
        Get
            ' XmlIgnore keeps the flag out of the XML itself; the serializer only consults it.
            ' During deserialization the serializer sets it True whenever an Amount element is
            ' present, including a nil one.
            Return Me.amountFieldSpecified
        End Get
        Set
            ' Setting this to True while Amount is Nothing deliberately sends a nil Amount, which
            ' is a different message from leaving the element out.
            Me.amountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentDocuments() As QueryResult
        Get
            Return Me.attachedContentDocumentsField
        End Get
        Set
            Me.attachedContentDocumentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentNotes() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set
            Me.attachedContentNotesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set
            Me.contentDocumentLinksField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            ' This is typed User, unlike the Name-typed CreatedBy on the history and feed classes
            ' below.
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
            ' Any string is accepted without a format check. Nothing is sent as a nil element, not
            ' omitted.
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            ' With no DataType on the attribute, this is written as a full dateTime including the
            ' time of day, unlike EndDate and StartDate.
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
            ' An instance that was read from XML and is then sent back carries every flag the read
            ' raised, so it re-sends each element it arrived with. Clear a flag to False to drop
            ' that element, even though the field keeps its value.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            ' The currency code is not validated or normalized here. Its case and length are
            ' passed through exactly as assigned.
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Emails() As QueryResult
        Get
            Return Me.emailsField
        End Get
        Set
            Me.emailsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property EndDate() As System.Nullable(Of Date)
        Get
            ' DataType date makes the serializer write and read only the calendar day. Any time
            ' component assigned here is lost on the wire.
            Return Me.endDateField
        End Get
        Set
            Me.endDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EndDateSpecified() As Boolean
        Get
            ' This follows the same protocol as AmountSpecified: the flag is False until it is set
            ' or until an EndDate element is read, and while it is False the date is not written.
            Return Me.endDateFieldSpecified
        End Get
        Set
            Me.endDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EventRelations() As QueryResult
        Get
            Return Me.eventRelationsField
        End Get
        Set
            Me.eventRelationsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Events() As QueryResult
        Get
            Return Me.eventsField
        End Get
        Set
            Me.eventsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Feeds() As QueryResult
        Get
            Return Me.feedsField
        End Get
        Set
            Me.feedsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Histories() As QueryResult
        Get
            Return Me.historiesField
        End Get
        Set
            Me.historiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            ' Callers should compare this with True or False explicitly, because a Nothing value
            ' means that no deletion state was received, not False.
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            ' This flag is raised automatically when an IsDeleted element is read. When the object
            ' is built locally, it must be set by hand if IsDeleted should be sent.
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
            ' This is a full dateTime, and it is sent only while LastModifiedDateSpecified is
            ' True.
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
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReferencedDate() As System.Nullable(Of Date)
        Get
            ' This carries a full timestamp like LastModifiedDate and has its own independent
            ' Specified flag. Setting one date's flag has no effect on the others.
            Return Me.lastReferencedDateField
        End Get
        Set
            Me.lastReferencedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastReferencedDateSpecified() As Boolean
        Get
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set
            Me.lastReferencedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As System.Nullable(Of Date)
        Get
            ' This follows the same value-plus-flag rule as the other Nullable dates. The class
            ' keeps no ordering between LastViewedDate and LastReferencedDate.
            Return Me.lastViewedDateField
        End Get
        Set
            Me.lastViewedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set
            Me.lastViewedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LookedUpFromActivities() As QueryResult
        Get
            Return Me.lookedUpFromActivitiesField
        End Get
        Set
            Me.lookedUpFromActivitiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpenActivities() As QueryResult
        Get
            Return Me.openActivitiesField
        End Get
        Set
            Me.openActivitiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As Name
        Get
            ' The Name-typed owner lookup may be Nothing while OwnerId holds a value, or the other
            ' way round. Readers should be prepared to fall back to OwnerId.
            Return Me.ownerField
        End Get
        Set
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
            ' Changing OwnerId leaves the Owner object untouched, so after this setter runs the
            ' two can describe different owners.
            Me.ownerIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set
            Me.parentEntitiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnerFundAllocations() As QueryResult
        Get
            ' This returns the allocation list exactly as received. Nothing is loaded or refreshed
            ' here when the property is read.
            Return Me.partnerFundAllocationsField
        End Get
        Set
            Me.partnerFundAllocationsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnerFundClaims() As QueryResult
        Get
            Return Me.partnerFundClaimsField
        End Get
        Set
            Me.partnerFundClaimsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnerFundRequests() As QueryResult
        Get
            Return Me.partnerFundRequestsField
        End Get
        Set
            Me.partnerFundRequestsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessInstances() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set
            Me.processInstancesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessSteps() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set
            Me.processStepsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property StartDate() As System.Nullable(Of Date)
        Get
            ' This is written and read as a day only, like EndDate, so comparisons against full
            ' timestamps such as CreatedDate should ignore the time of day.
            Return Me.startDateField
        End Get
        Set
            Me.startDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StartDateSpecified() As Boolean
        Get
            ' StartDate is sent only while this flag is True. Assigning StartDate does not raise
            ' the flag.
            Return Me.startDateFieldSpecified
        End Get
        Set
            Me.startDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            ' This is a full dateTime whose presence in the output is governed by
            ' SystemModstampSpecified, the same way as the other Nullable dates.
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
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TaskRelations() As QueryResult
        Get
            Return Me.taskRelationsField
        End Get
        Set
            Me.taskRelationsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Tasks() As QueryResult
        Get
            Return Me.tasksField
        End Get
        Set
            Me.tasksField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As String
        Get
            ' The title is a plain string with no length or content check in this class.
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set
            Me.topicAssignmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TotalAllocatedAmount() As System.Nullable(Of Double)
        Get
            ' This returns the stored Nullable exactly as it stands. The class never compares the
            ' total amounts with one another or with Amount.
            Return Me.totalAllocatedAmountField
        End Get
        Set
            Me.totalAllocatedAmountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalAllocatedAmountSpecified() As Boolean
        Get
            Return Me.totalAllocatedAmountFieldSpecified
        End Get
        Set
            ' Leaving this False keeps TotalAllocatedAmount out of the XML even when the field
            ' holds a value.
            Me.totalAllocatedAmountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TotalApprovedFcs() As System.Nullable(Of Double)
        Get
            ' TotalApprovedFcs follows the Amount rule. If the value is set but the flag is left
            ' False, nothing is sent for it.
            Return Me.totalApprovedFcsField
        End Get
        Set
            Me.totalApprovedFcsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalApprovedFcsSpecified() As Boolean
        Get
            Return Me.totalApprovedFcsFieldSpecified
        End Get
        Set
            Me.totalApprovedFcsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TotalApprovedFrs() As System.Nullable(Of Double)
        Get
            Return Me.totalApprovedFrsField
        End Get
        Set
            Me.totalApprovedFrsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalApprovedFrsSpecified() As Boolean
        Get
            Return Me.totalApprovedFrsFieldSpecified
        End Get
        Set
            Me.totalApprovedFrsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TotalReimbursedFcs() As System.Nullable(Of Double)
        Get
            ' This has its own Specified flag like the other totals. Reading the property gives
            ' Nothing when no value arrived.
            Return Me.totalReimbursedFcsField
        End Get
        Set
            Me.totalReimbursedFcsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalReimbursedFcsSpecified() As Boolean
        Get
            Return Me.totalReimbursedFcsFieldSpecified
        End Get
        Set
            Me.totalReimbursedFcsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Type() As String
        Get
            ' This is a free string. It is unrelated to the Type property of
            ' PartnerMarketingBudgetFeed apart from sharing a name.
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            ' This returns Nothing when the response carried no access details or carried a nil
            ' element.
            Return Me.userRecordAccessField
        End Get
        Set
            Me.userRecordAccessField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PartnerMarketingBudgetHistory
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' PartnerMarketingBudgetHistory records a single change: Field holds the changed field's name,
    ''' OldValue and NewValue hold the values before and after, and PartnerMarketingBudget with
    ''' PartnerMarketingBudgetId points back to the budget. Its CreatedBy is typed Name, while the
    ''' budget's CreatedBy is typed User.
    ''' </summary>
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' The field name is a plain string. It is not checked against the properties
    ''' PartnerMarketingBudget actually has.
    ''' </summary>
    Private fieldField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' The value is typed Object so that one history row can hold any field type. The serializer
    ''' records the value's runtime type with an xsi:type attribute, and serializing a runtime type
    ''' it does not know makes the write fail.
    ''' </summary>
    Private newValueField As Object
    
    ''' <summary>
    ''' oldValueField has the same Object typing as newValueField, so the two can hold different
    ''' runtime types in the same row.
    ''' </summary>
    Private oldValueField As Object
    
    ''' <summary>
    ''' This may be Nothing while partnerMarketingBudgetIdField is set, or the other way round. The
    ''' two are stored separately.
    ''' </summary>
    Private partnerMarketingBudgetField As PartnerMarketingBudget
    
    ''' <summary>
    ''' This is a plain string reference to the budget. Nothing here verifies that it matches the Id
    ''' of partnerMarketingBudgetField.
    ''' </summary>
    Private partnerMarketingBudgetIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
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
            ' CreatedDate is a full dateTime that is sent only when CreatedDateSpecified is True.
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
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Field() As String
        Get
            ' This returns the field name as received, or Nothing when the element was missing or
            ' nil.
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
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
    Public Property NewValue() As Object
        Get
            ' Because Option Strict is Off, assigning this Object to a typed variable compiles
            ' without a cast. A value that cannot convert then fails at run time with
            ' InvalidCastException, so check the runtime type first.
            Return Me.newValueField
        End Get
        Set
            Me.newValueField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OldValue() As Object
        Get
            ' There is no OldValueSpecified flag, so Nothing cannot be told apart from a missing
            ' element and a nil element on read. On write, a Nothing value always goes out as nil.
            Return Me.oldValueField
        End Get
        Set
            Me.oldValueField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnerMarketingBudget() As PartnerMarketingBudget
        Get
            Return Me.partnerMarketingBudgetField
        End Get
        Set
            ' Setting the parent object here does not update PartnerMarketingBudgetId. Keep the
            ' two consistent by hand when both are sent.
            Me.partnerMarketingBudgetField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnerMarketingBudgetId() As String
        Get
            Return Me.partnerMarketingBudgetIdField
        End Get
        Set
            Me.partnerMarketingBudgetIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PartnerMarketingBudgetFeed
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' PartnerMarketingBudgetFeed holds one feed entry attached to a budget record through Parent
    ''' and ParentId. Its counts and flags are Nullable values with Specified companions. Its text
    ''' fields, such as Body, LinkUrl, Title, Type, NetworkScope, and Visibility, are plain strings
    ''' that the class never checks.
    ''' </summary>
    Private bodyField As String
    
    ''' <summary>
    ''' The count fields are Nullable(Of Integer), and three outcomes are possible. A count of 0
    ''' with its flag True is written as 0. Nothing with the flag True is written as nil. With the
    ''' flag False the element is left out. An incoming value beyond the Integer range cannot be
    ''' read into this field.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)
    
    Private commentCountFieldSpecified As Boolean
    
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' The feed's attachment, comment, like, signal, and tracked-change lists are each a separate
    ''' QueryResult. No count here is derived from them, so CommentCount and LikeCount may disagree
    ''' with the lists.
    ''' </summary>
    Private feedAttachmentsField As QueryResult
    
    Private feedCommentsField As QueryResult
    
    Private feedLikesField As QueryResult
    
    Private feedSignalsField As QueryResult
    
    Private feedTrackedChangesField As QueryResult
    
    ''' <summary>
    ''' InsertedBy and CreatedBy are separate Name lookups, each with its own Id string. The class
    ''' does not require the two lookups to refer to the same principal.
    ''' </summary>
    Private insertedByField As Name
    
    Private insertedByIdField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing here ties IsRichText to the content of Body. The serializer always writes Body as a
    ''' string, escaping any XML special characters it contains.
    ''' </summary>
    Private isRichTextField As System.Nullable(Of Boolean)
    
    Private isRichTextFieldSpecified As Boolean
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private likeCountField As System.Nullable(Of Integer)
    
    Private likeCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' The link is kept as a String rather than a Uri, so malformed values pass through without any
    ''' parse or check.
    ''' </summary>
    Private linkUrlField As String
    
    Private networkScopeField As String
    
    ''' <summary>
    ''' Parent is typed as PartnerMarketingBudget, so only that class can be attached here.
    ''' ParentId, by contrast, accepts any string.
    ''' </summary>
    Private parentField As PartnerMarketingBudget
    
    ''' <summary>
    ''' This is independent of parentField; assigning either one leaves the other as it was.
    ''' </summary>
    Private parentIdField As String
    
    Private relatedRecordIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private titleField As String
    
    Private typeField As String
    
    ''' <summary>
    ''' The visibility string is sent exactly as assigned. Its allowed values are not enforced here.
    ''' </summary>
    Private visibilityField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Body() As String
        Get
            ' Body comes back exactly as it was deserialized, with XML escaping already undone, or
            ' as Nothing for an absent or nil element.
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommentCount() As System.Nullable(Of Integer)
        Get
            ' After a read, CommentCountSpecified distinguishes the cases where this returns
            ' Nothing. False means the element was absent, and True means it was present but nil.
            Return Me.commentCountField
        End Get
        Set
            Me.commentCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CommentCountSpecified() As Boolean
        Get
            ' This must be set True when building a feed entry locally, or CommentCount is left
            ' out of the output.
            Return Me.commentCountFieldSpecified
        End Get
        Set
            Me.commentCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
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
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedAttachments() As QueryResult
        Get
            ' This returns the attachments list as received. Nothing is filtered or merged with
            ' the other feed lists.
            Return Me.feedAttachmentsField
        End Get
        Set
            Me.feedAttachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedComments() As QueryResult
        Get
            Return Me.feedCommentsField
        End Get
        Set
            Me.feedCommentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedLikes() As QueryResult
        Get
            Return Me.feedLikesField
        End Get
        Set
            Me.feedLikesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSignals() As QueryResult
        Get
            Return Me.feedSignalsField
        End Get
        Set
            Me.feedSignalsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedTrackedChanges() As QueryResult
        Get
            Return Me.feedTrackedChangesField
        End Get
        Set
            Me.feedTrackedChangesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedBy() As Name
        Get
            ' This returns the inserting principal typed as Name. It is Nothing when only
            ' InsertedById was received.
            Return Me.insertedByField
        End Get
        Set
            Me.insertedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedById() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set
            Me.insertedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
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
    Public Property IsRichText() As System.Nullable(Of Boolean)
        Get
            ' Treat Nothing here as "not reported" rather than as False; IsRichTextSpecified shows
            ' whether an element arrived at all.
            Return Me.isRichTextField
        End Get
        Set
            Me.isRichTextField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRichTextSpecified() As Boolean
        Get
            Return Me.isRichTextFieldSpecified
        End Get
        Set
            Me.isRichTextFieldSpecified = value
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
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LikeCount() As System.Nullable(Of Integer)
        Get
            ' Before doing arithmetic on LikeCount, test HasValue; reading Value on a Nothing
            ' count throws InvalidOperationException.
            Return Me.likeCountField
        End Get
        Set
            Me.likeCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LikeCountSpecified() As Boolean
        Get
            Return Me.likeCountFieldSpecified
        End Get
        Set
            Me.likeCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LinkUrl() As String
        Get
            ' The URL string is returned unchanged. Any validation or Uri parsing falls to the
            ' caller.
            Return Me.linkUrlField
        End Get
        Set
            Me.linkUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkScope() As String
        Get
            Return Me.networkScopeField
        End Get
        Set
            Me.networkScopeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As PartnerMarketingBudget
        Get
            ' This returns the budget object linked as parent, which may be Nothing even when
            ' ParentId holds a value.
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            ' This returns the parent's Id string, which is stored apart from Parent and not
            ' checked against it.
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set
            Me.relatedRecordIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            ' SystemModstamp is sent only while SystemModstampSpecified is True, like the matching
            ' property on the budget class.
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
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Type() As String
        Get
            ' The feed type string is free text, and this property is distinct from
            ' PartnerMarketingBudget.Type.
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PartnerFundRequestShare
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' PartnerFundRequestShare pairs a PartnerFundRequest record, through Parent and ParentId, with
    ''' a Name-typed lookup held in UserOrGroup and UserOrGroupId. It also carries AccessLevel and
    ''' RowCause strings whose allowed values are not enforced in this class. Its only Nullable
    ''' members are IsDeleted and LastModifiedDate, each with its own Specified flag.
    ''' </summary>
    Private accessLevelField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' This is typed User, while UserOrGroup is typed Name, so the two lookups on this class are
    ''' not interchangeable.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' This may be Nothing while parentIdField is set. Nothing here fills one of them from the
    ''' other.
    ''' </summary>
    Private parentField As PartnerFundRequest
    
    Private parentIdField As String
    
    ''' <summary>
    ''' This is a free string carried as received. The class never interprets it.
    ''' </summary>
    Private rowCauseField As String
    
    ''' <summary>
    ''' userOrGroupField and userOrGroupIdField are stored separately, so after independent
    ''' assignments they can describe different principals.
    ''' </summary>
    Private userOrGroupField As Name
    
    Private userOrGroupIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessLevel() As String
        Get
            ' This may return Nothing when the element was nil, so string comparisons against
            ' expected access levels need to handle Nothing.
            Return Me.accessLevelField
        End Get
        Set
            Me.accessLevelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            ' This is False unless an IsDeleted element was read or the flag was set by hand.
            ' While it is False, IsDeleted is not written.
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
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As PartnerFundRequest
        Get
            ' This returns the linked fund request object as received, or Nothing when only
            ' ParentId was supplied.
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RowCause() As String
        Get
            ' The row cause is returned exactly as stored, with no mapping to a fixed set of
            ' values.
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroup() As Name
        Get
            ' This returns the Name-typed grantee lookup, which can be Nothing while UserOrGroupId
            ' is set.
            Return Me.userOrGroupField
        End Get
        Set
            Me.userOrGroupField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroupId() As String
        Get
            ' This returns the grantee's Id string, which nothing in the class checks against
            ' UserOrGroup.
            Return Me.userOrGroupIdField
        End Get
        Set
            Me.userOrGroupIdField = value
        End Set
    End Property
End Class

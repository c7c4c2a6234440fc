' Defines two XML-serializable record classes, PartnerFundRequest and PartnerFundAllocation, both
' derived from sObject, that carry field values to and from a SOAP service whose types live in the
' urn:sobject.enterprise.soap.sforce.com namespace. Each public property only reads or writes one
' private backing field, so all behavior comes from the serialization attributes. XmlSerializer
' maps every property to a child element of the same name. Each value-type property is paired with
' an XmlIgnore'd ...Specified flag that decides whether its element is written at all. A request
' points at its allocation through both an Allocation object and an AllocationId string, and
' nothing here keeps those two in step.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Serializable lets runtime formatters copy the private fields directly, including the
''' ...Specified flags, while XmlType qualifies this complex type with the service namespace.
''' DebuggerStepThrough makes the debugger skip over the one-line accessors, and
''' DesignerCategory("code") keeps the IDE from opening the file in a designer view.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PartnerFundRequest
    Inherits sObject
    
    ''' <summary>
    ''' Every backing field starts unset: strings and object fields as Nothing, each Nullable field
    ''' with HasValue False, each Boolean flag False. Nothing in the class changes them except the
    ''' property setters or a serializer.
    ''' </summary>
    Private activityField As String
    
    ''' <summary>
    ''' QueryResult fields hold related child records delivered with the parent; when a response has
    ''' no element for the relationship, the deserializer leaves the field as Nothing, so readers
    ''' must check for Nothing before using it.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    ''' <summary>
    ''' Holds the related allocation object independently of allocationIdField; assigning one never
    ''' touches the other, so code that re-links a request has to update both to keep them
    ''' consistent.
    ''' </summary>
    Private allocationField As PartnerFundAllocation
    
    Private allocationIdField As String
    
    ''' <summary>
    ''' Nullable so "no value" stays distinct from 0.0; whether the Amount element appears in output
    ''' is decided by amountFieldSpecified, not by whether this holds a value.
    ''' </summary>
    Private amountField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Starts False, so a freshly built request leaves Amount out of the XML even after Amount has
    ''' been assigned, unless this flag is set as well.
    ''' </summary>
    Private amountFieldSpecified As Boolean
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private budgetField As PartnerMarketingBudget
    
    Private budgetIdField As String
    
    Private campaignField As Campaign
    
    Private campaignIdField As String
    
    ''' <summary>
    ''' Same object-plus-identifier pairing as the allocation and budget fields: channelPartnerField
    ''' keeps the related Account while channelPartnerIdField keeps its identifier string, and
    ''' neither setter updates the other.
    ''' </summary>
    Private channelPartnerField As Account
    
    Private channelPartnerIdField As String
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Like every Nullable(Of Date) field here, the value is written as an xs:dateTime, and its
    ''' companion Specified flag, not HasValue, controls whether it is written.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private descriptionField As String
    
    Private desiredOutcomeField As String
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private historiesField As QueryResult
    
    ''' <summary>
    ''' Three states are possible: Nothing, True or False; with isDeletedFieldSpecified False the
    ''' element is omitted whichever of the three is stored.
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
    ''' Typed Name rather than User, unlike createdByField and lastModifiedByField, so owner data
    ''' binds through the properties of Name while ownerIdField keeps the bare identifier.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private partnerFundClaimsField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    ''' <summary>
    ''' Independent of amountField; the class stores both amounts side by side and applies no rule
    ''' relating one to the other.
    ''' </summary>
    Private requestedAmountField As System.Nullable(Of Double)
    
    Private requestedAmountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free text with no check against a list of allowed values; whatever string is assigned is
    ''' sent as is.
    ''' </summary>
    Private statusField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private titleField As String
    
    Private topicAssignmentsField As QueryResult
    
    ''' <summary>
    ''' Paired with totalApprovedFcsFieldSpecified like the other numeric totals; the class never
    ''' derives this total from any other field, it only carries what was assigned or received.
    ''' </summary>
    Private totalApprovedFcsField As System.Nullable(Of Double)
    
    Private totalApprovedFcsFieldSpecified As Boolean
    
    Private totalReimbursedFcsField As System.Nullable(Of Double)
    
    Private totalReimbursedFcsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the access information that arrives with the record; it is stored and returned like
    ''' any other nested object, with no checks applied by this class.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' IsNullable:=true makes a Nothing value serialize as an empty element carrying xsi:nil="true"
    ''' instead of being skipped. The element name defaults to the property name, so renaming
    ''' Activity would change the element the service receives.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Activity() As String
        Get
            Return Me.activityField
        End Get
        Set
            Me.activityField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Because Nothing is written as nil rather than left out, serializing a request that only sets
    ''' a few scalar fields still emits one nil element for each QueryResult property that is
    ''' Nothing.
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
    
    ''' <summary>
    ''' Serialized as a nested element carrying the allocation's own properties, so a populated
    ''' Allocation writes its whole subtree. The getter hands back the stored instance itself, so
    ''' edits through it change this request's data.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Allocation() As PartnerFundAllocation
        Get
            Return Me.allocationField
        End Get
        Set
            Me.allocationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Accepts any string without validation; it is not compared with Allocation, so a request can
    ''' carry an AllocationId that does not match the Allocation object it also holds.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AllocationId() As String
        Get
            Return Me.allocationIdField
        End Get
        Set
            Me.allocationIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: Amount = 250.5 with AmountSpecified False produces no Amount element; with
    ''' AmountSpecified True it produces &lt;Amount&gt;250.5&lt;/Amount&gt;; Amount = Nothing with
    ''' AmountSpecified True produces &lt;Amount xsi:nil="true" /&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Amount() As System.Nullable(Of Double)
        Get
            Return Me.amountField
        End Get
        Set
            Me.amountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer recognizes a Boolean member named after a property plus "Specified". On write
    ''' it emits Amount only when this is True. On read it sets this True when the Amount element is
    ''' present. XmlIgnore keeps the flag itself out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AmountSpecified() As Boolean
        Get
            Return Me.amountFieldSpecified
        End Get
        Set
            Me.amountFieldSpecified = value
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
    
    ''' <summary>
    ''' Budget and BudgetId are stored separately, so after deserialization one may be filled while
    ''' the other is Nothing, depending on what the response contained.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Budget() As PartnerMarketingBudget
        Get
            Return Me.budgetField
        End Get
        Set
            Me.budgetField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BudgetId() As String
        Get
            Return Me.budgetIdField
        End Get
        Set
            Me.budgetIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Campaign and CampaignId follow the same split. Readers should test whichever one they rely
    ''' on for Nothing rather than assume both are present.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Campaign() As Campaign
        Get
            Return Me.campaignField
        End Get
        Set
            Me.campaignField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CampaignId() As String
        Get
            Return Me.campaignIdField
        End Get
        Set
            Me.campaignIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Typed Account, so a populated ChannelPartner serializes that Account's own properties as a
    ''' nested element under this request.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChannelPartner() As Account
        Get
            Return Me.channelPartnerField
        End Get
        Set
            Me.channelPartnerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChannelPartnerId() As String
        Get
            Return Me.channelPartnerIdField
        End Get
        Set
            Me.channelPartnerIdField = value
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
    ''' CreatedBy and CreatedById, like the LastModifiedBy pair, are plain slots with no setter
    ''' logic, so values received in a response can be altered freely before the object is written
    ''' again.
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
    ''' XmlSerializer writes a Date according to its Kind: a Utc value with a Z suffix, a Local
    ''' value with the machine's offset, an Unspecified value with no offset. Set the Kind
    ''' deliberately before sending a date.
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
    ''' Copying CreatedDate from one object to another without also copying this flag makes the next
    ''' serialization drop the element, because the target's flag is still False.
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
    ''' Stored as plain text with no format or length check; the class does not relate it to the
    ''' amount fields.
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
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Text field serialized like Description: Nothing is written as nil, and any other string,
    ''' including whitespace, is written unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DesiredOutcome() As String
        Get
            Return Me.desiredOutcomeField
        End Get
        Set
            Me.desiredOutcomeField = value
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
    
    ''' <summary>
    ''' Each relationship property is read and written whole; assigning a new QueryResult replaces
    ''' the stored reference and does not merge it with the previous one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Histories() As QueryResult
        Get
            Return Me.historiesField
        End Get
        Set
            Me.historiesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: IsDeleted = False with IsDeletedSpecified False writes nothing, so the receiver
    ''' cannot tell False from absent; setting the flag True writes
    ''' &lt;IsDeleted&gt;false&lt;/IsDeleted&gt;.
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
    ''' Read responses set this True whenever an IsDeleted element is present, even a nil one, so a
    ''' True flag does not by itself mean IsDeleted has a value.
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
    ''' Holds the User object for the last modifier; like every other setter here it accepts
    ''' Nothing, which then serializes as a nil element.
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
    ''' A received value can be sent back unchanged because the deserializer sets
    ''' LastModifiedDateSpecified True along with it; clear the flag to stop it from being echoed.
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
    ''' Stored apart from LastViewedDate; the class keeps no ordering between the two dates or any
    ''' other date field.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReferencedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastReferencedDateField
        End Get
        Set
            Me.lastReferencedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to False on a hand-built object, so LastReferencedDate is omitted unless this is
    ''' explicitly set True.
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
    
    ''' <summary>
    ''' Paired with LastViewedDateSpecified in the same way as the other date properties, with the
    ''' same Kind-dependent formatting on write.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set
            Me.lastViewedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the payload; the serializer only consults it to decide
    ''' whether to write LastViewedDate.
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
    
    ''' <summary>
    ''' The getter returns the same Name instance that was stored, not a copy, so changes made
    ''' through the returned object show up in this request.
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
    
    ''' <summary>
    ''' OwnerId is not kept in step with Owner; changing the owner requires setting both if both are
    ''' sent.
    ''' </summary>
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
    ''' Serialized like every other QueryResult property: Nothing becomes a nil element, and a
    ''' populated result writes its nested content.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set
            Me.parentEntitiesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds the claim records delivered under this request, if any; the class does not count, sum
    ''' or check them against any amount.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnerFundClaims() As QueryResult
        Get
            Return Me.partnerFundClaimsField
        End Get
        Set
            Me.partnerFundClaimsField = value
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
    
    ''' <summary>
    ''' Example: RequestedAmount = 5000 and Amount = 3000 are each written only if their own
    ''' Specified flag is True, and nothing checks that one is less than or equal to the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RequestedAmount() As System.Nullable(Of Double)
        Get
            Return Me.requestedAmountField
        End Get
        Set
            Me.requestedAmountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set this True whenever RequestedAmount is assigned for sending; leaving it False silently
    ''' drops the value from the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RequestedAmountSpecified() As Boolean
        Get
            Return Me.requestedAmountFieldSpecified
        End Get
        Set
            Me.requestedAmountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Status is free text; the class neither validates it nor changes it when other fields such as
    ''' the amounts change.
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
    ''' SystemModstamp arrives with SystemModstampSpecified set True, so a received record written
    ''' back out repeats it unless the flag is cleared.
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
    ''' Title has no length or content check; Nothing and non-empty strings are both accepted and
    ''' serialized.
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
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set
            Me.topicAssignmentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Doubles are written using round-trip formatting, so a value such as 1234.56 reads back as
    ''' the same Double it was before serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TotalApprovedFcs() As System.Nullable(Of Double)
        Get
            Return Me.totalApprovedFcsField
        End Get
        Set
            Me.totalApprovedFcsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like the other numeric flags, this must be True for TotalApprovedFcs to appear, whether the
    ''' value is a number or Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalApprovedFcsSpecified() As Boolean
        Get
            Return Me.totalApprovedFcsFieldSpecified
        End Get
        Set
            Me.totalApprovedFcsFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Reads and writes the stored total directly; the class never recomputes it from
    ''' PartnerFundClaims or any other field.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TotalReimbursedFcs() As System.Nullable(Of Double)
        Get
            Return Me.totalReimbursedFcsField
        End Get
        Set
            Me.totalReimbursedFcsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for TotalReimbursedFcs; XmlIgnore keeps it off the wire, and deserialization sets it
    ''' True when the element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalReimbursedFcsSpecified() As Boolean
        Get
            Return Me.totalReimbursedFcsFieldSpecified
        End Get
        Set
            Me.totalReimbursedFcsFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last member of the request; the properties are usually written in declaration order, so
    ''' moving them can change the element order in the XML.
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
End Class

''' <summary>
''' Carries the same attribute set and accessor pattern as PartnerFundRequest. It lacks the
''' request-only members (Activity, Allocation, AllocationId, Campaign, CampaignId, DesiredOutcome,
''' RequestedAmount and Status) and adds PartnerFundRequests and TotalApprovedFrs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PartnerFundAllocation
    Inherits sObject
    
    ''' <summary>
    ''' The allocation's backing fields follow the same rules as the request's: all start unset and
    ''' are changed only through the setters or by a serializer.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    ''' <summary>
    ''' Nullable amount on the allocation itself, unrelated in this code to the Amount of any
    ''' request that points here.
    ''' </summary>
    Private amountField As System.Nullable(Of Double)
    
    Private amountFieldSpecified As Boolean
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    ''' <summary>
    ''' Object and identifier for the budget are stored separately here as well, with no code tying
    ''' budgetField to budgetIdField.
    ''' </summary>
    Private budgetField As PartnerMarketingBudget
    
    Private budgetIdField As String
    
    Private channelPartnerField As Account
    
    Private channelPartnerIdField As String
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private descriptionField As String
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private historiesField As QueryResult
    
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
    
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private partnerFundClaimsField As QueryResult
    
    ''' <summary>
    ''' Holds requests that refer to this allocation, the reverse side of
    ''' PartnerFundRequest.Allocation; nothing here fills it from those requests, so it contains
    ''' only what a response or caller put in.
    ''' </summary>
    Private partnerFundRequestsField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private titleField As String
    
    Private topicAssignmentsField As QueryResult
    
    Private totalApprovedFcsField As System.Nullable(Of Double)
    
    Private totalApprovedFcsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Exists only on the allocation; it has its own Specified flag and is never derived from
    ''' PartnerFundRequests.
    ''' </summary>
    Private totalApprovedFrsField As System.Nullable(Of Double)
    
    Private totalApprovedFrsFieldSpecified As Boolean
    
    Private totalReimbursedFcsField As System.Nullable(Of Double)
    
    Private totalReimbursedFcsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Last backing field of the allocation; it holds a nested object like the request's
    ''' userRecordAccessField, with no logic of its own.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' Nothing here is written as a nil element, the same as every IsNullable:=true property in
    ''' this file.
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
    
    ''' <summary>
    ''' Example: Amount = 10000 with AmountSpecified True writes &lt;Amount&gt;10000&lt;/Amount&gt;;
    ''' clearing the flag removes the element even though the stored 10000 remains.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Amount() As System.Nullable(Of Double)
        Get
            Return Me.amountField
        End Get
        Set
            Me.amountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Allocation's copy of the Specified pattern: XmlIgnore keeps it off the wire, and it starts
    ''' False on a new object.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AmountSpecified() As Boolean
        Get
            Return Me.amountFieldSpecified
        End Get
        Set
            Me.amountFieldSpecified = value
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
    
    ''' <summary>
    ''' Returns the stored PartnerMarketingBudget instance itself, so changes made through it also
    ''' change this allocation.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Budget() As PartnerMarketingBudget
        Get
            Return Me.budgetField
        End Get
        Set
            Me.budgetField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BudgetId() As String
        Get
            Return Me.budgetIdField
        End Get
        Set
            Me.budgetIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' ChannelPartner and ChannelPartnerId on the allocation are independent of the ones on any
    ''' request; nothing compares them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChannelPartner() As Account
        Get
            Return Me.channelPartnerField
        End Get
        Set
            Me.channelPartnerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChannelPartnerId() As String
        Get
            Return Me.channelPartnerIdField
        End Get
        Set
            Me.channelPartnerIdField = value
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
    ''' Uses the same Kind-based formatting and Specified gating as the request's CreatedDate.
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
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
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
    
    ''' <summary>
    ''' Example: IsDeleted = True with IsDeletedSpecified True writes
    ''' &lt;IsDeleted&gt;true&lt;/IsDeleted&gt;; with the flag False nothing is written.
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
    Public Property LastReferencedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastReferencedDateField
        End Get
        Set
            Me.lastReferencedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastReferencedDateSpecified() As Boolean
        Get
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set
            Me.lastReferencedDateFieldSpecified = value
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
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set
            Me.lastViewedDateFieldSpecified = value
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
    
    ''' <summary>
    ''' Owner is typed Name here too, with OwnerId kept separately and never synchronized with it.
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
    
    ''' <summary>
    ''' Claims linked to the allocation; the class does not compare them with the claims held by its
    ''' requests.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnerFundClaims() As QueryResult
        Get
            Return Me.partnerFundClaimsField
        End Get
        Set
            Me.partnerFundClaimsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Writing a populated PartnerFundRequests nests each request's elements inside this
    ''' allocation, so the size of the output grows with the number of requests it holds.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnerFundRequests() As QueryResult
        Get
            Return Me.partnerFundRequestsField
        End Get
        Set
            Me.partnerFundRequestsField = value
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
    
    ''' <summary>
    ''' Stored and written like the request's SystemModstamp; received values are echoed back unless
    ''' the Specified flag is cleared.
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
    ''' Title is stored apart from Description; both are plain strings that Nothing turns into nil
    ''' elements.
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
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set
            Me.topicAssignmentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Total carried on the allocation; the class does not add up the matching totals of its
    ''' requests to produce it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TotalApprovedFcs() As System.Nullable(Of Double)
        Get
            Return Me.totalApprovedFcsField
        End Get
        Set
            Me.totalApprovedFcsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalApprovedFcsSpecified() As Boolean
        Get
            Return Me.totalApprovedFcsFieldSpecified
        End Get
        Set
            Me.totalApprovedFcsFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Only the allocation has this total; like the other Nullable doubles it needs
    ''' TotalApprovedFrsSpecified set True to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TotalApprovedFrs() As System.Nullable(Of Double)
        Get
            Return Me.totalApprovedFrsField
        End Get
        Set
            Me.totalApprovedFrsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: TotalApprovedFrs = 750 with this flag False writes no element; setting it True
    ''' writes &lt;TotalApprovedFrs&gt;750&lt;/TotalApprovedFrs&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalApprovedFrsSpecified() As Boolean
        Get
            Return Me.totalApprovedFrsFieldSpecified
        End Get
        Set
            Me.totalApprovedFrsFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored without any check against TotalApprovedFcs, so a reimbursed total larger than the
    ''' approved one is accepted as is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TotalReimbursedFcs() As System.Nullable(Of Double)
        Get
            Return Me.totalReimbursedFcsField
        End Get
        Set
            Me.totalReimbursedFcsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set by the deserializer when TotalReimbursedFcs is present in a response, and False on any
    ''' allocation built in code until set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalReimbursedFcsSpecified() As Boolean
        Get
            Return Me.totalReimbursedFcsFieldSpecified
        End Get
        Set
            Me.totalReimbursedFcsFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Final property of the allocation; like the request's, it is written last when the serializer
    ''' follows declaration order, and Nothing becomes a nil element.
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
End Class

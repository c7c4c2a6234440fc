' Maps one Campaign record in the urn:sobject.enterprise.soap.sforce.com namespace to and from XML
' through XmlSerializer, storing each element in a private field behind a pass-through property.
' Value-typed members (Double, Integer, Boolean, Date) pair a Nullable field with a Boolean
' Specified property. The serializer reads that property to decide whether to write the element
' and sets it when it reads one, so a caller sending a value must set both. Reference-typed
' members (String, QueryResult, User, RecordType, UserRecordAccess and Campaign itself) have no
' flag; because they are mapped as nullable, they are written as xsi:nil elements whenever they
' are Nothing. No accessor validates, converts or links values, so an object and its matching Id
' string, such as Owner and OwnerId, are separate state that the caller keeps in step.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization


'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Campaign
    Inherits sObject
    
    ''' <summary>
    ''' Like every QueryResult-typed field in this class, it has no Specified flag and starts as
    ''' Nothing. Because its property is mapped with IsNullable True, a Nothing value is written as
    ''' an empty element marked xsi:nil rather than being left out of the XML.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    ''' <summary>
    ''' Value-typed members use Nullable so that an empty value can exist at all. The serializer
    ''' decides whether to emit the element from actualCostFieldSpecified, not from HasValue, so
    ''' both fields must be set together.
    ''' </summary>
    Private actualCostField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Starts False, so a new Campaign sends no ActualCost. With ActualCost = 1500.0 and this flag
    ''' False, nothing is written. With the flag True, 1500 is written. With the flag True and
    ''' ActualCost = Nothing, an xsi:nil element is written, which a receiver sees as an explicit
    ''' empty value.
    ''' </summary>
    Private actualCostFieldSpecified As Boolean
    
    ''' <summary>
    ''' Double, not Decimal, so amounts carry binary floating-point rounding; a value such as 0.1 is
    ''' stored and written as the nearest Double.
    ''' </summary>
    Private amountAllOpportunitiesField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Every Specified flag in the class follows the same pattern as actualCostFieldSpecified, and
    ''' no code links a flag to its value field. An unset flag means the value never appears in the
    ''' outgoing XML, with no error raised.
    ''' </summary>
    Private amountAllOpportunitiesFieldSpecified As Boolean
    
    ''' <summary>
    ''' Separate from amountAllOpportunitiesField; the class does not require the won amount to stay
    ''' at or below the total.
    ''' </summary>
    Private amountWonOpportunitiesField As System.Nullable(Of Double)
    
    Private amountWonOpportunitiesFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored exactly as assigned or as produced by the deserializer; no member of this class
    ''' inspects or merges the nested result.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    ''' <summary>
    ''' Kept independently of actualCostField; nothing in this class compares the budgeted and
    ''' actual amounts, checks their sign, or requires one to be set before the other.
    ''' </summary>
    Private budgetedCostField As System.Nullable(Of Double)
    
    Private budgetedCostFieldSpecified As Boolean
    
    ''' <summary>
    ''' String Id fields here are opaque text, and assignment does no length, format or existence
    ''' check. An empty string is sent as an empty element, which is distinct from Nothing, which is
    ''' sent as xsi:nil.
    ''' </summary>
    Private campaignImageIdField As String
    
    ''' <summary>
    ''' Object form of a relation whose key lives in campaignMemberRecordTypeIdField. Assigning
    ''' either field leaves the other as it was, so the two can disagree, and code that sends both
    ''' must keep them consistent itself.
    ''' </summary>
    Private campaignMemberRecordTypeField As RecordType
    
    Private campaignMemberRecordTypeIdField As String
    
    Private campaignMemberStatusesField As QueryResult
    
    Private campaignMembersField As QueryResult
    
    ''' <summary>
    ''' Typed as QueryResult, while parentField is a plain Campaign; the class keeps no link between
    ''' this value and any Parent or ParentId set elsewhere.
    ''' </summary>
    Private childCampaignsField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    ''' <summary>
    ''' A Nothing value here is written as xsi:nil, whereas any assigned result is written as a full
    ''' nested element.
    ''' </summary>
    Private contentDocumentLinksField As QueryResult
    
    ''' <summary>
    ''' User object paired with createdByIdField; as with every object-and-Id pair in this class,
    ''' the two are separate fields with no synchronisation.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Full timestamp: unlike the start, end and last-activity dates, its property has no date
    ''' DataType, so the time of day is written along with the day.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free text; the class does not restrict it to any list of codes or check it against the
    ''' amount fields.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' Mapped like the other string members: the element name matches the property name as written,
    ''' and Nothing becomes an xsi:nil element.
    ''' </summary>
    Private dB_Campaign_Tactic__cField As String
    
    Private descriptionField As String
    
    Private emailsField As QueryResult
    
    ''' <summary>
    ''' Its property is marked DataType date, so the serializer writes only the calendar day in
    ''' year-month-day form. A time of day set here is dropped on the wire and comes back as
    ''' midnight after a round trip.
    ''' </summary>
    Private endDateField As System.Nullable(Of Date)
    
    Private endDateFieldSpecified As Boolean
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    ''' <summary>
    ''' Double, so fractional values are accepted; nothing here bounds its range or sign.
    ''' </summary>
    Private expectedResponseField As System.Nullable(Of Double)
    
    Private expectedResponseFieldSpecified As Boolean
    
    Private expectedRevenueField As System.Nullable(Of Double)
    
    Private expectedRevenueFieldSpecified As Boolean
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private historiesField As QueryResult
    
    ''' <summary>
    ''' A Nullable Boolean with a flag gives three outgoing states. It is omitted when the flag is
    ''' False, written as xsi:nil when the flag is True and the value is Nothing, and written as
    ''' true or false otherwise.
    ''' </summary>
    Private isActiveField As System.Nullable(Of Boolean)
    
    Private isActiveFieldSpecified As Boolean
    
    ''' <summary>
    ''' Mapped like isActiveField; a new Campaign leaves it unflagged and therefore omitted.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Date-only like endDateField: its property also uses DataType date, so any time part is lost
    ''' when written.
    ''' </summary>
    Private lastActivityDateField As System.Nullable(Of Date)
    
    Private lastActivityDateFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    ''' <summary>
    ''' Timestamp with no date DataType, like createdDateField. The class sets none of these audit
    ''' values itself, so they hold only what a caller or the deserializer assigns.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Timestamp members such as this one keep the time of day, in contrast to the three date-only
    ''' members.
    ''' </summary>
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    Private leadsField As QueryResult
    
    Private lookedUpFromActivitiesField As QueryResult
    
    ''' <summary>
    ''' Plain string with no required-value check; Nothing here is written as xsi:nil, not omitted.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Integer counts are parsed as 32-bit values when read, so an incoming number outside the
    ''' Int32 range makes deserialization fail rather than wrap or clamp.
    ''' </summary>
    Private numberOfContactsField As System.Nullable(Of Integer)
    
    Private numberOfContactsFieldSpecified As Boolean
    
    Private numberOfConvertedLeadsField As System.Nullable(Of Integer)
    
    Private numberOfConvertedLeadsFieldSpecified As Boolean
    
    Private numberOfLeadsField As System.Nullable(Of Integer)
    
    Private numberOfLeadsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Together with numberOfWonOpportunitiesField, these are independent counters; no relation
    ''' between them is enforced here.
    ''' </summary>
    Private numberOfOpportunitiesField As System.Nullable(Of Integer)
    
    Private numberOfOpportunitiesFieldSpecified As Boolean
    
    Private numberOfResponsesField As System.Nullable(Of Integer)
    
    Private numberOfResponsesFieldSpecified As Boolean
    
    Private numberOfWonOpportunitiesField As System.Nullable(Of Integer)
    
    Private numberOfWonOpportunitiesFieldSpecified As Boolean
    
    ''' <summary>
    ''' Unlike the NumberOf counts above, this one is a Double, so a value such as 2.5 round-trips
    ''' unchanged, and code that reads it as a count must convert it explicitly.
    ''' </summary>
    Private numberSentField As System.Nullable(Of Double)
    
    Private numberSentFieldSpecified As Boolean
    
    Private openActivitiesField As QueryResult
    
    Private opportunitiesField As QueryResult
    
    ''' <summary>
    ''' Paired with ownerIdField; setting Owner to a User does not fill OwnerId, and clearing one
    ''' does not clear the other.
    ''' </summary>
    Private ownerField As User
    
    Private ownerIdField As String
    
    ''' <summary>
    ''' The type refers to itself, so a chain of parents is written as nested Campaign elements,
    ''' each carrying its own Parent. A graph that loops back to an earlier Campaign cannot be
    ''' written as such a tree.
    ''' </summary>
    Private parentField As Campaign
    
    Private parentEntitiesField As QueryResult
    
    ''' <summary>
    ''' Independent of parentField; assigning a Campaign to Parent leaves this string unchanged.
    ''' </summary>
    Private parentIdField As String
    
    Private partnerFundRequestsField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private recordAssociatedGroupsField As QueryResult
    
    Private sharesField As QueryResult
    
    ''' <summary>
    ''' Date-only element, like endDateField; the class does not check that it falls on or before
    ''' EndDate.
    ''' </summary>
    Private startDateField As System.Nullable(Of Date)
    
    Private startDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Held as free text; no list of allowed values is enforced here.
    ''' </summary>
    Private statusField As String
    
    ''' <summary>
    ''' Full timestamp with its own Specified flag; the flag is left False on a new object, so the
    ''' value is omitted unless the flag is set.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private topicAssignmentsField As QueryResult
    
    ''' <summary>
    ''' The name is used as it stands for the XML element; renaming the property would change the
    ''' element name the serializer writes and expects.
    ''' </summary>
    Private trade_show_Reports__rField As QueryResult
    
    ''' <summary>
    ''' Backs the bracketed [Type] property below; the brackets only escape the Visual Basic
    ''' keyword, and the element name remains Type.
    ''' </summary>
    Private typeField As String
    
    Private userRecordAccessField As UserRecordAccess
    
    Private vertriebspartner_Messe__rField As QueryResult
    
    ''' <summary>
    ''' XmlSerializer needs a public parameterless constructor to create instances while reading.
    ''' This one adds nothing beyond the base call, leaving every field at its default of Nothing or
    ''' False.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivityHistories() As QueryResult
        Get
            ' Pass-through getter, like every accessor in this class: there is no lazy loading, no
            ' validation and no notification, so reading a property returns only what was last
            ' assigned or deserialized.
            Return Me.activityHistoriesField
        End Get
        Set
            Me.activityHistoriesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActualCost() As System.Nullable(Of Double)
        Get
            Return Me.actualCostField
        End Get
        Set
            ' Assigning here leaves ActualCostSpecified alone; the element is still omitted until
            ' that flag is also True.
            Me.actualCostField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ActualCostSpecified() As Boolean
        Get
            ' Consulted by XmlSerializer before it writes ActualCost; the XmlIgnore attribute on
            ' this property keeps the flag itself out of the XML.
            Return Me.actualCostFieldSpecified
        End Get
        Set
            ' Also set to True by the serializer when it reads an ActualCost element. Setting it
            ' back to False later keeps the value in memory but omits it from the next message.
            Me.actualCostFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AmountAllOpportunities() As System.Nullable(Of Double)
        Get
            Return Me.amountAllOpportunitiesField
        End Get
        Set
            Me.amountAllOpportunitiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AmountAllOpportunitiesSpecified() As Boolean
        Get
            Return Me.amountAllOpportunitiesFieldSpecified
        End Get
        Set
            ' Same flag behaviour as ActualCostSpecified: the element is omitted while the flag is
            ' False, and the serializer sets the flag when it reads the element.
            Me.amountAllOpportunitiesFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AmountWonOpportunities() As System.Nullable(Of Double)
        Get
            Return Me.amountWonOpportunitiesField
        End Get
        Set
            Me.amountWonOpportunitiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AmountWonOpportunitiesSpecified() As Boolean
        Get
            Return Me.amountWonOpportunitiesFieldSpecified
        End Get
        Set
            Me.amountWonOpportunitiesFieldSpecified = value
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
    Public Property Attachments() As QueryResult
        Get
            Return Me.attachmentsField
        End Get
        Set
            Me.attachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BudgetedCost() As System.Nullable(Of Double)
        Get
            Return Me.budgetedCostField
        End Get
        Set
            ' As with ActualCost, this does not touch BudgetedCostSpecified.
            Me.budgetedCostField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BudgetedCostSpecified() As Boolean
        Get
            Return Me.budgetedCostFieldSpecified
        End Get
        Set
            Me.budgetedCostFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CampaignImageId() As String
        Get
            Return Me.campaignImageIdField
        End Get
        Set
            Me.campaignImageIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CampaignMemberRecordType() As RecordType
        Get
            Return Me.campaignMemberRecordTypeField
        End Get
        Set
            ' Replacing the RecordType object does not update CampaignMemberRecordTypeId.
            Me.campaignMemberRecordTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CampaignMemberRecordTypeId() As String
        Get
            Return Me.campaignMemberRecordTypeIdField
        End Get
        Set
            Me.campaignMemberRecordTypeIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CampaignMemberStatuses() As QueryResult
        Get
            Return Me.campaignMemberStatusesField
        End Get
        Set
            Me.campaignMemberStatusesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CampaignMembers() As QueryResult
        Get
            Return Me.campaignMembersField
        End Get
        Set
            Me.campaignMembersField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChildCampaigns() As QueryResult
        Get
            Return Me.childCampaignsField
        End Get
        Set
            Me.childCampaignsField = value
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
            ' The Date is stored with whatever Kind it carries, and the text the serializer writes
            ' depends on that Kind (local, UTC or unspecified). Callers mixing kinds therefore get
            ' different offsets on the wire.
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            ' Stays False unless set or read. A caller copying CreatedDate into a new message must
            ' copy this flag too, or the timestamp is dropped.
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            ' Returns the raw string; no normalisation such as upper-casing is applied.
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DB_Campaign_Tactic__c() As String
        Get
            Return Me.dB_Campaign_Tactic__cField
        End Get
        Set
            Me.dB_Campaign_Tactic__cField = value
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
            Return Me.endDateField
        End Get
        Set
            ' Stores the full Date; truncation to the calendar day happens only when the object is
            ' serialized, so in-memory comparisons still see any time part.
            Me.endDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EndDateSpecified() As Boolean
        Get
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
    Public Property ExpectedResponse() As System.Nullable(Of Double)
        Get
            Return Me.expectedResponseField
        End Get
        Set
            Me.expectedResponseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ExpectedResponseSpecified() As Boolean
        Get
            Return Me.expectedResponseFieldSpecified
        End Get
        Set
            Me.expectedResponseFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExpectedRevenue() As System.Nullable(Of Double)
        Get
            Return Me.expectedRevenueField
        End Get
        Set
            Me.expectedRevenueField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ExpectedRevenueSpecified() As Boolean
        Get
            Return Me.expectedRevenueFieldSpecified
        End Get
        Set
            Me.expectedRevenueFieldSpecified = value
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
    Public Property IsActive() As System.Nullable(Of Boolean)
        Get
            Return Me.isActiveField
        End Get
        Set
            Me.isActiveField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsActiveSpecified() As Boolean
        Get
            Return Me.isActiveFieldSpecified
        End Get
        Set
            Me.isActiveFieldSpecified = value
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
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property LastActivityDate() As System.Nullable(Of Date)
        Get
            Return Me.lastActivityDateField
        End Get
        Set
            ' Like EndDate, keeps the time part in memory while the date-only mapping drops it on
            ' output.
            Me.lastActivityDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastActivityDateSpecified() As Boolean
        Get
            Return Me.lastActivityDateFieldSpecified
        End Get
        Set
            Me.lastActivityDateFieldSpecified = value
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
    Public Property LastReferencedDate() As System.Nullable(Of Date)
        Get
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
    Public Property Leads() As QueryResult
        Get
            Return Me.leadsField
        End Get
        Set
            Me.leadsField = value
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
    Public Property NumberOfContacts() As System.Nullable(Of Integer)
        Get
            Return Me.numberOfContactsField
        End Get
        Set
            ' Accepts any Integer, including negative values; nothing here checks it against
            ' NumberOfLeads or the other counts.
            Me.numberOfContactsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfContactsSpecified() As Boolean
        Get
            Return Me.numberOfContactsFieldSpecified
        End Get
        Set
            Me.numberOfContactsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumberOfConvertedLeads() As System.Nullable(Of Integer)
        Get
            Return Me.numberOfConvertedLeadsField
        End Get
        Set
            Me.numberOfConvertedLeadsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfConvertedLeadsSpecified() As Boolean
        Get
            Return Me.numberOfConvertedLeadsFieldSpecified
        End Get
        Set
            Me.numberOfConvertedLeadsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumberOfLeads() As System.Nullable(Of Integer)
        Get
            Return Me.numberOfLeadsField
        End Get
        Set
            Me.numberOfLeadsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfLeadsSpecified() As Boolean
        Get
            Return Me.numberOfLeadsFieldSpecified
        End Get
        Set
            Me.numberOfLeadsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumberOfOpportunities() As System.Nullable(Of Integer)
        Get
            Return Me.numberOfOpportunitiesField
        End Get
        Set
            Me.numberOfOpportunitiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfOpportunitiesSpecified() As Boolean
        Get
            Return Me.numberOfOpportunitiesFieldSpecified
        End Get
        Set
            Me.numberOfOpportunitiesFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumberOfResponses() As System.Nullable(Of Integer)
        Get
            Return Me.numberOfResponsesField
        End Get
        Set
            Me.numberOfResponsesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfResponsesSpecified() As Boolean
        Get
            Return Me.numberOfResponsesFieldSpecified
        End Get
        Set
            Me.numberOfResponsesFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumberOfWonOpportunities() As System.Nullable(Of Integer)
        Get
            Return Me.numberOfWonOpportunitiesField
        End Get
        Set
            Me.numberOfWonOpportunitiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfWonOpportunitiesSpecified() As Boolean
        Get
            Return Me.numberOfWonOpportunitiesFieldSpecified
        End Get
        Set
            Me.numberOfWonOpportunitiesFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumberSent() As System.Nullable(Of Double)
        Get
            Return Me.numberSentField
        End Get
        Set
            ' No rounding on assignment; a fractional value is stored and sent as given.
            Me.numberSentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberSentSpecified() As Boolean
        Get
            Return Me.numberSentFieldSpecified
        End Get
        Set
            Me.numberSentFieldSpecified = value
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
    Public Property Opportunities() As QueryResult
        Get
            Return Me.opportunitiesField
        End Get
        Set
            Me.opportunitiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As User
        Get
            Return Me.ownerField
        End Get
        Set
            ' No check is made that the User matches OwnerId; keeping them consistent is up to the
            ' caller.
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
    Public Property Parent() As Campaign
        Get
            Return Me.parentField
        End Get
        Set
            ' No check is made against Me or the existing chain; the Parent chain must stay
            ' acyclic for the object to serialize as nested elements.
            Me.parentField = value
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
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            ' Assigning a ParentId does not load or clear Parent.
            Me.parentIdField = value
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
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordAssociatedGroups() As QueryResult
        Get
            Return Me.recordAssociatedGroupsField
        End Get
        Set
            Me.recordAssociatedGroupsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Shares() As QueryResult
        Get
            Return Me.sharesField
        End Get
        Set
            Me.sharesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property StartDate() As System.Nullable(Of Date)
        Get
            Return Me.startDateField
        End Get
        Set
            ' Stored unchanged; neither setter checks StartDate against EndDate.
            Me.startDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StartDateSpecified() As Boolean
        Get
            Return Me.startDateFieldSpecified
        End Get
        Set
            Me.startDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            ' No trimming or case change is applied to the stored status text.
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
            ' Clearing this flag keeps a value already held in SystemModstamp out of an outgoing
            ' message.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Tags() As QueryResult
        Get
            Return Me.tagsField
        End Get
        Set
            Me.tagsField = value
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
    Public Property Trade_show_Reports__r() As QueryResult
        Get
            Return Me.trade_show_Reports__rField
        End Get
        Set
            Me.trade_show_Reports__rField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Type]() As String
        Get
            ' The getter behaves like any other. Only the declaration needs brackets, because Type
            ' is a Visual Basic keyword; callers can still write campaign.Type after the dot
            ' without them.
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
            ' Returns the nested UserRecordAccess element as read; nothing in this class populates
            ' it.
            Return Me.userRecordAccessField
        End Get
        Set
            Me.userRecordAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Vertriebspartner_Messe__r() As QueryResult
        Get
            ' Like the other QueryResult members, it is written as xsi:nil when Nothing.
            Return Me.vertriebspartner_Messe__rField
        End Get
        Set
            ' Setting Nothing does not remove the element. It is still emitted, marked xsi:nil,
            ' because the mapping is nullable and no Specified flag exists for it.
            Me.vertriebspartner_Messe__rField = value
        End Set
    End Property
End Class
